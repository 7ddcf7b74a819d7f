''' <summary>
''' 初期値等設定。新車・中古車の初期値（キー１：0～2）と帳票ごとの初期プリンタ（キー２～）を
''' CarPrn17.ini に保存する（MidaVoTranslator.P_TransGetDefaultFile が読む）。
''' </summary>
Public Class f_SetDefault
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captions for printer keys 2 onward, indexed by key - 2, so every key up to
    ''' PubCn_IntCP17MaxIdx needs an entry here.
    ''' </summary>
    Private Shared ReadOnly ObjStrPrinterCaption() As String = {"見積書・注文書", "請求書", "売上表", "現金出納帳"}

    Friend WithEvents CmbShinChu As New ComboBox
    ''' <summary>
    ''' Indexed by INI key; slots 0 and 1 stay Nothing because only keys 2 and up hold printers.
    ''' ReadOnly fixes the array, while the constructor fills its elements.
    ''' </summary>
    Friend ReadOnly CmbPrinter(PubCn_IntCP17MaxIdx) As ComboBox
    Friend WithEvents CmdCancel As New Button With {.Text = "F9:中止", .Size = New Size(90, 28)}
    Friend WithEvents CmdExit As New Button With {.Text = "F12:設定", .Size = New Size(90, 28)}

    Public Sub New()
        ' A running y position: each printer row adds 30, and the buttons and form height follow
        ' the last row. Four rows leave IntY at 165 and make the form 215 high.
        Dim IntY As Integer = 45

        Me.Text = "初期値等設定"
        Me.KeyPreview = True
        Me.Controls.Add(New Label With {.Text = "新車・中古車", .Location = New Point(10, 13), .AutoSize = True})
        CmbShinChu.Location = New Point(160, 10)
        Me.Controls.Add(CmbShinChu)
        For IntKey As Integer = 2 To PubCn_IntCP17MaxIdx
            Me.Controls.Add(New Label With {.Text = "初期プリンタ（" & ObjStrPrinterCaption(IntKey - 2) & "）", .Location = New Point(10, IntY + 3), .AutoSize = True})
            CmbPrinter(IntKey) = New ComboBox With {.Location = New Point(160, IntY), .Width = 260}
            Me.Controls.Add(CmbPrinter(IntKey))
            IntY = IntY + 30
        Next
        CmdCancel.Location = New Point(230, IntY + 10)
        CmdExit.Location = New Point(330, IntY + 10)
        Me.Controls.AddRange(New Control() {CmdCancel, CmdExit})
        Me.ClientSize = New Size(430, IntY + 50)
    End Sub

    Private Sub f_SetDefault_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call S_SetComboBox_ShinChu(CmbShinChu)
        ' Stored key 1 must be a number within the combo's item range, since CInt and
        ' SelectedIndex throw otherwise.
        CmbShinChu.SelectedIndex = CInt(P_TransGetDefaultFile(1))
        For IntKey As Integer = 2 To PubCn_IntCP17MaxIdx
            Call S_SetCmboBoxPrinterList(CmbPrinter(IntKey))
            ' 設定済のプリンタが今はない時は空欄（通常使うプリンタ）にする
            CmbPrinter(IntKey).SelectedIndex = Math.Max(CmbPrinter(IntKey).Items.IndexOf(P_TransGetDefaultFile(IntKey)), 0)
        Next
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        ' Key 1 stores the selected index rather than the text, and every value goes through
        ' P_StringEncode before it is written.
        Dim BlnWrite As Boolean = P_IniWrite(PubStrCurrentPath & PubCn_CarPrn17, PubCnKeyCarPrn17, "1", P_StringEncode(CStr(CmbShinChu.SelectedIndex)))

        For IntKey As Integer = 2 To PubCn_IntCP17MaxIdx
            ' And rather than AndAlso keeps writing the remaining keys after a failure, while
            ' BlnWrite still ends False if any write failed.
            BlnWrite = BlnWrite And P_IniWrite(PubStrCurrentPath & PubCn_CarPrn17, PubCnKeyCarPrn17, CStr(IntKey), P_StringEncode(CmbPrinter(IntKey).Text))
        Next
        ' On failure the form stays open for another try, and keys already written stay written.
        If Not BlnWrite Then
            Call S_MsgBox("設定値の書き込みに失敗しました。" & vbCrLf & PubStrCurrentPath & PubCn_CarPrn17, "S", 1)
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub

    Private Sub f_SetDefault_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9 : CmdCancel.PerformClick()
            Case Keys.F12 : CmdExit.PerformClick()
        End Select
    End Sub

    Private Sub f_SetDefault_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

End Class
