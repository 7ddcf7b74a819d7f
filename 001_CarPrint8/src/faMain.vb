' Main estimate screen and entry point to the sub-screens, settings, file handling and printing.
' Each action that leaves the screen, saves or closes first copies the screen into work area 1
' with S_WorkSetFrmMainForm, and S_SetForm_fMainFrmWork copies it back. File open and save move
' data between work areas 0 and 1 with S_WorkCopy. P_UpdateCheck(0) gates closing, a new estimate
' and opening a file. Amount and rate boxes are checked when focus leaves them and trigger
' S_ReCalc_fMain, and the discount buttons fold a displayed difference back into the inputs.
Imports System.ComponentModel

''' <summary>
''' メイン画面：見積（お客様・販売車両・金額・お支払い）と、各画面・設定・ファイル・印刷の入口。
''' 画面の値は S_WorkSetFrmMainForm で作業域１へ、作業域１は S_SetForm_fMainFrmWork で画面へ移す。
''' </summary>
Public Class faMain

    '------------------------------------------------------------------------------------
    '   起動時処理
    '------------------------------------------------------------------------------------
    Private Sub faMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Variables are set up before anything reads them, and DoEvents lets the opening screen
        ' paint while the slower steps below run.
        Call S_InitializeVariable()
        f_Opening.Show()
        Application.DoEvents()

        'ライセンス（無い時は評価版）
        Call P_GetUserInformation()
        'インターネット時刻による日付チェック
        If P_GetNtpDayTime(3) Then
            Call P_GetNtpDayTimeAfterProc()
        Else
            Call S_GetNtpFailAfterProcX()
        End If

        Call P_GetZeiritu()
        Call S_SetComboBox_Gengo(CmbGengo)
        Call S_SetComboBox_ShinChu(CmbShinChuKbnNm)
        Call S_SetComboBox_HaikiryoUnit(CmbHaikiryoUnit)

        ' Both work areas are initialised before the screen is filled from them, so the first
        ' screen shows the initial values.
        Call S_WorkInit(0)
        Call S_WorkInit(1)
        Call S_SetForm_fMainFrmWork()

        If PubBlnDemo Then Me.Text = Me.Text & "  評価版"
        ' Passes the local clock's date in yyyy/MM/dd form.
        Call S_InformationLimit(P_GetDayOfNow(0))
    End Sub

    Private Sub faMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The screen is copied out first so P_UpdateCheck sees the current values; a False result
        ' cancels the close.
        Call S_WorkSetFrmMainForm()
        If P_UpdateCheck(0) = False Then e.Cancel = True
    End Sub

    '------------------------------------------------------------------------------------
    '   金額・税率欄：空欄は０にして再計算
    '------------------------------------------------------------------------------------
    Private Sub S_Kingaku_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtSharyoHontaiKakaku.Validating, txtYobi1Money.Validating, txtYobi2Money.Validating, txtPayMousikomiKin.Validating, txtPayGenkin.Validating, txtPayShitadoriCarKin.Validating, txtGoyosanKin.Validating
        Dim ObjText As TextBox = DirectCast(sender, TextBox)

        ' A blank amount becomes 0 so the check and the recalculation always get a number; a
        ' rejected value cancels validation and keeps focus in the box.
        If Trim(ObjText.Text) = "" Then ObjText.Text = "0"
        If P_CurrencyCheck(ObjText.Text, 0, 1, 1) = False Then
            e.Cancel = True
            Exit Sub
        End If
        ' The thousands separators are added only after the check passes, and then all totals are
        ' recalculated.
        ObjText.Text = P_NumFormatVB(ObjText.Text, "#,##0")
        Call S_ReCalc_fMain()
    End Sub

    Private Sub S_Ritsu_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtSharyoHontaiTaxRitsu.Validating, txtYobi2TaxRitsu.Validating
        Dim ObjText As TextBox = DirectCast(sender, TextBox)

        If Trim(ObjText.Text) = "" Then ObjText.Text = "0"
        If P_ZeirituCheck(ObjText.Text, "1") <> 0 Then
            e.Cancel = True
            Exit Sub
        End If
        ' Rates are shown with one decimal, so "8" becomes "8.0".
        ObjText.Text = P_NumFormatVB(ObjText.Text, "#,##0.0")
        Call S_ReCalc_fMain()
    End Sub

    '------------------------------------------------------------------------------------
    '   値引き：ラベルの差額を値引き（下取車は下取車価格）で吸収する
    '------------------------------------------------------------------------------------
    Private Sub CmdNebikiShiharaigaku_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdNebikiShiharaigaku.Click
        ' CDbl reads the formatted label text, and the value is negated before being passed to
        ' S_NebikiAdd.
        Call S_NebikiAdd(-CDbl(lblPayOverOrMinus.Text))
    End Sub

    Private Sub CmdNebikiYosan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdNebikiYosan.Click
        Call S_NebikiAdd(-CDbl(lblYosanKafusoku.Text))
    End Sub

    Private Sub CmdNebikiShitadori_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdNebikiShitadori.Click
        ' The difference is subtracted from the trade-in price with no tax conversion: 300,000 and
        ' a difference of 20,000 give 280,000.
        txtPayShitadoriCarKin.Text = P_NumFormatVB(CDbl(txtPayShitadoriCarKin.Text) - CDbl(lblPayOverOrMinus.Text), "#,##0")
        Call S_ReCalc_fMain()
    End Sub

    ' InDblSagaku は税込の差額。外税では税抜きに直して値引きに加える
    Private Sub S_NebikiAdd(ByVal InDblSagaku As Double)
        ' With mode 0 and a rate of 10.0, a difference of 11,000 is divided by 1.1 to give about
        ' 10,000 before rounding.
        If PubInt税処理(1) = 0 Then
            InDblSagaku = InDblSagaku / (1 + CDbl(txtSharyoHontaiTaxRitsu.Text) / 100)
        End If
        ' The amount is rounded to a whole number, half away from zero, only after the tax
        ' conversion.
        txtYobi1Money.Text = P_NumFormatVB(CDbl(txtYobi1Money.Text) + Math.Round(InDblSagaku, MidpointRounding.AwayFromZero), "#,##0")
        Call S_ReCalc_fMain()
    End Sub

    '------------------------------------------------------------------------------------
    '   各画面（作業域１を読んで開き、閉じる時に作業域１と画面を更新する）
    '------------------------------------------------------------------------------------
    Private Sub CmdSalecar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSalecar.Click
        ' The screen is copied out first so the sub-screen reads the current values.
        Call S_WorkSetFrmMainForm()
        fSalecar.ShowDialog()
    End Sub

    Private Sub CmdShokeihi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdShokeihi.Click
        Call S_WorkSetFrmMainForm()
        fShokeihi.ShowDialog()
    End Sub

    Private Sub CmdTradein_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdTradein.Click
        Call S_WorkSetFrmMainForm()
        fTradein.ShowDialog()
    End Sub

    Private Sub CmdPostNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdPostNo.Click
        ' PubStrJobControl1 "1" tells f_PostNo which screen to fill; fOther is filled under "2".
        PubStrCurrentPostNo = txtCustomerPostNo.Text
        PubStrJobControl1 = "1"
        f_PostNo.ShowDialog()
    End Sub

    ''' <summary>
    ''' The clicked item's Name is passed as the task key, so menu item names must match what
    ''' P_MentenanceStart expects.
    ''' </summary>
    Private Sub MenuSetEtc_Click(ByVal sender As Object, ByVal e As EventArgs)
        Call P_MentenanceStart(DirectCast(sender, ToolStripItem).Name)
    End Sub

    '------------------------------------------------------------------------------------
    '   ファイル
    '------------------------------------------------------------------------------------
    Private Sub mFileNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFileNew.Click
        Call S_WorkSetFrmMainForm()
        ' The screen is refilled only when P_UpdateCheck(0) returns True.
        If P_UpdateCheck(0) Then Call S_SetForm_fMainFrmWork()
    End Sub

    Private Sub mFileOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFileOpen.Click
        OpenFileDialog1.Title = "見積データを開く"
        OpenFileDialog1.Filter = "見積データ(*.CPV;*.CPT)|*.CPV;*.CPT"
        OpenFileDialog1.InitialDirectory = PubStrDataPath
        OpenFileDialog1.FileName = ""
        ' The file is chosen before the unsaved-change check, so cancelling the dialog leaves
        ' everything untouched.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        Call S_WorkSetFrmMainForm()
        If P_UpdateCheck(0) = False Then Exit Sub
        ' If the open fails, work area 0 is initialised again; the screen is refilled in either
        ' case.
        If P_OpenFile(OpenFileDialog1.FileName) Then
            Call S_WorkCopy(0, 1)
        Else
            Call S_WorkInit(0)
        End If
        Call S_SetForm_fMainFrmWork()
    End Sub

    Private Sub mFileSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFileSave.Click
        Call S_WorkSetFrmMainForm()
        SaveFileDialog1.Title = "見積データを保存"
        SaveFileDialog1.Filter = "見積データ(*.CPV)|*.CPV"
        SaveFileDialog1.InitialDirectory = PubStrDataPath
        ' With OverwritePrompt off, the dialog does not ask before an existing file is chosen.
        SaveFileDialog1.OverwritePrompt = False
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' The work areas are copied and the screen refreshed only after a successful write.
        If P_WorkWrite(SaveFileDialog1.FileName, 0) Then
            Call S_WorkCopy(1, 0)
            Call S_SetForm_fMainFrmWork()
        End If
    End Sub

    Private Sub mFilePrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFilePrintEstimate.Click, mFilePrintOrder.Click
        Dim ObjReport As DataDynamics.ActiveReports.ActiveReport3

        Call S_WorkSetFrmMainForm()
        ' Printing is refused when P_CheckDateAllLimit rejects an entered date.
        If P_CheckDateAllLimit() = False Then
            Call S_MsgBox("ご利用期間で認められていない日付が入力されているため印刷できません。", "S", 1)
            Exit Sub
        End If
        ' The sender picks the report: the estimate menu item prints Rpt_EstAE02, and the order
        ' item prints Rpt_EstAO02.
        If sender Is mFilePrintEstimate Then
            ObjReport = New Rpt_EstAE02
        Else
            ObjReport = New Rpt_EstAO02
        End If
        ' The report is run before its Document is handed to the viewer on the RptForm default
        ' instance.
        ObjReport.Run()
        RptForm.Viewer1.Document = ObjReport.Document
        RptForm.ShowDialog()
    End Sub

    Private Sub mFileRegist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFileRegist.Click
        Call P_GetNewRegistFile()
    End Sub

    Private Sub mFileExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFileExit.Click
        Me.Close()
    End Sub

End Class
