''' <summary>
''' 任意保険の詳細。諸経費画面（fShokeihi）が隠し項目に持つ任意保険（種類・限定条件・車両・対人・
''' 対物・搭乗者の保険金額、車両・搭乗者の保険料）を編集し、保険料の合計を任意保険欄に入れる。
''' 保険金額は万円、保険料は円（諸経費画面は合計が車両＋搭乗者の保険料であることを確かめる）。
''' </summary>
Public Class fNiniHoken
    Inherits System.Windows.Forms.Form

    Friend WithEvents CmbShurui As New ComboBox
    Friend WithEvents CmbGentei As New ComboBox
    Friend WithEvents txtSharyoShurui As New TextBox
    Friend WithEvents txtSharyoKin As New TextBox
    Friend WithEvents txtSharyoMenseki As New TextBox
    Friend WithEvents CmbTaijinKbn As New ComboBox
    Friend WithEvents txtTaijinShurui As New TextBox
    Friend WithEvents CmbTaibutuKbn As New ComboBox
    Friend WithEvents txtTaibutuShurui As New TextBox
    Friend WithEvents txtTojoshaShurui As New TextBox
    Friend WithEvents txtTojoshaKin As New TextBox
    Friend WithEvents lblTotal As New Label With {.BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleRight}
    Friend WithEvents CmdOk As New Button With {.Text = "F12:設定"}
    Friend WithEvents CmdCancel As New Button With {.Text = "F9:中止"}

    ''' <summary>
    ''' The layout is built in code, and the column headings at y 45 line up over the amount,
    ''' premium and deductible columns at x 200, 310 and 420.
    ''' </summary>
    Public Sub New()
        Me.Text = "任意保険詳細設定"
        Me.ClientSize = New Size(560, 270)
        Me.KeyPreview = True
        S_Place("保険種類", CmbShurui, 10, 10, 160)
        S_Place("限定条件等", CmbGentei, 290, 10, 160)
        S_Place("", New Label With {.Text = "区分"}, 100, 45, 90)
        S_Place("", New Label With {.Text = "保険金額(万円)"}, 200, 45, 100)
        S_Place("", New Label With {.Text = "保険料(円)"}, 310, 45, 100)
        S_Place("", New Label With {.Text = "免責(万円)"}, 420, 45, 100)
        S_Place("車両", txtSharyoShurui, 10, 70, 100, 200)
        S_Place("", txtSharyoKin, 310, 70, 100)
        S_Place("", txtSharyoMenseki, 420, 70, 100)
        S_Place("対人", CmbTaijinKbn, 10, 100, 90, 100)
        S_Place("", txtTaijinShurui, 200, 100, 100)
        S_Place("対物", CmbTaibutuKbn, 10, 130, 90, 100)
        S_Place("", txtTaibutuShurui, 200, 130, 100)
        S_Place("搭乗者", txtTojoshaShurui, 10, 160, 100, 200)
        S_Place("", txtTojoshaKin, 310, 160, 100)
        S_Place("保険料合計", lblTotal, 210, 195, 100, 310)
        S_Place("", CmdCancel, 340, 230, 100)
        S_Place("", CmdOk, 450, 230, 100)
    End Sub

    ' InControlX を省くと見出しの右 90 に置く
    Private Sub S_Place(ByVal InCaption As String, ByVal InControl As Control, ByVal InX As Integer, ByVal InY As Integer, ByVal InWidth As Integer, Optional ByVal InControlX As Integer = -1)
        ' The caption label sits 3 px lower so it lines up with the control's text. For example,
        ' ("対人", combo, 10, 100, 90, 100) puts the label at x 10 and the combo at x 100.
        If InCaption <> "" Then Me.Controls.Add(New Label With {.Text = InCaption, .Location = New Point(InX, InY + 3), .AutoSize = True})
        InControl.Location = New Point(If(InControlX >= 0, InControlX, If(InCaption = "", InX, InX + 90)), InY)
        InControl.Width = InWidth
        Me.Controls.Add(InControl)
    End Sub

    Private Sub fNiniHoken_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The lists must be filled before the SelectedIndex lines below look up the stored texts.
        Call S_SetComboNiniShurui(CmbShurui)
        Call S_SetComboNiniGenteiShurui(CmbGentei)
        Call S_SetComboBox_NiniKingakuShrui(CmbTaijinKbn)
        Call S_SetComboBox_NiniKingakuShrui(CmbTaibutuKbn)

        ' IndexOf returns -1 when the stored text is not among the items, and Math.Max turns that
        ' into 0, so a blank or unknown value selects the first item.
        CmbShurui.SelectedIndex = Math.Max(CmbShurui.Items.IndexOf(fShokeihi.txt任意保険種類.Text), 0)
        CmbGentei.SelectedIndex = Math.Max(CmbGentei.Items.IndexOf(fShokeihi.txt任意保険年齢.Text), 0)
        CmbTaijinKbn.SelectedIndex = Math.Max(CmbTaijinKbn.Items.IndexOf(fShokeihi.txt任意対人区分.Text), 0)
        CmbTaibutuKbn.SelectedIndex = Math.Max(CmbTaibutuKbn.Items.IndexOf(fShokeihi.txt任意対物区分.Text), 0)
        txtSharyoShurui.Text = fShokeihi.txt任意車両種類.Text
        ' Stored amounts are plain numbers; they are shown with thousands separators, and a blank
        ' stays blank.
        txtSharyoKin.Text = P_NumFormatVB(fShokeihi.txt任意車両保険金.Text, "#,##0")
        txtSharyoMenseki.Text = fShokeihi.txt任意車両免責.Text
        txtTaijinShurui.Text = fShokeihi.txt任意対人種類.Text
        txtTaibutuShurui.Text = fShokeihi.txt任意対物種類.Text
        txtTojoshaShurui.Text = fShokeihi.txt任意搭乗者種類.Text
        txtTojoshaKin.Text = P_NumFormatVB(fShokeihi.txt任意搭乗者保険金.Text, "#,##0")
        Call S_Total()
    End Sub

    ''' <summary>
    ''' Only the vehicle and passenger premiums are summed, and text that IsNumeric rejects counts
    ''' as 0; premiums of 12,000 and 3,500 give "15,500".
    ''' </summary>
    Private Sub S_Total()
        Dim DecTotal As Decimal = 0

        For Each ObjText As TextBox In New TextBox() {txtSharyoKin, txtTojoshaKin}
            If IsNumeric(ObjText.Text) Then DecTotal = DecTotal + CDec(ObjText.Text)
        Next
        lblTotal.Text = P_NumFormatVB(DecTotal, "#,##0")
    End Sub

    ''' <summary>
    ''' A valid amount is reformatted when focus leaves the box and the total is refreshed; other
    ''' text is left for CmdOk_Click to check.
    ''' </summary>
    Private Sub Kin_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtSharyoKin.Leave, txtTojoshaKin.Leave
        Dim ObjText As TextBox = DirectCast(sender, TextBox)

        If IsNumeric(ObjText.Text) Then ObjText.Text = P_NumFormatVB(ObjText.Text, "#,##0")
        Call S_Total()
    End Sub

    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOk.Click
        ' 保険金額・免責は空欄を０とし、保険料は金額として確かめる
        For Each ObjText As TextBox In New TextBox() {txtSharyoShurui, txtSharyoMenseki, txtTaijinShurui, txtTaibutuShurui, txtTojoshaShurui}
            ' The two premium boxes are not in this list, so a blank premium reaches
            ' P_CurrencyCheck unchanged.
            If Trim(ObjText.Text) = "" Then ObjText.Text = "0"
        Next
        For Each ObjText As TextBox In New TextBox() {txtSharyoShurui, txtSharyoMenseki, txtTaijinShurui, txtTaibutuShurui, txtTojoshaShurui, txtSharyoKin, txtTojoshaKin}
            ' The loop stops at the first box P_CurrencyCheck rejects and focuses it; nothing has
            ' been written to fShokeihi yet, so the parent screen is unchanged.
            If P_CurrencyCheck(ObjText.Text, 0, 1, 1) = False Then
                ObjText.Focus()
                Exit Sub
            End If
        Next
        ' The total is recomputed after validation so the value written to txtNiniHokenKin matches
        ' the premiums being saved.
        Call S_Total()

        fShokeihi.txt任意保険種類.Text = CmbShurui.Text
        fShokeihi.txt任意保険年齢.Text = CmbGentei.Text
        ' CDec removes the display formatting, so fShokeihi receives 12000 rather than "12,000".
        fShokeihi.txt任意車両種類.Text = CDec(txtSharyoShurui.Text)
        fShokeihi.txt任意車両保険金.Text = CDec(txtSharyoKin.Text)
        fShokeihi.txt任意車両免責.Text = CDec(txtSharyoMenseki.Text)
        fShokeihi.txt任意対人区分.Text = CmbTaijinKbn.Text
        fShokeihi.txt任意対人種類.Text = CDec(txtTaijinShurui.Text)
        fShokeihi.txt任意対物区分.Text = CmbTaibutuKbn.Text
        fShokeihi.txt任意対物種類.Text = CDec(txtTaibutuShurui.Text)
        fShokeihi.txt任意搭乗者種類.Text = CDec(txtTojoshaShurui.Text)
        fShokeihi.txt任意搭乗者保険金.Text = CDec(txtTojoshaKin.Text)
        ' The total keeps its #,##0 formatting, unlike the individual fields above.
        fShokeihi.txtNiniHokenKin.Text = lblTotal.Text
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview lets F9 and F12 reach the form even when a child control has focus.
    ''' </summary>
    Private Sub fNiniHoken_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9 : CmdCancel.PerformClick()
            Case Keys.F12 : CmdOk.PerformClick()
        End Select
    End Sub

    Private Sub fNiniHoken_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' After disposal the default instance is created anew on its next use, so Load reads
        ' fShokeihi again each time the form opens.
        Me.Dispose()
    End Sub

End Class
