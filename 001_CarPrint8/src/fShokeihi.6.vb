' Validates and publishes the entries on this expense form. P_DataCheck checks every amount, name,
' month and rate box in turn, marks each bad box red, collects all messages into one text and
' shows them in a single message box, returning True only when nothing failed. P_UpdateCore
' converts the box texts with CDec, CDbl and Fix and writes them into slot 1 of the shared public
' arrays, then recalculates. It then copies the resulting totals onto faMain's labels and has the
' main form recalculate. P_Update does no checking of its own, so it relies on the boxes already
' holding numeric text, which P_DataCheck enforces for the boxes it checks.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Friend Class fShokeihi
    Inherits System.Windows.Forms.Form

    '//////////////////////////////////////////////////////////
    '   チェック処理
    '//////////////////////////////////////////////////////////
    Private Function P_DataCheck() As Boolean
        'テキストボックス　オブジェクト
        Dim Tmp As System.Windows.Forms.Control

        ' The result stays False on every path except the one that reaches the end with no
        ' collected errors.
        P_DataCheck = False

        ' VbsRtn is filled by P_CheckLengthOutMsg with detail text, which is appended after that
        ' field's own message; Errmsg gathers every failure so the user sees them all at once
        ' rather than only the first.
        Dim VbsRtn As String '共通関数戻り値
        Dim Errmsg As String 'エラーメッセージ

        ' Starting both as empty strings lets the final Errmsg <> "" test mean "no check failed"
        ' and keeps the appends from starting on Nothing.
        Errmsg = ""
        VbsRtn = ""

        '検査登録(代行)費　計上
        Tmp = txtKensaDaikoHiyo
        ' Every box is reset to white before its check, so a box left red by an earlier failed
        ' attempt clears once the user corrects it.
        Tmp.BackColor = System.Drawing.Color.White
        ' Appending "" makes sure a string is passed even if Text is Nothing. Each failure calls
        ' Focus, so after several failures the focus ends on the last failing box in this order.
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "検査登録代行費用 に誤りがあります。" & vbCrLf
        End If

        '車庫証明（代行）費　計上
        Tmp = txtShakoShomeiDaikoHiyo
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "車庫証明手続代行費用 に誤りがあります。" & vbCrLf
        End If

        '納車費　計上
        Tmp = txtNoshaHiyo
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "納車費用 に誤りがあります。" & vbCrLf
        End If

        '下取車諸手続代行費計上
        Tmp = txtShitadoriCarTetudukiHiyo
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "下取車諸手続代行費用 に誤りがあります。" & vbCrLf
        End If

        '下取車査定料金計上
        Tmp = txtShitadoriCarSateiRyo
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "下取車査定料 に誤りがあります。" & vbCrLf
        End If

        '課税予備名1
        Tmp = txtKazeiYobiNm1
        Tmp.BackColor = System.Drawing.Color.White
        ' Name boxes are limited to 20 by P_CheckLengthOutMsg; the same VbsRtn variable is reused
        ' for all eight name checks, so it is read right after each call.
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備名1 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '課税予備金額1
        Tmp = txtKazeiYobiKn1
        Tmp.BackColor = System.Drawing.Color.White

        '課税予備 数字のみチェック
        Tmp.BackColor = System.Drawing.Color.White
        ' The taxable amounts 1 to 4 use the same P_CurrencyCheck arguments (0, 1, 0) as the fee
        ' boxes above.
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備金額1 に誤りがあります。" & vbCrLf
        End If

        '課税予備名2
        Tmp = txtKazeiYobiNm2
        Tmp.BackColor = System.Drawing.Color.White
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備名2 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '課税予備金額2
        Tmp = txtKazeiYobiKn2
        Tmp.BackColor = System.Drawing.Color.White

        '課税予備 数字のみチェック
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備金額2 に誤りがあります。" & vbCrLf
        End If

        '課税予備名3
        Tmp = txtKazeiYobiNm3
        Tmp.BackColor = System.Drawing.Color.White
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備名3 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '課税予備金額3
        Tmp = txtKazeiYobiKn3
        Tmp.BackColor = System.Drawing.Color.White

        '課税予備 数字のみチェック
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備金額3 に誤りがあります。" & vbCrLf
        End If

        '課税予備名4
        Tmp = txtKazeiYobiNm4
        Tmp.BackColor = System.Drawing.Color.White
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備名4 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '課税予備金額4
        Tmp = txtKazeiYobiKn4
        Tmp.BackColor = System.Drawing.Color.White

        '課税予備 数字のみチェック
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "課税予備金額4 に誤りがあります。" & vbCrLf
        End If

        '検査登録預り法定費用
        Tmp = txtKensaTorokuHiyou
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "検査登録預り法定費用 に誤りがあります。" & vbCrLf
        End If

        '車庫証明預り法定費用
        Tmp = txtShakoShomeiRyo
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "車庫証明預り法定費用 に誤りがあります。" & vbCrLf
        End If

        '下取車預り法定費用
        Tmp = txtShitadoriCarAzukariHoteiHiyo
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "下取車預り法定費用 に誤りがあります。" & vbCrLf
        End If

        '自動車税課税開始
        Tmp = txtJidoshaZeiStaMM
        Tmp.BackColor = System.Drawing.Color.White
        ' Appending a space and trimming turns blank or Nothing text into an empty string, which
        ' is not numeric, so the box is rewritten as 0; this keeps the CDbl calls below from
        ' throwing.
        If IsNumeric(Trim(Tmp.Text & Space(1))) = False Then
            Tmp.Text = 0
        End If

        ' Valid values are 0 to 12, with 0 meaning the yearly amount, as the message says; for
        ' example "13" adds the message and "12" passes. Unlike the amount checks, this one only
        ' adds a message and neither reddens nor focuses the box. A fractional value such as "5.5"
        ' passes here, and P_Update later truncates it to 5 with Fix.
        If CDbl(Tmp.Text) < 0 Or CDbl(Tmp.Text) > 12 Then
            Errmsg = Errmsg & "自動車税開始月 に誤りがあります。" & vbCrLf & "年額の場合は0を設定して下さい。" & vbCrLf
        End If

        '自動車税額
        Tmp = txtJidoshaZeigaku
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "自動車税額 に誤りがあります。" & vbCrLf
        End If

        '自動車取得税額
        Tmp = txtJidoshaShutokuZeiGaku
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "自動車取得税 に誤りがあります。" & vbCrLf
        End If

        '自動車重量税額
        Tmp = txtJidoshaJuryoZeiGaku
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "自動車重量税 に誤りがあります。" & vbCrLf
        End If

        '下取車未納自動車税額
        Tmp = txtShitadoriCarMinouJidoushaZeiGaku
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "下取車未納自動車税 に誤りがあります。" & vbCrLf
        End If

        'ＪＡＦ加入料
        Tmp = txtJAF_Kanyuryo
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "ＪＡＦ加入料 に誤りがあります。" & vbCrLf
        End If

        '自賠責保険月数
        Tmp = txtJibaisekiHokenMonths
        Tmp.BackColor = System.Drawing.Color.White
        If IsNumeric(Trim(Tmp.Text & Space(1))) = False Then
            Tmp.Text = 0
        End If

        ' Same pattern as the month check, but the range is 0 to 37, and 0 means not set.
        If CDbl(Tmp.Text) < 0 Or CDbl(Tmp.Text) > 37 Then
            Errmsg = Errmsg & "自賠責保険月数 に誤りがあります。" & vbCrLf & "未設定の場合は0を設定して下さい。" & vbCrLf
        End If

        '自賠責保険料
        Tmp = txtJidoshaJibaisekiHokenKin
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "自賠責保険料 に誤りがあります。" & vbCrLf
        End If

        ' These two detail amounts are forced to 0 when they are not numeric, so the CDbl sum in
        ' the total check below cannot throw.
        If IsNumeric(Trim(txt任意車両保険金.Text & Space(1))) = False Then
            txt任意車両保険金.Text = 0
        End If

        If IsNumeric(Trim(txt任意搭乗者保険金.Text & Space(1))) = False Then
            txt任意搭乗者保険金.Text = 0
        End If

        Tmp = txtNiniHokenKin '任意保険金合計
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "任意保険金合計 に誤りがあります。" & vbCrLf
        Else
            ' The total must equal the sum of the two detail amounts; for example 30000 plus 5000
            ' requires a total of exactly 35000, and 36000 adds both messages and marks the total
            ' red. This comparison runs only when the total itself passed the currency check.
            If CDbl(Tmp.Text) <> CDbl(txt任意車両保険金.Text) + CDbl(txt任意搭乗者保険金.Text) Then
                Errmsg = Errmsg & "任意保険金額が任意保険詳細設定で設定した金額と整合性がとれていません。" & vbCrLf
                Errmsg = Errmsg & "任意保険詳細設定の内容を変更して下さい。" & vbCrLf
                Tmp.Focus()
                Tmp.BackColor = System.Drawing.Color.Red
            End If
        End If

        '非課税予備名1
        Tmp = txtHikazeiYobiNm1
        Tmp.BackColor = System.Drawing.Color.White
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備名1 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '非課税予備金額1
        Tmp = txtHikazeiYobiKin1
        Tmp.BackColor = System.Drawing.Color.White

        '非課税予備 数字のみチェック
        Tmp.BackColor = System.Drawing.Color.White
        ' The non-taxable amounts pass 1 as the second argument where every other amount passes 0,
        ' so these four boxes are checked under a different P_CurrencyCheck setting.
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 1, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備金額1 に誤りがあります。" & vbCrLf
        End If

        '非課税予備名2
        Tmp = txtHikazeiYobiNm2
        Tmp.BackColor = System.Drawing.Color.White
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備名2 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '非課税予備金額2
        Tmp = txtHikazeiYobiKin2
        Tmp.BackColor = System.Drawing.Color.White

        '非課税予備 数字のみチェック
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 1, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備金額2 に誤りがあります。" & vbCrLf
        End If

        '非課税予備名3
        Tmp = txtHikazeiYobiNm3
        Tmp.BackColor = System.Drawing.Color.White
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備名3 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '非課税予備金額3
        Tmp = txtHikazeiYobiKin3
        Tmp.BackColor = System.Drawing.Color.White

        '非課税予備 数字のみチェック
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 1, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備金額3 に誤りがあります。" & vbCrLf
        End If

        '非課税予備名4
        Tmp = txtHikazeiYobiNm4
        Tmp.BackColor = System.Drawing.Color.White
        If P_CheckLengthOutMsg(Tmp.Text, 20, VbsRtn) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備名4 に誤りがあります。" & vbCrLf & VbsRtn & vbCrLf
        End If

        '非課税予備金額4
        Tmp = txtHikazeiYobiKin4
        Tmp.BackColor = System.Drawing.Color.White

        '非課税予備 数字のみチェック
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 1, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "非課税予備金額4 に誤りがあります。" & vbCrLf
        End If

        '販売諸費用税率
        Tmp = txtShohiyoTaxRitsu
        Tmp.BackColor = System.Drawing.Color.White
        If MidaVoFunc.P_CurrencyCheck(Tmp.Text & "", 0, 1, 0) = False Then
            Tmp.Focus()
            Tmp.BackColor = System.Drawing.Color.Red
            Errmsg = Errmsg & "販売諸費用税率 に誤りがあります。" & vbCrLf
        Else
            ' The rate is checked by P_ZeirituCheck only after it passes as a currency value; any
            ' nonzero result counts as an error and gets the same message as a format error.
            If P_ZeirituCheck(Trim(Me.txtShohiyoTaxRitsu.Text & Space(1)), 0) <> 0 Then
                Tmp.Focus()
                Tmp.BackColor = System.Drawing.Color.Red
                Errmsg = Errmsg & "販売諸費用税率 に誤りがあります。" & vbCrLf
            End If
        End If

        ' All collected messages are shown together in one box, and the function exits with False;
        ' nothing is written to the shared arrays by this method.
        If Errmsg <> "" Then
            Call MidaVoMsgBox.S_MsgBox(Errmsg, "S", 1)
            Exit Function
        End If

        ' This is reached only when every check passed.
        P_DataCheck = True

    End Function


    '------------------------------------------------------------------------------------
    Private Function P_Update() As Boolean
        '----------------------------------------------------------------------
        ' 機能      : グローバルデータセット処理
        '----------------------------------------------------------------------

        P_Update = False

        '-- Ｆメイン 変数セット --'
        '検査登録代行費用
        MjVariable.PubDecKensaTorokuDaikoHiyo(1) = CDec(txtKensaDaikoHiyo.Text)
        '車庫証明代行費用
        PubDecShakoShomeiDaikoHiyo(1) = CDec(txtShakoShomeiDaikoHiyo.Text)
        'のし 代行費用
        PubDecNoshaHiyo(1) = CDec(txtNoshaHiyo.Text)
        '下取車 諸手続代行費用
        PubDecShitadorishaDaikoHiyo(1) = CDec(txtShitadoriCarTetudukiHiyo.Text)
        '下取車 査定料金
        PubDecShitadoriSateiryo(1) = CDec(txtShitadoriCarSateiRyo.Text)

        '課税予備金額1
        PubDecShokeihiKazeiYobiKin1(1) = CDec(txtKazeiYobiKn1.Text)
        '課税予備名2
        PubStrShokeihiKazeiYobiNm2(1) = txtKazeiYobiNm2.Text
        '課税予備金額2
        PubDecShokeihiKazeiYobiKin2(1) = CDec(txtKazeiYobiKn2.Text)
        '課税予備名3
        PubStrShokeihiKazeiYobiNm3(1) = txtKazeiYobiNm3.Text
        '課税予備金額3
        PubDecShokeihiKazeiYobiKin3(1) = CDec(txtKazeiYobiKn3.Text)
        '課税予備名4
        PubStrShokeihiKazeiYobiNm4(1) = txtKazeiYobiNm4.Text
        '課税予備金額4
        PubDecShokeihiKazeiYobiKin4(1) = CDec(txtKazeiYobiKn4.Text)
        '課税予備名1
        PubStrShokeihiKazeiYobiNm1(1) = txtKazeiYobiNm1.Text

        '消費諸費用課税集計
        PubDecShohiyoKazeiTotalKin(1) = CDec(lblShohiyoKazeiTotalKin.Text)
        ' The tax rate is the one value here stored as a Double; the amounts are stored as
        ' Decimal. The total and tax amounts are read from labels rather than text boxes, so they
        ' hold whatever the form last displayed there.
        PubDblShohiyouKazeiTaxRitsu(1) = CDbl(txtShohiyoTaxRitsu.Text)
        '消費諸費用課税税額
        PubDecShohiyoKazeiTaxKin(1) = CDec(lblShohiyoKazeiTazKin.Text)

        '検査登録
        PubDec検査登録(1) = CDec(txtKensaTorokuHiyou.Text)
        '車庫証明
        PubDec車庫証明(1) = CDec(txtShakoShomeiRyo.Text)
        '下取車預り法定費用
        PubDec下取車預法定費用(1) = CDec(txtShitadoriCarAzukariHoteiHiyo.Text)
        '自動車税開始月
        PubInt自動車税開始月(1) = Fix(txtJidoshaZeiStaMM.Text)
        '自動車税額
        PubDec自動車税額(1) = CDec(txtJidoshaZeigaku.Text)
        '自動車取得税
        PubDec自動車取得税(1) = CDec(txtJidoshaShutokuZeiGaku.Text)
        '自動車重量税
        PubDec自動車重量税(1) = CDec(txtJidoshaJuryoZeiGaku.Text)
        '下取車未納自動車税
        PubDec下取車未納自動車税(1) = CDec(txtShitadoriCarMinouJidoushaZeiGaku.Text)
        'ＪＡＦ
        PubDecJAF(1) = CDec(txtJAF_Kanyuryo.Text)
        '自賠責保険月数
        PubDec自賠責保険月数(1) = CDec(txtJibaisekiHokenMonths.Text)
        '自賠責保険料
        PubDec自賠責保険料(1) = CDec(txtJidoshaJibaisekiHokenKin.Text)
        '任意保険金合計
        PubDecW任意保険金合計(1) = CDec(txtNiniHokenKin.Text)

        '非課税予備名1
        PubStr非課税他1名称(1) = txtHikazeiYobiNm1.Text
        '非課税予備金額1
        PubDec非課税他1(1) = CDec(txtHikazeiYobiKin1.Text)
        '非課税予備名2
        PubStr非課税他2名称(1) = txtHikazeiYobiNm2.Text
        '非課税予備金額2
        PubDec非課税他2(1) = CDec(txtHikazeiYobiKin2.Text)
        '非課税予備名3
        PubStr非課税他3名称(1) = txtHikazeiYobiNm3.Text
        '非課税予備金額3
        PubDec非課税他3(1) = CDec(txtHikazeiYobiKin3.Text)
        '非課税予備名4
        PubStr非課税他4名称(1) = txtHikazeiYobiNm4.Text
        '非課税予備金額4
        PubDec非課税他4(1) = CDec(txtHikazeiYobiKin4.Text)

        '消費諸費用非課税集計
        PubDecShohiyoHikazeiTotalKin(1) = CDec(lblShohiyoHikazeiTotalKin.Text)


        ' The insurance detail values are stored as well. Only the two amounts here are made
        ' numeric by P_DataCheck, so CDec and Fix on the other detail boxes assume their text is
        ' already numeric; a non-numeric value would throw here instead of returning False.
        PubDec任意車両保険金(1) = CDec(txt任意車両保険金.Text)
        PubDec任意搭乗者保険金(1) = CDec(txt任意搭乗者保険金.Text)
        PubStr任意保険種類(1) = txt任意保険種類.Text
        PubStr任意保険年齢(1) = txt任意保険年齢.Text
        PubDec任意車両免責(1) = CDec(txt任意車両免責.Text)
        PubStr任意対人区分(1) = txt任意対人区分.Text
        PubStr任意対物区分(1) = txt任意対物区分.Text
        ' Fix truncates toward zero, so text such as "3.7" is stored as 3; the four kind codes are
        ' kept as integers while the age and category fields stay strings.
        PubInt任意車両種類(1) = Fix(txt任意車両種類.Text)
        PubInt任意対人種類(1) = Fix(txt任意対人種類.Text)
        PubInt任意対物種類(1) = Fix(txt任意対物種類.Text)
        PubInt任意搭乗者種類(1) = Fix(txt任意搭乗者種類.Text)

        '再計算
        Call S_ReCalc_ShokeihiWork(1)

        ' The arrays are read back after the recalculation, so the main form's labels show
        ' whatever S_ReCalc_ShokeihiWork left in slot 1, formatted with thousands separators; for
        ' example 1234567 becomes "1,234,567".
        faMain.lblShohiyouKazeiKinKei.Text = MidaVoStringProc.P_NumFormatVB(CStr(PubDecShohiyoKazeiTotalKin(1)), "#,##0")
        ' The rate is shown through plain CStr with no number format, so 8 appears as "8".
        faMain.lblShohiyouKazeiTaxRitsu.Text = CStr(PubDblShohiyouKazeiTaxRitsu(1))
        faMain.lblShohiyouKazeiTaxKin.Text = MidaVoStringProc.P_NumFormatVB(CStr(PubDecShohiyoKazeiTaxKin(1)), "#,##0")
        faMain.lblShohiyouHiKazeiKinKei.Text = MidaVoStringProc.P_NumFormatVB(CStr(PubDecShohiyoHikazeiTotalKin(1)), "#,##0")

        ' The main form's recalculation runs only after its expense labels and slot 1 values have
        ' been updated, so it works from the new figures.
        Call S_ReCalc_fMain()

        ' Every path that ends normally returns True; a failed conversion above raises an
        ' exception instead of returning False.
        P_Update = True
    End Function
End Class
