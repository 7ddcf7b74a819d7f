''' <summary>
''' 割賦手数料設定。CarPrn01.dat の手数料率（%）とボーナス回数を編集する。
''' 読込は MidaVoTranslator.P_KappuFileRead、書込は同じ形式（１行目 ID、以降「NN:率,回数」）。
''' </summary>
Public Class f_SetKappu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written as the first line of CarPrn01.dat to identify the file format.
    ''' </summary>
    Private Const CnStrFileID As String = "CarPrn01_200505"

    ''' <summary>
    ''' The user cannot add or delete rows, so the file keeps the row count read at load.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(10, 10), .Size = New Size(300, 330), .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents CmdCancel As New Button With {.Text = "F9:中止", .Location = New Point(120, 350), .Size = New Size(90, 28)}
    Friend WithEvents CmdExit As New Button With {.Text = "F12:設定", .Location = New Point(220, 350), .Size = New Size(90, 28)}

    Public Sub New()
        Me.Text = "割賦手数料設定"
        Me.ClientSize = New Size(320, 390)
        Me.KeyPreview = True
        DataGridView1.Columns.Add("No", "No")
        DataGridView1.Columns.Add("Ritsu", "手数料率(%)")
        DataGridView1.Columns.Add("Bonus", "ボーナス回数")
        DataGridView1.Columns(0).ReadOnly = True
        Me.Controls.AddRange(New Control() {DataGridView1, CmdCancel, CmdExit})
    End Sub

    Private Sub f_SetKappu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim StrRound As String = ""
        Dim StrRitsu As String = ""
        Dim StrBonus As String = ""

        ' A read error is reported but loading continues with empty strings, which produce one row
        ' with blank values.
        Try
            Call P_KappuFileRead(StrRound, StrRitsu, StrBonus)
        Catch ex As Exception
            Call S_MsgBox(ex.Message & vbCrLf & PubCn_CarPrn01, "S", 1)
        End Try
        ' Bonus counts are matched to rates by position; missing ones stay blank and extra ones
        ' are ignored.
        Dim StrBonusItem() As String = StrBonus.Split(","c)
        For Each StrItem As String In StrRitsu.Split(","c)
            ' The No column shows the 1-based row number as two digits, so the third row shows
            ' "03".
            Dim IntRow As Integer = DataGridView1.Rows.Add(P_NumFormatVB(DataGridView1.RowCount + 1, "00"), StrItem, "")
            If IntRow <= UBound(StrBonusItem) Then DataGridView1.Item(2, IntRow).Value = StrBonusItem(IntRow)
        Next
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        DataGridView1.EndEdit()
        For Each ObjRow As DataGridViewRow In DataGridView1.Rows
            ' Every row must pass before anything is written: a rate from 0 up to but not
            ' including 100, and a bonus count from 0 to 99. Blank cells fail IsNumeric.
            If Not IsNumeric(ObjRow.Cells(1).Value) OrElse CDbl(ObjRow.Cells(1).Value) < 0 OrElse CDbl(ObjRow.Cells(1).Value) >= 100 _
               OrElse Not IsNumeric(ObjRow.Cells(2).Value) OrElse CDbl(ObjRow.Cells(2).Value) < 0 OrElse CDbl(ObjRow.Cells(2).Value) > 99 Then
                Call S_MsgBox("No." & ObjRow.Cells(0).Value & " の手数料率(0～99.9999)かボーナス回数(0～99)に誤りがあります。", "S", 1)
                Exit Sub
            End If
        Next

        ' Output mode overwrites the file. Each line is "No:rate,bonus", so row 3 with 1.5 and 2
        ' is written as "03:01.5000,02".
        FileOpen(1, PubStrCurrentPath & PubCn_CarPrn01, OpenMode.Output)
        PrintLine(1, CnStrFileID)
        For Each ObjRow As DataGridViewRow In DataGridView1.Rows
            PrintLine(1, ObjRow.Cells(0).Value & ":" & P_NumFormatVB(ObjRow.Cells(1).Value, "00.0000") & "," & P_NumFormatVB(ObjRow.Cells(2).Value, "00"))
        Next
        FileClose(1)
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub

    Private Sub f_SetKappu_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9 : CmdCancel.PerformClick()
            Case Keys.F12 : CmdExit.PerformClick()
        End Select
    End Sub

    Private Sub f_SetKappu_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

End Class
