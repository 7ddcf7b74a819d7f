' Moves one trade-in vehicle record between module-level arrays (always slot 1) and this form's
' controls. P_FormSet fills the text boxes and combos from the stored values, formatting amounts
' as "#,##0" and dates through P_DateFormat. P_CheckChenge later compares each control against the
' same stored values to tell whether anything was edited. P_GengoIndex maps a stored era code to a
' combo index for both, so loading and comparing pick the era the same way. P_FormSet rewrites the
' taxable-business flag to "0" or "1", and P_CheckChenge's comparison of that flag with the combo
' index relies on that having run first.
Option Compare Text
Partial Friend Class fTradein
    Inherits System.Windows.Forms.Form
    Public WithEvents txtShitadoriCarSateiDay As System.Windows.Forms.TextBox
    Public WithEvents CmbShitadoriCarGengo As System.Windows.Forms.ComboBox
    Public WithEvents txtShitadoriCarSateigaku As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarSokoKyori As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarShakenDay As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarNenshiki As System.Windows.Forms.TextBox
    Public WithEvents txtShidaroriCarShamei As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarShoyusha As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarNo1 As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarNoKigo As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarNo2 As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarShdaiNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Indexes 0 and 1 match the stored taxable-business flags "0" and "1"; P_FormSet disables the
    ''' trade-in tax box when index 0 is selected.
    ''' </summary>
    Public WithEvents CmbKazeiJigyoshaKbn As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Shows the stored trade-in price; P_CheckChenge parses this label's text back to a Decimal to
    ''' compare it with the stored value.
    ''' </summary>
    Public WithEvents lblShitadoriCarKakaku As System.Windows.Forms.Label
#Region "関数定義"
    ''' <summary>
    ''' Returns True once every control is filled. Any run-time error jumps to ERROR_TERMINATE, so
    ''' the result stays at its default False and later controls keep their previous contents. It
    ''' also fills lblShitadoriCarZanTotal with the sum of the two unexpired amounts and the recycle
    ''' fee: for example, 10,000 + 20,000 + 5,000 shows 35,000.
    ''' </summary>
    Private Function P_FormSet() As Boolean
        On Error GoTo ERROR_TERMINATE
        '査定日
        If P_IsDate(Trim(PubStr下取車査定日(1) & Microsoft.VisualBasic.Space(1))) Then
            txtShitadoriCarSateiDay.Text = P_DateFormat(4, PubStr下取車査定日(1))
        Else
            txtShitadoriCarSateiDay.Text = ""
        End If
        '査定料金取得
        txtShitadoriCarSateiryokin.Text = P_NumFormatVB(PubDecShitadoriSateiryo(1), "#,##0")
        '下取車代行費用取得
        txtShitadoriCarDaikoHiyo.Text = P_NumFormatVB(PubDecShitadorishaDaikoHiyo(1), "#,##0")
        '下取車預り法定費用取得
        txtShitadoriCarAzukariHoteiHiyo.Text = P_NumFormatVB(PubDec下取車預法定費用(1), "#,##0")
        '車名取得
        txtShidaroriCarShamei.Text = PubStr下取車名(1)
        'PG修正*****************
        '車種取得
        txtShidaroriCarShashu.Text = PubStr下取車種(1)
        '元号(和暦)データ(年式見出)取得
        CmbShitadoriCarGengo.SelectedIndex = P_GengoIndex(PubStr下取車年式元号(1))
        'PG修正*****************
        '年式取得
        txtShitadoriCarNenshiki.Text = PubStr下取車年式(1)
        '型式取得
        txtShitadoriCarKatashiki.Text = PubStr下取車型式(1)
        'ナンバー取得
        '管轄地域取得
        CmbShitadoriCarNoRikuun.SelectedIndex = P_SearchComboText(Me.CmbShitadoriCarNoRikuun, PubStr下取車陸運局(1))
        'ナンバー取得
        txtShitadoriCarNo1.Text = PubStr下取車番号1(1)
        '記号取得
        txtShitadoriCarNoKigo.Text = PubStr下取車記号(1)
        'ナンバー取得
        txtShitadoriCarNo2.Text = PubStr下取車番号2(1)
        '車台番号取得
        txtShitadoriCarShdaiNo.Text = PubStr下取車車台番号(1)
        '走行距離取得
        txtShitadoriCarSokoKyori.Text = P_NumFormatVB(PubInt下取車走行距離(1), "#,##0")
        '車検満了取得
        If P_IsDate(Trim(PubStr下取車車検満了日(1) & Microsoft.VisualBasic.Space(1))) Then
            txtShitadoriCarShakenDay.Text = P_DateFormat(4, PubStr下取車車検満了日(1))
        Else
            txtShitadoriCarShakenDay.Text = ""
        End If
        '自賠責未経過額
        txtShitadoriCarJibaisekiZan.Text = P_NumFormatVB(PubDecW下取車自賠責未経過額(1), "#,##0")
        '自動車税未経過額
        txtShitadoriCarJidoshaZeiZan.Text = P_NumFormatVB(PubDecW下取車自動車税未経過額(1), "#,##0")
        'リサイクル料金(入力値)
        txtShitadoriRecycleKin.Text = P_NumFormatVB(PubDecShitadoriRecycleKin(1), "#,##0")
        'リサイクル料金(残置分)
        lblShitadoriCarZanTotal.Text = P_NumFormatVB(CStr(PubDecW下取車自賠責未経過額(1) + PubDecW下取車自動車税未経過額(1) + PubDecShitadoriRecycleKin(1)), "#,##0")
        '査定額取得(入力値)
        txtShitadoriCarSateigaku.Text = P_NumFormatVB(PubDecW下取車査定額(1), "#,##0")
        '残債額取得
        txtShitadoriCarZansaigaku.Text = P_NumFormatVB(PubDecW下取車残債額(1), "#,##0")
        '残債支払方法取得
        txtShitadoriCarZansaiPayHoho.Text = PubStrW下取車残債支払方法(1)
        'リサイクル料金(下取車価格)
        Me.lblShitadoriCarKakaku.Text = P_NumFormatVB(PubDecW下取車価格(1), "#,##0")
        '課税事業者区分データ取得
        If Trim(PubStr課税事業者区分(1) & Microsoft.VisualBasic.Space(1)) = "" Then
            ' A blank or Nothing flag defaults to "0". Writing it back into the shared array keeps
            ' the stored value equal to the index string that P_CheckChenge compares later.
            PubStr課税事業者区分(1) = "0"
        ElseIf (Not (PubStr課税事業者区分(1) = "0")) And (Not (PubStr課税事業者区分(1) = "1")) Then
            ' Any value other than "0" or "1" also becomes "0", so Fix below can only yield index
            ' 0 or 1.
            PubStr課税事業者区分(1) = "0"
        End If
        CmbKazeiJigyoshaKbn.SelectedIndex = Fix(PubStr課税事業者区分(1))
        ' The tax amount is still displayed when the flag is 0, but the box can be typed into only
        ' when the flag is 1.
        If CmbKazeiJigyoshaKbn.SelectedIndex = 0 Then
            txtShitadoriCarTax.Enabled = False
        Else
            txtShitadoriCarTax.Enabled = True
        End If
        txtShitadoriCarTax.Text = P_NumFormatVB(PubDecShitadorishaTaxKin(1), "#,##0")
        '下取車消費税率
        txtShitadoriCarTaxRitsu.Text = P_NumFormatVB(CStr(PubDblShitadorishaTaxRitsu(1)), "#,##0.0")
        '所有者名取得
        txtShitadoriCarShoyusha.Text = PubStrW下取車所有者名(1)
        '使用者名取得
        txtShitadoriCarShiyosha.Text = PubStrW下取車使用者名(1)
        'リサイクル(Data)のセット
        If IsNumeric(Trim(txtShitadoriCarSateigaku.Text & Microsoft.VisualBasic.Space(1))) And _
           IsNumeric(Trim(txtShitadoriRecycleKin.Text & Microsoft.VisualBasic.Space(1))) And _
           IsNumeric(Trim(txtShitadoriCarZansaigaku.Text & Microsoft.VisualBasic.Space(1))) Then
            ' Runs only when the assessment, recycle fee and outstanding loan boxes all parse as
            ' numbers. The label gets assessment minus recycle fee: for example, 500,000 − 12,000
            ' shows 488,000. The loan amount must be numeric but does not enter the sum, and if
            ' any check fails the label keeps its previous text.
            lblOutRecycle.Text = P_NumFormatVB(CStr(CDbl(Trim(txtShitadoriCarSateigaku.Text & Microsoft.VisualBasic.Space(1))) - CDbl(Trim(txtShitadoriRecycleKin.Text & Microsoft.VisualBasic.Space(1)))), "#,##0")
        End If
        P_FormSet = True
        Exit Function
ERROR_TERMINATE:
    End Function
    ''' <summary>
    ''' Returns True (changed) as soon as any control differs from its stored value. It reaches
    ''' False only when every field matches and every numeric box parses, because a non-numeric
    ''' entry skips the nested blocks and leaves the initial True. Under Option Compare Text the
    ''' string comparisons ignore case, so editing "abc" to "ABC" counts as unchanged.
    ''' </summary>
    Private Function P_CheckChenge() As Boolean
        ' Starting at True makes every early Exit Function report a change.
        P_CheckChenge = True
        '下取車査定日のチェック
        If PubStr下取車査定日(1) <> txtShitadoriCarSateiDay.Text Then
            Exit Function
            '査定料金のチェック
        ElseIf IsNumeric(txtShitadoriCarSateiryokin.Text) Then
            ' CDec parses the displayed text, so a formatted entry such as "1,200" compares equal
            ' to a stored 1200.
            If PubDecShitadoriSateiryo(1) <> CDec(txtShitadoriCarSateiryokin.Text) Then Exit Function
            '下取車代行費用のチェック
            If IsNumeric(txtShitadoriCarDaikoHiyo.Text) Then
                If PubDecShitadorishaDaikoHiyo(1) <> CDec(txtShitadoriCarDaikoHiyo.Text) Then Exit Function
                '下取車預り法定費用のチェック
                If IsNumeric(txtShitadoriCarAzukariHoteiHiyo.Text) Then
                    If PubDec下取車預法定費用(1) <> CDec(txtShitadoriCarAzukariHoteiHiyo.Text) Then Exit Function
                    '下取車名のチェック
                    If PubStr下取車名(1) <> txtShidaroriCarShamei.Text Then Exit Function
                    '下取車種のチェック
                    If PubStr下取車種(1) <> txtShidaroriCarShashu.Text Then Exit Function
                    '元号(和暦)データ(年式見出)のチェック
                    If P_GengoIndex(PubStr下取車年式元号(1)) <> CmbShitadoriCarGengo.SelectedIndex Then Exit Function
                    '下取車年式のチェック
                    If PubStr下取車年式(1) <> txtShitadoriCarNenshiki.Text Then Exit Function
                    '下取車型式のチェック
                    If PubStr下取車型式(1) <> txtShitadoriCarKatashiki.Text Then Exit Function
                    'ナンバー取得
                    '管轄地域取得
                    If PubStr下取車陸運局(1) <> CmbShitadoriCarNoRikuun.Text Then Exit Function
                    '下取車番号１・記号・下取車番号２のチェック　サブ初期化
                    If PubStr下取車番号1(1) <> txtShitadoriCarNo1.Text Then Exit Function
                    ' The plate number is checked piece by piece (number 1, kana symbol, number
                    ' 2), and any single piece differing reports a change.
                    If PubStr下取車記号(1) <> txtShitadoriCarNoKigo.Text Then Exit Function
                    If PubStr下取車番号2(1) <> txtShitadoriCarNo2.Text Then Exit Function
                    '下取車車台番号のチェック
                    If PubStr下取車車台番号(1) <> txtShitadoriCarShdaiNo.Text Then Exit Function
                    '下取車走行距離のチェック　サブ初期化
                    If IsNumeric(txtShitadoriCarSokoKyori.Text) Then
                        ' Mileage goes through P_Kirisute and is compared as a Double. A
                        ' non-numeric mileage skips every later check, including the recycle
                        ' recalculation, and leaves the result True.
                        If PubInt下取車走行距離(1) <> CDbl(P_Kirisute(txtShitadoriCarSokoKyori.Text)) Then Exit Function
                        '下取車車検満了日のチェック
                        If PubStr下取車車検満了日(1) <> txtShitadoriCarShakenDay.Text & "" Then Exit Function
                        '下取車自賠責未経過額のチェック
                        If IsNumeric(txtShitadoriCarJibaisekiZan.Text) Then
                            If PubDecW下取車自賠責未経過額(1) <> CDec(txtShitadoriCarJibaisekiZan.Text) Then Exit Function
                            '下取車自動車税未経過額のチェック
                            If IsNumeric(txtShitadoriCarJidoshaZeiZan.Text) Then
                                If PubDecW下取車自動車税未経過額(1) <> CDec(txtShitadoriCarJidoshaZeiZan.Text) Then Exit Function
                                '査定額取得(入力値)のチェック
                                If IsNumeric(txtShitadoriCarSateigaku.Text) Then
                                    If PubDecW下取車査定額(1) <> CDec(txtShitadoriCarSateigaku.Text) Then Exit Function
                                    '下取車残債額のチェック
                                    If IsNumeric(txtShitadoriCarZansaigaku.Text) Then
                                        If PubDecW下取車残債額(1) <> CDec(txtShitadoriCarZansaigaku.Text) Then Exit Function
                                        '残債支払方法データ取得
                                        If PubStrW下取車残債支払方法(1) <> txtShitadoriCarZansaiPayHoho.Text & "" Then Exit Function
                                        '下取車価格(入力値)取得
                                        If IsNumeric(lblShitadoriCarKakaku.Text) Then
                                            ' The price is read back from a label, so this check
                                            ' follows whatever text the label currently holds
                                            ' rather than anything typed into a text box.
                                            If PubDecW下取車価格(1) <> CDec(lblShitadoriCarKakaku.Text) Then Exit Function
                                            'リサイクル(Data)のセット
                                            If IsNumeric(Trim(txtShitadoriCarSateigaku.Text & Microsoft.VisualBasic.Space(1))) And _
                                             IsNumeric(Trim(txtShitadoriCarZansaigaku.Text & Microsoft.VisualBasic.Space(1))) And _
                                             IsNumeric(Trim(txtShitadoriRecycleKin.Text & Microsoft.VisualBasic.Space(1))) Then
                                                ' Recalculates assessment minus recycle fee from the
                                                ' current boxes: for example, 300,000 − 9,000 shows
                                                ' 291,000. It runs before the remaining checks, so
                                                ' the label is refreshed even if a later field then
                                                ' reports a change. It is skipped whenever an
                                                ' earlier field already differed.
                                                lblOutRecycle.Text = P_NumFormatVB((CDbl(Trim(txtShitadoriCarSateigaku.Text & Microsoft.VisualBasic.Space(1))) - CDbl(Trim(txtShitadoriRecycleKin.Text & Microsoft.VisualBasic.Space(1)))), "#,##0")
                                            End If
                                            '課税事業者区分データ取得
                                            If PubStr課税事業者区分(1) <> CStr(CmbKazeiJigyoshaKbn.SelectedIndex) Then Exit Function
                                            ' Reaching here means the stored flag equalled the
                                            ' combo index as a string (index 1 against "1"), which
                                            ' holds only for the "0"/"1" values P_FormSet writes.
                                            ' The rate is then compared as a Double and the amount
                                            ' as a Decimal, matching how each is stored.
                                            If IsNumeric(txtShitadoriCarTaxRitsu.Text) Then
                                                If PubDblShitadorishaTaxRitsu(1) <> CDbl(txtShitadoriCarTaxRitsu.Text) Then Exit Function
                                                If IsNumeric(txtShitadoriCarTax.Text) Then
                                                    If PubDecShitadorishaTaxKin(1) <> CDec(txtShitadoriCarTax.Text) Then Exit Function
                                                    '所有者名取得
                                                    If PubStrW下取車所有者名(1) <> txtShitadoriCarShoyusha.Text & "" Then Exit Function
                                                    '使用者名取得
                                                    If PubStrW下取車使用者名(1) <> txtShitadoriCarShiyosha.Text & "" Then Exit Function
                                                    ' Reached only when the owner and user names also
                                                    ' match. Appending "" above lets a Nothing text
                                                    ' compare as an empty string.
                                                    P_CheckChenge = False
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the era combo index for a stored era code, for P_FormSet to select and for
    ''' P_CheckChenge to compare.
    ''' </summary>
    Private Function P_GengoIndex(ByVal strGengo As String) As Integer
        ' A numeric code is truncated by Fix and used directly as the index: " 2 " gives 2 and
        ' "1.9" gives 1. The appended space makes a Nothing code blank, so it falls to the letter
        ' branch.
        If IsNumeric(Trim(strGengo & Microsoft.VisualBasic.Space(1))) Then
            P_GengoIndex = CInt(Fix(Trim(strGengo & Microsoft.VisualBasic.Space(1))))
        Else
            ' Letter codes map "S" to 1 and "H" to 2. Option Compare Text also applies to Select
            ' Case, so lowercase "s" and "h" match as well.
            Select Case strGengo
                Case "S"
                    P_GengoIndex = 1
                Case "H"
                    P_GengoIndex = 2
                Case Else                       'NOP 暫定修正
                    ' Any other letter, a blank code or Nothing selects index 0.
                    P_GengoIndex = 0
            End Select
        End If
    End Function
#End Region
End Class
