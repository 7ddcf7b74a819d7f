' Prepares an A4 portrait report before it renders, then restores the preview toolbar afterwards.
' At start it switches the default printer to the one saved for this report. If the switch fails,
' it warns and falls back to the normal printer. It then reads tab-separated margin values in
' millimetres and applies them. The toolbar is disabled during rendering and enabled again in
' ReportEnd.
Partial Public Class Rpt_EstAO02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Private WithEvents lblHokenryoView4 As DataDynamics.ActiveReports.Label
    Private WithEvents lblHemo As DataDynamics.ActiveReports.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Rpt_E00010_2_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd

        ' Undoes the toolbar disable made in ReportStart once rendering finishes.
        RptForm.Viewer1.Toolbar.Enabled = True '印刷プレビュー時のツールバー制御
    End Sub

    Private Sub Rpt_E00010_2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Dim Ret As Boolean
        Dim inMsg As String
        Dim outMsg As String
        Dim MsgBoxStyle As Integer

        Dim ObjstrBuff As String

        Dim i As Integer

        'プリンタ設定を行う
        PubStrUsingPrinter = P_TransGetDefaultFile(REPORT_ID.Rpt_Est)

        ' An empty saved name means no per-report printer, so the current default is left alone.
        If PubStrUsingPrinter <> "" Then
            '現在のプリンタ設定を読み込む
            PubStrDefaultPrinter = P_PrinterGetUsing()

            'PubStrUsingPrinterをデフォルトプリンタに設定する
            Ret = P_PrinterSetUsing(PubStrUsingPrinter)

            If Ret = False Then
                inMsg = "プリンタ設定失敗" & vbCrLf & _
                        "設定したプリンタの電源が切断されているか無くなっている等が原因と考えられます。" & vbCrLf & _
                        "通常使うプリンタで処理を継続します。" & vbCrLf & vbCrLf & _
                        "初期プリンタを設定するには" & vbCrLf & _
                        "[各種設定(M)]-[初期値等設定(0)]で" & vbCrLf & _
                        "各用紙単位に初期プリンタを設定して下さい。"
                MsgBoxStyle = 1
                Call S_MsgBox(inMsg, "S", MsgBoxStyle)
                ' Clearing the name records that no printer switch is in effect.
                PubStrUsingPrinter = ""
            End If
        End If

        '画像のイメージや位置調整情報の取得
        ObjstrBuff = P_GetPrintMarginInfo(REPORT_ID.Rpt_EstAO)

        ' Fields are positional: index 0 is the top margin and index 1 the left margin. Each is
        ' multiplied by 0.03937 to give inches, so 10 mm becomes 0.3937 in.
        ObjstrTbl = ObjstrBuff.Split(ControlChars.Tab)

        '用紙サイズを設定してみる
        PageSettings.PaperKind = Printing.PaperKind.A4
        PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait

        ' Stays disabled until the ReportEnd handler turns it back on.
        RptForm.Viewer1.Toolbar.Enabled = False '印刷プレビュー時のツールバー制御
        '上マージンを設定する（ObjstrTbl(0)はmm単位）
        PageSettings.Margins.Top = 0.03937 * ObjstrTbl(0)

        '左マージンを設定する（ObjstrTbl(1)はmm単位）
        PageSettings.Margins.Left = 0.03937 * ObjstrTbl(1)

        '下のマージンを0にする(合計が49pを越えると2ページ目が出力されるため)
        PageSettings.Margins.Bottom = 0
        PageSettings.Margins.Right = 0

    End Sub

    ''' <summary>
    ''' Handles PageHeader.Format but does no work, so the header renders as designed.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

End Class
