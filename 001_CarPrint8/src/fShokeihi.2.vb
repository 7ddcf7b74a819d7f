' Runs an expense-settings dialog whose fee text boxes are split into a taxable group and a
' non-taxable group. Load fixes the tab order, files those boxes into shared numbered arrays, runs
' P_FormSet and sets ObjBlnCheck to True. Lookup buttons open modal pickers that hand values back
' through the shared PubStrArg0 and PubStrArg1 fields, copy numeric results into the form and call
' S_Recalc. Every close goes through FormClosing, which validates and calls P_Update only while
' ObjBlnCheck is True, so Cancel clears that flag before closing. Function keys reach the same
' handlers because KeyPreview routes key presses to the form first.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Friend Class fShokeihi
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents txt任意搭乗者保険金 As System.Windows.Forms.TextBox
    Public WithEvents txt任意車両保険金 As System.Windows.Forms.TextBox
    Public WithEvents txt任意保険年齢 As System.Windows.Forms.TextBox
    Public WithEvents txt任意保険種類 As System.Windows.Forms.TextBox
    Public WithEvents txt任意車両種類 As System.Windows.Forms.TextBox
    Public WithEvents txt任意対物区分 As System.Windows.Forms.TextBox
    Public WithEvents txt任意対人区分 As System.Windows.Forms.TextBox
    Public WithEvents txt任意車両免責 As System.Windows.Forms.TextBox
    Public WithEvents txt任意搭乗者種類 As System.Windows.Forms.TextBox
    Public WithEvents txt任意対物種類 As System.Windows.Forms.TextBox
    Public WithEvents txt任意対人種類 As System.Windows.Forms.TextBox
    Public WithEvents mSetEtc As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcLoan As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcStaff As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcFuzoku As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcShokeihi As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcJibaiSet As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Both buttons can also be reached from the keyboard: F1 triggers the first and F2 the second
    ''' through fShokeihi_KeyDown.
    ''' </summary>
    Public WithEvents CmdJdoshaZeiList As System.Windows.Forms.Button
    Public WithEvents CmdJuryoZeiList As System.Windows.Forms.Button
#End Region

    '~~~~~~~~~~< 一般メソッド >~~~~~~~~~~
    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click

        ' Only a result of 0 from the prompt leads to closing; any other answer leaves the form
        ' open with its inputs intact.
        If P_MsgYorN("入力値を反映せずに終了しますが、よろしいですか？", 1, 1, 1) = 0 Then

            ' Clearing the flag makes fShokeihi_FormClosing skip P_DataCheck and P_Update, so the
            ' entered values are not passed on to P_Update.
            ObjBlnCheck = False

            Call Close()

        End If

    End Sub

    ''' <summary>
    ''' Unlike Cancel, ObjBlnCheck stays as Load set it, so closing here runs validation, and
    ''' FormClosing keeps the form open if P_DataCheck fails.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click

        Call Me.Close()

    End Sub

    Private Sub CmdNiniHoken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNiniHoken.Click

        fNiniHoken.ShowInTaskbar = False
        fNiniHoken.ShowDialog()

        ' S_Recalc is called once the modal dialog returns, whatever the user did inside it.
        Call S_Recalc()

    End Sub

    Private Sub CmdJibaList_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles CmdJibaList.Click

        f_SelJibai.ShowInTaskbar = False
        f_SelJibai.ShowDialog()

        ' Same pattern as CmdNiniHoken_Click: the modal dialog returns, then S_Recalc runs
        ' unconditionally.
        Call S_Recalc()

    End Sub

    Private Sub CmdJdoshaZeiList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdJdoshaZeiList.Click

        ' Both return fields are emptied first, so if the picker closes without setting them,
        ' IsNumeric sees an empty string and fails, and the form keeps its current values.
        PubStrArg0 = ""
        PubStrArg1 = ""
        ' PubIntControl1 is shared state that is set to 1 before each lookup dialog opens; no
        ' parameters are passed to the dialog itself.
        PubIntControl1 = 1

        f_SelJidoshaZei.ShowInTaskbar = False
        f_SelJidoshaZei.ShowDialog()


        ' Concatenating with "" turns a Nothing value into an empty string before Trim and
        ' IsNumeric. Example: a returned "34500" passes and is shown as "34,500" by P_NumFormatVB
        ' with the "#,##0" pattern.
        If IsNumeric(Trim((PubStrArg0 & ""))) Then

            txtJidoshaZeigaku.Text = P_NumFormatVB(PubStrArg0, "#,##0")
            ' The starting-month value is copied as returned, without the numeric check applied to
            ' the amount.
            txtJidoshaZeiStaMM.Text = PubStrArg1

            Call S_Recalc()

        End If

    End Sub

    Private Sub CmdJuryoZeiList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdJuryoZeiList.Click

        ' Only PubStrArg0 is cleared here because this handler reads its result from that field
        ' alone.
        PubStrArg0 = ""
        PubIntControl1 = 1

        f_SelJuryoZei.ShowInTaskbar = False
        f_SelJuryoZei.ShowDialog()

        If IsNumeric(Trim((PubStrArg0 & ""))) Then

            txtJidoshaJuryoZeiGaku.Text = P_NumFormatVB(PubStrArg0, "#,##0")

            Call S_Recalc()

        End If

    End Sub

    Private Sub CmdTeikeiSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdTeikeiSet_Kei.Click, CmdTeikeiSet_Futu.Click

        ' Proceeding needs a result of 0 from the confirmation; any other result exits before any
        ' field is touched.
        If P_MsgYorN("諸経費既定値をセットしますか？" _
                 & vbNewLine & vbNewLine & "諸経費既定値をセットすると" _
                 & vbNewLine & vbNewLine & "課税項目の全項目と" _
                 & vbNewLine & "非課税項目の検査登録費用、車庫証明、下取車、ＪＡＦ加入料、予備欄の" _
                 & vbNewLine & vbNewLine & "項目が既定値に置き換わります。" _
                 & vbNewLine & vbNewLine & "但し既定値金額が０円の場合の金額と予備名が空値の場合の予備名称は置き換わりません。" _
                 & vbNewLine & vbNewLine & "諸経費既定値をセットしてよろしいですか？" _
                 & vbNewLine _
                  , 0, 1, 1) <> 0 Then

            Exit Sub

        End If

        ' One handler serves two buttons and the sender's Name picks the argument, so the sender
        ' must be a Button; for this reason the F5 and F6 key paths pass the matching button
        ' explicitly.
        Select Case CType(eventSender, System.Windows.Forms.Button).Name

            Case CmdTeikeiSet_Futu.Name

                ' CmdTeikeiSet_Futu maps to argument 0 and CmdTeikeiSet_Kei to argument 1 of
                ' S_KiteiSet.
                S_KiteiSet(0)

            Case CmdTeikeiSet_Kei.Name

                S_KiteiSet(1)

        End Select

    End Sub

    '~~~~~~~~~~< フォームイベント >~~~~~~~~~~
    Private Sub fShokeihi_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' フォーム名セット
        Me.Text = "諸経費設定"
        ' Without KeyPreview the focused text box would receive function keys and
        ' fShokeihi_KeyDown would never see them.
        Me.KeyPreview = True

        'タブオーダーの設定　20130525
        Dim tabnum As Integer = 0

        ' Each line assigns the current counter and then increments it, so the boxes get
        ' consecutive indexes from 0: the taxable column first (txtKensaDaikoHiyo = 0 through
        ' txtShohiyoTaxRitsu = 13), then the non-taxable column from 14 up to txtHikazeiYobiKin4
        ' at 33.
        txtKensaDaikoHiyo.TabIndex = tabnum : tabnum = tabnum + 1
        txtShakoShomeiDaikoHiyo.TabIndex = tabnum : tabnum = tabnum + 1
        txtNoshaHiyo.TabIndex = tabnum : tabnum = tabnum + 1
        txtShitadoriCarTetudukiHiyo.TabIndex = tabnum : tabnum = tabnum + 1
        txtShitadoriCarSateiRyo.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiNm1.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiKn1.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiNm2.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiKn2.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiNm3.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiKn3.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiNm4.TabIndex = tabnum : tabnum = tabnum + 1
        txtKazeiYobiKn4.TabIndex = tabnum : tabnum = tabnum + 1
        txtShohiyoTaxRitsu.TabIndex = tabnum : tabnum = tabnum + 1

        txtKensaTorokuHiyou.TabIndex = tabnum : tabnum = tabnum + 1
        txtShakoShomeiRyo.TabIndex = tabnum : tabnum = tabnum + 1
        txtShitadoriCarAzukariHoteiHiyo.TabIndex = tabnum : tabnum = tabnum + 1
        txtJidoshaZeiStaMM.TabIndex = tabnum : tabnum = tabnum + 1
        txtJidoshaZeigaku.TabIndex = tabnum : tabnum = tabnum + 1
        txtJidoshaShutokuZeiGaku.TabIndex = tabnum : tabnum = tabnum + 1
        txtJidoshaJuryoZeiGaku.TabIndex = tabnum : tabnum = tabnum + 1
        txtShitadoriCarMinouJidoushaZeiGaku.TabIndex = tabnum : tabnum = tabnum + 1
        txtJAF_Kanyuryo.TabIndex = tabnum : tabnum = tabnum + 1
        txtJibaisekiHokenMonths.TabIndex = tabnum : tabnum = tabnum + 1
        txtJidoshaJibaisekiHokenKin.TabIndex = tabnum : tabnum = tabnum + 1
        txtNiniHokenKin.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiNm1.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiKin1.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiNm2.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiKin2.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiNm3.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiKin3.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiNm4.TabIndex = tabnum : tabnum = tabnum + 1
        txtHikazeiYobiKin4.TabIndex = tabnum

        '課税用金額テキストボックス配列格納
        ObjTextBoxKazeiMoeny(1) = txtKensaDaikoHiyo                   '検査代行費用
        ' The arrays are used from index 1. Slots 1 to 9 hold taxable amounts, and the four spare
        ' amount boxes in slots 6 to 9 pair with name slots 1 to 4 of ObjTextBoxKazeiYobiNm.
        ObjTextBoxKazeiMoeny(1) = txtKensaDaikoHiyo                   '検査代行費用
        ObjTextBoxKazeiMoeny(2) = txtShakoShomeiDaikoHiyo             '車庫証明代行費用
        ObjTextBoxKazeiMoeny(3) = txtNoshaHiyo                        '納車費用
        ObjTextBoxKazeiMoeny(4) = txtShitadoriCarTetudukiHiyo         '下取車手続代行費用
        ObjTextBoxKazeiMoeny(5) = txtShitadoriCarSateiRyo             '下取額 
        ObjTextBoxKazeiMoeny(6) = txtKazeiYobiKn1                     '予備用品
        ObjTextBoxKazeiMoeny(7) = txtKazeiYobiKn2                     '予備費用
        ObjTextBoxKazeiMoeny(8) = txtKazeiYobiKn3                     '予備用品（２）
        ObjTextBoxKazeiMoeny(9) = txtKazeiYobiKn4                     '予備費用（２）

        ObjTextBoxKazeiYobiNm(1) = txtKazeiYobiNm1   'F_YOBISYOHIN_A1
        ObjTextBoxKazeiYobiNm(2) = txtKazeiYobiNm2   'F_YOBIHIYOU_A1
        ObjTextBoxKazeiYobiNm(3) = txtKazeiYobiNm3   'F_YOBISYOHIN_A2
        ObjTextBoxKazeiYobiNm(4) = txtKazeiYobiNm4   'F_YOBIHIYOU_A2


        '非課税用金額テキストボックス配列格納
        ObjTextBoxHiKazeiMoeny(1) = txtKensaTorokuHiyou               '検査登録費用
        ' Non-taxable amounts fill slots 1 to 8, and the spare amount boxes in slots 5 to 8 pair
        ' with name slots 1 to 4 of ObjTextBoxHiKazeiYobiNm.
        ObjTextBoxHiKazeiMoeny(2) = txtShakoShomeiRyo                 '車庫証明料
        ObjTextBoxHiKazeiMoeny(3) = txtShitadoriCarAzukariHoteiHiyo   '下取車預り保定費用
        ObjTextBoxHiKazeiMoeny(4) = txtJAF_Kanyuryo                   'JAF加入料
        ObjTextBoxHiKazeiMoeny(5) = txtHikazeiYobiKin1
        ObjTextBoxHiKazeiMoeny(6) = txtHikazeiYobiKin2
        ObjTextBoxHiKazeiMoeny(7) = txtHikazeiYobiKin3
        ObjTextBoxHiKazeiMoeny(8) = txtHikazeiYobiKin4

        ObjTextBoxHiKazeiYobiNm(1) = txtHikazeiYobiNm1   'F_YOBIKIN_B1
        ObjTextBoxHiKazeiYobiNm(2) = txtHikazeiYobiNm2   'F_YOBIKIN_B2
        ObjTextBoxHiKazeiYobiNm(3) = txtHikazeiYobiNm3   'F_YOBIKIN_B3
        ObjTextBoxHiKazeiYobiNm(4) = txtHikazeiYobiNm4   'F_YOBIKIN_B4

        ' The arrays are populated before P_FormSet runs; a False result only shows a message, and
        ' loading continues.
        If Not P_FormSet() Then

            Call S_MsgBox("P_FormSetError", "S", 1)

        End If

        '2014/10/10 税率入力不可設定時に CRE-801 税率入力可能月数設定 START
        txtShohiyoTaxRitsu.ReadOnly = False
        '2014/10/10 税率入力不可設定時に CRE-801 税率入力可能月数設定 END

        '20110401追加 -------------------------------------------------------------------   START
        ' ツールチップの表示時間関連のプロパティを設定する。
        ToolTip1.InitialDelay = 500                ' 表示されるまでの待ち時間（0.5秒）
        ' All three delays are in milliseconds.
        ToolTip1.ReshowDelay = 1000                ' 次の項目に移動してから表示されるまでの待ち時間（1秒）
        ToolTip1.AutoPopDelay = 10000              ' ツールチップを表示する時間（10秒）

        ToolTip1.ShowAlways = True       ' フォームが非アクティブでもToolTipを表示

        ToolTip1.SetToolTip(txtShohiyoTaxRitsu, "マウスで移動して税率を変更できます。")
        '20110401追加 ------------------------------------------------------------------------   END

        ObjBlnCheck = True

        ' 2018/07/23 ADD 自動車税種別割少額判定対応（履歴No.2075） -------------------- START
        lblShutokuzeiName.Text = P_SetSpaceString(P_GetShutokuzeiName, 0)
        ' 2018/07/23 ADD 自動車税種別割少額判定対応（履歴No.2075） -------------------- END


    End Sub

    ''' <summary>
    ''' FormClosed fires only when FormClosing has not cancelled, so Dispose runs only after an
    ''' accepted close.
    ''' </summary>
    Private Sub fShokeihi_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call Me.Dispose()

    End Sub

    Private Sub fShokeihi_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' When P_CheckChenge returns False, the close goes ahead with no validation and no update.
        If Not P_CheckChenge() Then Exit Sub

        If ObjBlnCheck = True Then

            ' A failed check sets e.Cancel, which keeps the form open so the input can be
            ' corrected; FormClosed and Dispose do not run.
            If Not P_DataCheck() Then

                e.Cancel = True
                Exit Sub

            Else

                ' P_Update runs only when P_CheckChenge returns True, ObjBlnCheck is True and
                ' P_DataCheck passes.
                Call P_Update()

            End If


        End If

    End Sub

    Private Sub fShokeihi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim intKey As Short
        Dim intShift As Short

        Dim intLCtrlStatus As Short ' CTRLキーの状態変数

        intKey = e.KeyCode ' キーコードを取得
        ' Modifier flags sit above the low 16 bits of KeyData (Shift &H10000, Control &H20000, Alt
        ' &H40000), so integer division leaves only them. Example: Shift+F1 gives KeyData &H10070,
        ' and &H10070 \ &H10000 = 1; plain F1 gives 0.
        intShift = e.KeyData \ &H10000 ' シフト値を取得
        ' Only Ctrl on its own sets the flag. With Ctrl+Shift the comparison is unequal, so
        ' intLCtrlStatus stays 0, intShift is 3, and the press goes to the shifted branch.
        If e.Modifiers = Keys.Control Then
            intLCtrlStatus = 1
        Else
            intLCtrlStatus = 0
        End If

        ' With Option Strict Off, False converts to 0 here, so this branch takes every press
        ' except Ctrl on its own.
        If intLCtrlStatus = False Then
            If intShift = 0 Then
                ' Unmodified F1, F2, F5 to F9 and F12 call the matching button handlers, each
                ' passing its own button as sender; F3, F4, F10 and F11 do nothing.
                Select Case intKey
                    Case System.Windows.Forms.Keys.F1
                        Call CmdJdoshaZeiList_Click(CmdJdoshaZeiList, e)

                    Case System.Windows.Forms.Keys.F2
                        Call CmdJuryoZeiList_Click(CmdJuryoZeiList, e)

                    Case System.Windows.Forms.Keys.F3

                    Case System.Windows.Forms.Keys.F4

                    Case System.Windows.Forms.Keys.F5
                        Call CmdTeikeiSet_Click(CmdTeikeiSet_Futu, e)

                    Case System.Windows.Forms.Keys.F6
                        Call CmdTeikeiSet_Click(CmdTeikeiSet_Kei, e)

                    Case System.Windows.Forms.Keys.F7
                        Call CmdJibaList_Click(CmdJibaList, e)

                    Case System.Windows.Forms.Keys.F8
                        Call CmdNiniHoken_Click(CmdNiniHoken, e)

                    Case System.Windows.Forms.Keys.F9
                        Call CmdCancel_Click(CmdCancel, e)

                    Case System.Windows.Forms.Keys.F10

                    Case System.Windows.Forms.Keys.F11

                    Case System.Windows.Forms.Keys.F12
                        Call CmdExit_Click(CmdExit, e)

                End Select
            Else
                Select Case intKey
                    Case System.Windows.Forms.Keys.F1

                    Case System.Windows.Forms.Keys.F2

                    Case System.Windows.Forms.Keys.F3

                    Case System.Windows.Forms.Keys.F4

                    Case System.Windows.Forms.Keys.F5

                    Case System.Windows.Forms.Keys.F6

                End Select
            End If
        Else
            Select Case intKey
                Case System.Windows.Forms.Keys.F11


                Case System.Windows.Forms.Keys.F12
                    'Ctrl+F12

                Case System.Windows.Forms.Keys.F1

                Case System.Windows.Forms.Keys.F2

                Case System.Windows.Forms.Keys.F3

                Case System.Windows.Forms.Keys.F4

                Case System.Windows.Forms.Keys.F5

                Case System.Windows.Forms.Keys.F6

                Case System.Windows.Forms.Keys.F7

                Case System.Windows.Forms.Keys.F8

                Case System.Windows.Forms.Keys.F9

                Case System.Windows.Forms.Keys.F10

            End Select
        End If

    End Sub

End Class
