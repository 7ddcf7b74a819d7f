' Decides whether the values shown on this expense form differ from the values held in element 1
' of the public arrays. A single function checks the fields in a fixed sequence. The first
' mismatch, or the first numeric field whose text is not numeric, jumps straight to the exit and
' leaves the result at True. Only when every field passes does it reach the assignment that sets
' the result to False. Option Compare Text makes the name comparisons text-based, so names that
' differ only in letter case count as equal.
Option Compare Text
Imports Microsoft.VisualBasic.Compatibility.VB6


Partial Friend Class fShokeihi
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
#End Region 
    '
    '表示データ変更チェック
    '
    Private Function P_CheckChenge() As Boolean
        ' Result flag: True means the display differs from the stored values, False means nothing
        ' changed.
        Dim SS As Boolean
        ' Starts as True so that every early GoTo exit reports a change without setting the flag
        ' again.
        SS = True
        ' IsNumeric is tested before CDec so that empty or non-numeric text never reaches the
        ' conversion. Such text is treated as a change rather than raising an error.
        If (IsNumeric(txtKensaDaikoHiyo.Text) = True) Then
            If PubDecKensaTorokuDaikoHiyo(1) <> CDec(txtKensaDaikoHiyo.Text) Then GoTo NoChenge
        Else
            ' A blank amount box counts as changed even if the stored value is zero, because
            ' IsNumeric("") is False.
            GoTo NoChenge
        End If
        If (IsNumeric(txtShakoShomeiDaikoHiyo.Text) = True) Then
            If PubDecShakoShomeiDaikoHiyo(1) <> CDec(txtShakoShomeiDaikoHiyo.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtNoshaHiyo.Text) = True) Then
            If PubDecNoshaHiyo(1) <> CDec(txtNoshaHiyo.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtShitadoriCarTetudukiHiyo.Text) = True) Then
            If PubDecShitadorishaDaikoHiyo(1) <> CDec(txtShitadoriCarTetudukiHiyo.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtShitadoriCarSateiRyo.Text) = True) Then
            If PubDecShitadoriSateiryo(1) <> CDec(txtShitadoriCarSateiRyo.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtKazeiYobiKn1.Text) = True) Then
            If PubDecShokeihiKazeiYobiKin1(1) <> CDec(txtKazeiYobiKn1.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        ' The name fields are compared as strings without any numeric test. With Option Compare
        ' Text, "abc" and "ABC" compare equal here.
        If (PubStrShokeihiKazeiYobiNm2(1) <> txtKazeiYobiNm2.Text) Then GoTo NoChenge
        If (IsNumeric(txtKazeiYobiKn2.Text) = True) Then
            If PubDecShokeihiKazeiYobiKin2(1) <> CDec(txtKazeiYobiKn2.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (PubStrShokeihiKazeiYobiNm3(1) <> txtKazeiYobiNm3.Text) Then GoTo NoChenge
        If (IsNumeric(txtKazeiYobiKn3.Text) = True) Then
            If PubDecShokeihiKazeiYobiKin3(1) <> CDec(txtKazeiYobiKn3.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (PubStrShokeihiKazeiYobiNm4(1) <> txtKazeiYobiNm4.Text) Then GoTo NoChenge
        If (IsNumeric(txtKazeiYobiKn4.Text) = True) Then
            If PubDecShokeihiKazeiYobiKin4(1) <> CDec(txtKazeiYobiKn4.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (PubStrShokeihiKazeiYobiNm1(1) <> txtKazeiYobiNm1.Text) Then GoTo NoChenge
        ' The taxable subtotal and tax amount are read from labels rather than text boxes. A
        ' recalculated total that no longer matches the stored total therefore also counts as a
        ' change.
        If (IsNumeric(lblShohiyoKazeiTotalKin.Text) = True) Then
            If PubDecShohiyoKazeiTotalKin(1) <> CDec(lblShohiyoKazeiTotalKin.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtShohiyoTaxRitsu.Text) = True) Then
            ' The tax rate is converted with CDbl because the stored rate is a Double. The other
            ' amounts are converted with CDec to match their Decimal arrays.
            If PubDblShohiyouKazeiTaxRitsu(1) <> CDbl(txtShohiyoTaxRitsu.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(lblShohiyoKazeiTazKin.Text) = True) Then
            If PubDecShohiyoKazeiTaxKin(1) <> CDec(lblShohiyoKazeiTazKin.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtKensaTorokuHiyou.Text) = True) Then
            If PubDec検査登録(1) <> CDec(txtKensaTorokuHiyou.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtShakoShomeiRyo.Text) = True) Then
            If PubDec車庫証明(1) <> CDec(txtShakoShomeiRyo.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtShitadoriCarAzukariHoteiHiyo.Text) = True) Then
            If PubDec下取車預法定費用(1) <> CDec(txtShitadoriCarAzukariHoteiHiyo.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtJidoshaZeiStaMM.Text) = True) Then
            ' Fix truncates toward zero before comparing with the stored month. For example, text
            ' "4.7" becomes 4, which equals a stored 4, so the field is seen as unchanged.
            If PubInt自動車税開始月(1) <> Fix(txtJidoshaZeiStaMM.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtJidoshaZeigaku.Text) = True) Then
            If PubDec自動車税額(1) <> CDec(txtJidoshaZeigaku.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtJidoshaShutokuZeiGaku.Text) = True) Then
            If PubDec自動車取得税(1) <> CDec(txtJidoshaShutokuZeiGaku.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtJidoshaJuryoZeiGaku.Text) = True) Then
            If PubDec自動車重量税(1) <> CDec(txtJidoshaJuryoZeiGaku.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtShitadoriCarMinouJidoushaZeiGaku.Text) = True) Then
            If PubDec下取車未納自動車税(1) <> CDec(txtShitadoriCarMinouJidoushaZeiGaku.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtJAF_Kanyuryo.Text) = True) Then
            If PubDecJAF(1) <> CDec(txtJAF_Kanyuryo.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtJibaisekiHokenMonths.Text) = True) Then
            ' The insurance month count is converted with CDec, so a fractional entry such as
            ' "12.5" differs from a stored 12. The Fix-based checks elsewhere would treat the same
            ' entry as 12.
            If PubDec自賠責保険月数(1) <> CDec(txtJibaisekiHokenMonths.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtJidoshaJibaisekiHokenKin.Text) = True) Then
            If PubDec自賠責保険料(1) <> CDec(txtJidoshaJibaisekiHokenKin.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txtNiniHokenKin.Text) = True) Then
            If PubDecW任意保険金合計(1) <> CDec(txtNiniHokenKin.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        ' Each tax-exempt item is checked as a name-then-amount pair. A differing name exits
        ' before its amount is read.
        If (PubStr非課税他1名称(1) <> txtHikazeiYobiNm1.Text) Then GoTo NoChenge
        If (IsNumeric(txtHikazeiYobiKin1.Text) = True) Then
            If PubDec非課税他1(1) <> CDec(txtHikazeiYobiKin1.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (PubStr非課税他2名称(1) <> txtHikazeiYobiNm2.Text) Then GoTo NoChenge
        If (IsNumeric(txtHikazeiYobiKin2.Text) = True) Then
            If PubDec非課税他2(1) <> CDec(txtHikazeiYobiKin2.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (PubStr非課税他3名称(1) <> txtHikazeiYobiNm3.Text) Then GoTo NoChenge
        If (IsNumeric(txtHikazeiYobiKin3.Text) = True) Then
            If PubDec非課税他3(1) <> CDec(txtHikazeiYobiKin3.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (PubStr非課税他4名称(1) <> txtHikazeiYobiNm4.Text) Then GoTo NoChenge
        If (IsNumeric(txtHikazeiYobiKin4.Text) = True) Then
            If PubDec非課税他4(1) <> CDec(txtHikazeiYobiKin4.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(lblShohiyoHikazeiTotalKin.Text) = True) Then
            If PubDecShohiyoHikazeiTotalKin(1) <> CDec(lblShohiyoHikazeiTotalKin.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        '2004/01/08 start
        If (IsNumeric(txt任意車両保険金.Text) = True) Then
            ' The voluntary-insurance fields follow the same pattern: amounts go through IsNumeric
            ' and CDec, and names and categories are compared as text.
            If PubDec任意車両保険金(1) <> CDec(txt任意車両保険金.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txt任意搭乗者保険金.Text) = True) Then
            If PubDec任意搭乗者保険金(1) <> CDec(txt任意搭乗者保険金.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        ' The insurance kind and age are compared as plain strings, so a value such as " 21" with
        ' a leading space differs from "21".
        If (PubStr任意保険種類(1) <> txt任意保険種類.Text) Then GoTo NoChenge
        If (PubStr任意保険年齢(1) <> txt任意保険年齢.Text) Then GoTo NoChenge
        If (IsNumeric(txt任意車両免責.Text) = True) Then
            If PubDec任意車両免責(1) <> CDec(txt任意車両免責.Text) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (PubStr任意対人区分(1) <> txt任意対人区分.Text) Then GoTo NoChenge
        If (PubStr任意対物区分(1) <> txt任意対物区分.Text) Then GoTo NoChenge
        If (IsNumeric(txt任意車両種類.Text) = True) Then
            ' The category codes are compared after Fix truncation, so "2.9" matches a stored 2.
            If (PubInt任意車両種類(1) <> Fix(txt任意車両種類.Text)) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txt任意対人種類.Text) = True) Then
            If (PubInt任意対人種類(1) <> Fix(txt任意対人種類.Text)) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txt任意対物種類.Text) = True) Then
            If (PubInt任意対物種類(1) <> Fix(txt任意対物種類.Text)) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        If (IsNumeric(txt任意搭乗者種類.Text) = True) Then
            If (PubInt任意搭乗者種類(1) <> Fix(txt任意搭乗者種類.Text)) Then GoTo NoChenge
        Else
            GoTo NoChenge
        End If
        '2004/01/08 end
        SS = False
        '
NoChenge:
        ' Reached either by falling through with the flag set to False after all checks passed, or
        ' by a GoTo from any failed check with the flag still True.
        Return SS
    End Function
End Class
