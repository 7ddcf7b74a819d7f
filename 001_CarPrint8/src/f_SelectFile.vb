''' <summary>
''' 自賠責データ更新。選んだ自賠責保険料表ファイルを確かめて CarPrnJB.dat として取り込む
''' （自賠責保険料の選択 f_SelJibai がこの表を読む）。
''' </summary>
Public Class f_SelectFile
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtFileName As New TextBox With {.Location = New Point(10, 30), .Width = 380}
    Friend WithEvents CmdRef As New Button With {.Text = "参照...", .Location = New Point(395, 28), .Size = New Size(75, 25)}
    Friend WithEvents CmdUpdate As New Button With {.Text = "更新", .Location = New Point(290, 65), .Size = New Size(85, 28)}
    Friend WithEvents CmdExit As New Button With {.Text = "F12:閉じる", .Location = New Point(385, 65), .Size = New Size(85, 28)}

    Public Sub New()
        Me.Text = "自賠責データ更新"
        Me.ClientSize = New Size(480, 105)
        Me.KeyPreview = True
        Me.Controls.Add(New Label With {.Text = "自賠責保険料表ファイル（１行に 車種,月数,保険料）", .Location = New Point(10, 8), .AutoSize = True})
        Me.Controls.AddRange(New Control() {txtFileName, CmdRef, CmdUpdate, CmdExit})
    End Sub

    Private Sub CmdRef_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdRef.Click
        ' The dialog opens in the data folder, and the chosen path only fills the text box;
        ' nothing is read yet.
        Using ObjDialog As New OpenFileDialog With {.Title = "自賠責保険料表ファイル選択", .Filter = "自賠責保険料表(*.dat;*.csv;*.txt)|*.dat;*.csv;*.txt|すべて(*.*)|*.*", .InitialDirectory = PubStrDataPath}
            If ObjDialog.ShowDialog() = DialogResult.OK Then txtFileName.Text = ObjDialog.FileName
        End Using
    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdUpdate.Click
        ' Nothing is passed for the rows because only the validity result is needed; this is the
        ' same check f_SelJibai applies when loading the table.
        If Not f_SelJibai.P_ReadJibaiTable(txtFileName.Text, Nothing) Then
            Call S_MsgBox("選択したファイルは自賠責保険料表ではありません。" & vbCrLf & txtFileName.Text, "S", 1)
            Exit Sub
        End If
        ' The copy runs only after the check passes, so a file that fails it is not copied; if the
        ' copy fails the form stays open.
        If P_FileCopy(txtFileName.Text, PubStrCurrentPath & PubCn_CarPrnJB) Then
            Call S_MsgBox("自賠責データを更新しました。", "I", 1)
            Me.Close()
        End If
    End Sub

    Private Sub f_SelectFile_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub f_SelectFile_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

End Class
