' Partial declaration of a Windows form: WithEvents fields for its buttons, menu items, text boxes
' and labels, plus handlers for three buttons. The exit button closes the form directly. The
' cancel button first asks the user to confirm closing without applying the entered values. Only
' on confirmation does it clear the shared ObjBlnCheck flag and then close. A third handler fills
' the txtShitadoriCarShdaiNo box with text derived from the txtShitadoriCarKatashiki box.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class fTradein
    Inherits System.Windows.Forms.Form

    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents CmbShitadoriCarNoRikuun As System.Windows.Forms.ComboBox
    Public WithEvents CmdSateiryo1 As System.Windows.Forms.Button
    Public WithEvents CmdSateiryo2 As System.Windows.Forms.Button
    Public WithEvents CmdShitadoriDaiko1 As System.Windows.Forms.Button
    Public WithEvents CmdShitadoriDaiko2 As System.Windows.Forms.Button
    Public WithEvents mSetEtc As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcLoan As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcStaff As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcFuzoku As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcShokeihi As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSetEtcJibaiSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents CmdShitadoriHoteiHiyo1 As System.Windows.Forms.Button
    Public WithEvents CmdShitadoriHoteiHiyo2 As System.Windows.Forms.Button
    Public WithEvents txtShitadoriCarAzukariHoteiHiyo As System.Windows.Forms.TextBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents txtShitadoriCarTaxRitsu As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriRecycleKin As System.Windows.Forms.TextBox
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents lblShitadoriCarZanTotal As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents lblOutRecycle As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label

    ''' <summary>
    ''' Closes without touching ObjBlnCheck, so the flag keeps whatever value it had, unlike the
    ''' cancel path below.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancel.Click
        Dim strMsgText As String
        Dim ret As Integer

        ' The prompt asks whether it is acceptable to close without applying the entered values.
        strMsgText = "入力値を反映せずに終了しますが、よろしいですか？"
        ret = MidaVoMsgBox.P_MsgYorN(strMsgText, 1, 1, 1)

        ' Any nonzero return is treated as declining, so the form stays open and ObjBlnCheck is
        ' left unchanged.
        If ret <> 0 Then Exit Sub

        ' Cleared only on the confirmed cancel path, and before Close runs.
        ObjBlnCheck = False

        Me.Close()
    End Sub


    Private Sub CmdGetShadaiHead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdGetShadaiHead.Click
        ' Overwrites any existing text in the field with the translator's result for the current
        ' katashiki text.
        txtShitadoriCarShdaiNo.Text = MidaVoTranslator.P_GetShadaiNoHeadFrmKatashiki(txtShitadoriCarKatashiki.Text)
    End Sub
End Class
