''' <summary>
''' 自賠責保険料の選択。CarPrnJB.dat（１行に「車種,保険期間の月数,保険料」）の一覧から選んだ
''' 月数と保険料を諸経費画面（fShokeihi）の自賠責欄に入れる。
''' </summary>
Public Class f_SelJibai
    Inherits System.Windows.Forms.Form

    Friend WithEvents List1 As New ListBox With {.Location = New Point(10, 30), .Size = New Size(460, 300)}
    Friend WithEvents CmdExit As New Button With {.Text = "F12:閉じる", .Location = New Point(370, 340), .Size = New Size(100, 28)}

    ''' <summary>
    ''' Parsed rows kept in file order; a row's index equals its list item index, which List1_Click
    ''' relies on.
    ''' </summary>
    Private ObjStrRows As New List(Of String())

    Public Sub New()
        Me.Text = "自賠責保険料 選択"
        Me.ClientSize = New Size(480, 380)
        Me.KeyPreview = True
        Me.Controls.Add(New Label With {.Text = "選択方法：保険料をクリックして下さい。", .Location = New Point(10, 8), .AutoSize = True})
        Me.Controls.Add(List1)
        Me.Controls.Add(CmdExit)
    End Sub

    '------------------------------------------------------------------------------------
    '   機能：自賠責保険料表の読込
    '   戻値：True = 読めた（OutRows に 車種・月数・保険料）  False = 表ではない
    '------------------------------------------------------------------------------------
    Friend Shared Function P_ReadJibaiTable(ByVal InStrFileName As String, ByRef OutRows As List(Of String())) As Boolean
        Dim StrItem() As String

        ' OutRows is replaced even when reading fails, so a caller never sees rows from an earlier
        ' read.
        OutRows = New List(Of String())
        Try
            For Each StrLine As String In System.IO.File.ReadAllLines(InStrFileName)
                ' Blank lines are skipped. Every other line needs exactly three comma fields with
                ' a non-blank type and a numeric month and premium, or the whole file is rejected:
                ' "軽,24,17540" passes, "軽,24" fails.
                If Trim(StrLine) <> "" Then
                    StrItem = StrLine.Split(","c)
                    If UBound(StrItem) <> 2 OrElse Trim(StrItem(0)) = "" OrElse Not IsNumeric(StrItem(1)) OrElse Not IsNumeric(StrItem(2)) Then Return False
                    OutRows.Add(StrItem)
                End If
            Next
        Catch ex As Exception
            ' Any read error, such as a missing file, also gives False.
            Return False
        End Try
        ' A file holding only blank lines does not count as a table.
        Return OutRows.Count > 0
    End Function

    Private Sub f_SelJibai_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' When reading fails the list stays empty and the form remains open.
        If Not P_ReadJibaiTable(PubStrCurrentPath & PubCn_CarPrnJB, ObjStrRows) Then
            Call S_MsgBox("自賠責保険料ファイル（" & PubCn_CarPrnJB & "）がないか、正しくありません。" & vbCrLf &
                          "[各種設定(M)]-[自賠責データ更新(G)]で設定して下さい。", "S", 1)
            Exit Sub
        End If
        For Each StrItem() As String In ObjStrRows
            List1.Items.Add(StrItem(0) & "  " & StrItem(1) & "ヶ月  " & P_NumFormatVB(StrItem(2), "#,##0") & " 円")
        Next
    End Sub

    Private Sub List1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles List1.Click
        If List1.SelectedIndex < 0 Then Exit Sub
        ' The month count is trimmed and the premium formatted, so "17540" appears as "17,540".
        fShokeihi.txtJibaisekiHokenMonths.Text = Trim(ObjStrRows(List1.SelectedIndex)(1))
        fShokeihi.txtJidoshaJibaisekiHokenKin.Text = P_NumFormatVB(ObjStrRows(List1.SelectedIndex)(2), "#,##0")
        Me.Close()
    End Sub

    Private Sub f_SelJibai_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub f_SelJibai_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

End Class
