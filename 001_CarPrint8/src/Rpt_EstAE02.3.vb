' Sets up an A4 portrait report. At start it switches to the printer saved for this form, or warns
' and keeps the normal printer if that fails. It then sets top and left margins from saved
' millimetre values. The viewer toolbar is off while the report runs and back on when it ends.
Imports DataDynamics.ActiveReports.Document

Partial Public Class Rpt_EstAE02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Pairs with ReportStart, which turns the toolbar off.
    ''' </summary>
    Private Sub Rpt_E00010_2_ReportEnd(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportEnd
        'プレビュー画面のツールバー表示
        RptForm.Viewer1.Toolbar.Enabled = True
    End Sub

    Private Sub Rpt_E00010_2_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart

        'デフォルトプリンタ変更
        PubStrUsingPrinter = P_TransGetDefaultFile(2)           '処理プリンタ名前

        If PubStrUsingPrinter <> "" Then
            ' Saves the current device name in PubStrDefaultPrinter before switching.
            PubStrDefaultPrinter = P_PrinterGetUsing()          'プリンタのデバイス名を取得
            If Not P_PrinterSetUsing(PubStrUsingPrinter) Then   'プリンタの設定を行う
                Call S_MsgBox("プリンタ設定失敗" _
                     & vbCrLf _
                     & "設定したプリンタの電源が切断されているか無くなっている等が原因と考えられます。" _
                     & vbCrLf _
                     & "通常使うプリンタで処理を継続します。" _
                     & vbCrLf _
                     & vbCrLf _
                     & "初期プリンタを設定するには" _
                     & vbCrLf _
                     & "[各種設定(M)]-[初期値等設定(0)]で" _
                     & vbCrLf _
                     & "各用紙単位に初期プリンタを設定して下さい。", "S", 1)
                ' Cleared so later code sees that no chosen printer is active.
                PubStrUsingPrinter = ""
            End If
        End If
        'プリンタ設定取得
        Dim StrMargin As String = P_GetPrintMarginInfo(2)
        ' Tab-separated margin values: index 0 is top, index 1 is left.
        Me.ObjstrTbl = StrMargin.Split(CChar(vbTab))

        'レイアウト設定
        PageSettings.PaperKind = Printing.PaperKind.A4      '用紙 A4版
        PageSettings.Orientation = PageOrientation.Portrait '向き 縦

        'プレビュー画面のツールバー表示不可
        RptForm.Viewer1.Toolbar.Enabled = False

        'デザイン画面と実際の印字位置のズレ補正(Top -0.04  Left  -0.04程度)
        PageSettings.Margins.Top = CType((0.03937 * ObjstrTbl(0)), Single)
        ' 0.03937 turns millimetres into inches, so 5 gives about 0.197 in. Bottom and right are
        ' fixed at zero.
        PageSettings.Margins.Left = CType((0.03937 * ObjstrTbl(1)), Single)
        PageSettings.Margins.Bottom = CType(0, Single)
        PageSettings.Margins.Right = CType(0, Single)

    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format


    End Sub


End Class
