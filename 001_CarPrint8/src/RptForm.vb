''' <summary>
''' 印刷プレビュー画面。帳票（Rpt_EstAE02・Rpt_EstAO02）を実行した結果を Viewer1 に表示する。
''' </summary>
Public Class RptForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Docked to fill the form; faMain assigns the run report's Document before showing the form.
    ''' </summary>
    Friend WithEvents Viewer1 As New DataDynamics.ActiveReports.Viewer.Viewer With {.Dock = DockStyle.Fill}

    Public Sub New()
        Me.Text = "印刷プレビュー"
        Me.ClientSize = New Size(840, 900)
        Me.Controls.Add(Viewer1)
    End Sub

End Class
