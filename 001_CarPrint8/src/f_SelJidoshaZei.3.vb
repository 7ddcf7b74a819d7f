' Shows one type's amounts from one of two in-memory tables of tab-separated records, old or new.
' The user can pick one amount, which is passed back through MjVariable.PubStrArg0 and PubStrArg1
' before the form closes, or can edit the amounts when ObjBlnMenteMode is True. CmbSelect picks
' the table: index 0 is the old table and any other index is the new one. CmbSelCarType picks the
' type. Changing either combo first runs P_DataCheck and S_SetGridToWork to save grid edits into
' the array, then reloads the grid through S_SetComboCarType and S_FormSetFromValue. P_Update
' writes both arrays to two .dat files.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class f_SelJidoshaZei
    Inherits System.Windows.Forms.Form

    'フォーム最小サイズ（モードレスフォーム）

    '入力中の項目名を保持
    ''' <summary>
    ''' True while the grid shows rows from the new table.
    ''' </summary>
    Dim ObjBlnNowViewNew As Boolean
    ''' <summary>
    ''' The CmbSelect handler compares this with "0" and with the current CmbSelect text, so that
    ''' picking the entry already shown does nothing.
    ''' </summary>
    Dim ObjOldHeadCarName As String
    ''' <summary>
    ''' Holds the cell editor that the grid reuses, so that TextEditCtrl_KeyPress can be attached to
    ''' it.
    ''' </summary>
    Private TextEditCtrl As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Holds the type text taken from CmbSelCarType when the grid was last loaded.
    ''' S_SetComboCarType uses it to reselect the same type after a table switch, and
    ''' S_SetRowsToRecords uses it to find the records that match the grid rows, so it must not
    ''' change between loading the grid and saving it back.
    ''' </summary>
    Dim ObjStrSelectedCarType As String

    ''' <summary>
    ''' Holds the old table as one tab-separated record per element. Display and save-back start at
    ''' element 1, and P_Update writes every element from 0.
    ''' </summary>
    Dim ObjStrOldJidoshaZeiWork() As String

    ''' <summary>
    ''' Holds the new table in the same layout as the old one. It is the only array that
    ''' S_SetGridToWork writes grid edits back into.
    ''' </summary>
    Dim ObjStrNewJidoshaZeiWork() As String

    Private Sub f_SelJidoshaZei_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Any error in the resizing below is skipped, so a layout failure never stops the form
        ' from resizing.
        On Error Resume Next

        '画面の矩形の変更
        If Me.Width < ObjIntMinWidth Then Me.Width = ObjIntMinWidth
        If Me.Height < ObjIntMinHeight Then Me.Height = ObjIntMinHeight
        ' The grid is sized from the form size, keeping 150 pixels below it for the labels and
        ' buttons that are placed at fixed offsets from the bottom.
        DataGridViewEx1.Width = Me.Width - 20
        DataGridViewEx1.Height = Me.Height - 150

        lblInfo.Top = Me.Height - 55
        lblInfo2.Top = Me.Height - 70

        CmdExit.Top = Me.Height - 68

        CmdF5KeySelect.Top = Me.Height - 68

        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' When ObjBlnMenteMode is True, the grid is validated and saved into the array before the
    ''' table changes; a failed check exits before the reload. The reload itself happens indirectly:
    ''' S_SetComboCarType sets CmbSelCarType.SelectedIndex, which raises
    ''' CmbSelCarType_SelectedIndexChanged.
    ''' </summary>
    Private Sub CmbSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSelect.SelectedIndexChanged
        '”新規”から”新規”の選択は何もせずに復帰
        If ObjOldHeadCarName = "0" And CmbSelect.SelectedIndex = 0 Then Exit Sub

        If CmbSelect.SelectedIndex <> 0 Then
            ' Appending a space before Trim turns a Nothing text into an empty string instead of
            ' an error.
            If ObjOldHeadCarName = Trim(CmbSelect.Text & Space(1)) Then Exit Sub
        End If

        '２．修正ボタンモード時の移動の場合のみ入力チェックを行う
        If ObjBlnMenteMode = True Then
            '入力チェック
            If P_DataCheck() = False Then Exit Sub
            'ＧＲＩＤのカレントセル移動
            Call S_GridMoveCurrentCell(Me.DataGridViewEx1)

            'Worksheet移動（選択時は前の車種から読込先にデータ退避）
            Call S_SetGridToWork()
        End If

        '名称が選択されていない時コンボ車種を無しにする
        If CmbSelect.SelectedIndex = 0 Then
            S_SetComboCarType(False)
        Else
            Call S_SetComboCarType(True)
        End If

    End Sub

    ''' <summary>
    ''' Saving the grid must come before S_FormSetFromValue, because that method overwrites
    ''' ObjStrSelectedCarType with the new type. After that, S_SetRowsToRecords would match the
    ''' wrong records.
    ''' </summary>
    Private Sub CmbSelCarType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSelCarType.SelectedIndexChanged
        '２．修正ボタンモード時の移動の場合のみ入力チェックを行う
        If ObjBlnMenteMode = True Then
            '入力チェック
            If P_DataCheck() = False Then Exit Sub
            'ＧＲＩＤのカレントセル移動
            Call S_GridMoveCurrentCell(Me.DataGridViewEx1)

            'Worksheet移動（選択時は前の車種から読込先にデータ退避）
            Call S_SetGridToWork()
        End If


        '選択されていなかった時のモードも考慮（旧　所有者未入力時？）

        If CmbSelect.SelectedIndex = 0 Then
            ' A CmbSelect index of 0 loads the old table. Any other index loads the new table.
            S_FormSetFromValue(False)
        Else
            S_FormSetFromValue(True)
        End If


    End Sub

    Private Sub DataGridViewEx1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellClick
        ' A row index of -1 means a header click, which is ignored.
        If e.RowIndex < 0 Then Exit Sub        'ヘッダーは操作禁止

        ' Blank cells are ignored, so clicking the empty comment column or an empty text cell
        ' gives no error message.
        If Trim(DataGridViewEx1.Item(e.ColumnIndex, e.RowIndex).Value & Space(1)) = "" Then
            Exit Sub
        End If

        Call S_Selected(e.ColumnIndex, e.RowIndex)


    End Sub

    Private Sub DataGridViewEx1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellContentClick

    End Sub

    Private Sub DataGridViewEx1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellContentDoubleClick

    End Sub

    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter
        ' Turning the IME off keeps typed input in the amount cells single-byte.
        DataGridViewEx1.ImeMode = System.Windows.Forms.ImeMode.Disable
    End Sub

    ''' <summary>
    ''' In maintenance mode, column 0 keeps its editor without the key filter. Every other column
    ''' gets TextEditCtrl_KeyPress attached.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewEx1.EditingControlShowing
        '設定モード以外

        If ObjBlnMenteMode = True And DataGridViewEx1.CurrentCell.ColumnIndex = 0 Then
            Exit Sub
        Else
            '設定内容が押されたコントロールを取得する
            Me.TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)

            'イベントハンドラを追加
            RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
            ' The grid reuses one editing control, so the handler is removed before it is added;
            ' otherwise every edit would add another copy and each key would be filtered once per
            ' copy.
            AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        End If

    End Sub

    ''' <summary>
    ''' Only in maintenance mode are keys limited to digits and Backspace, so minus signs, commas
    ''' and decimal points cannot be typed. In copy mode every key passes.
    ''' </summary>
    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        '設定モードの時のみ

        If ObjBlnMenteMode = True Then
        Else                        'ＣＯＰＹモード
            Exit Sub
        End If

        'マイナスを除く半角数字のみを入力可能にする
        Select Case e.KeyChar
            Case ControlChars.Back, _
            "0"c To "9"c
            Case Else
                e.Handled = True

        End Select
    End Sub

    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded
        If ObjBlnMenteMode = True Then
            ' A current cell that is blank or not numeric is set to "0".
            If IsNumeric(Trim(DataGridViewEx1.CurrentCell.Value & "")) = False Then
                DataGridViewEx1.CurrentCell.Value = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' In maintenance mode, a non-numeric entry in amount columns 6 to 18 sets the row error text,
    ''' shows a message and cancels validation, so the user stays in the cell until a number is
    ''' entered.
    ''' </summary>
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) _
        Handles DataGridViewEx1.CellValidating
        Dim dgvw1 As DataGridView = CType(sender, DataGridView)
        If ObjBlnMenteMode = True Then
            '設定モードの時

            If e.ColumnIndex >= 6 AndAlso e.ColumnIndex <= 18 AndAlso Not IsNumeric(e.FormattedValue.ToString()) Then
                DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                ' MsgBoxで表示
                MidaVoMsgBox.S_MsgBox("数値を設定して下さい。", "S", 1)
                'セルの編集をキャンセルする
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated

        ' Once an amount passes validation, it is redisplayed with thousands separators. For
        ' example, 12300 becomes "12,300", and any value that is not numeric becomes "0".
        If ObjBlnMenteMode = True AndAlso e.ColumnIndex >= 6 AndAlso e.ColumnIndex <= 18 Then

            If IsNumeric(DataGridViewEx1.Item(e.ColumnIndex, e.RowIndex).Value) = True Then

                DataGridViewEx1.Item(e.ColumnIndex, e.RowIndex).Value = _
                  MidaVoStringProc.P_NumFormatVB(DataGridViewEx1.Item(e.ColumnIndex, e.RowIndex).Value, "#,##0")

            Else
                DataGridViewEx1.Item(e.ColumnIndex, e.RowIndex).Value = "0"
            End If

        End If

    End Sub

    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click

        Me.Close()

    End Sub

    Private Sub CmdF5KeySelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdF5KeySelect.Click
        ' The F5 button picks the current cell, just as a click does, but it has no blank-cell
        ' check and goes straight to S_Selected.
        Call S_Selected(DataGridViewEx1.CurrentCell.ColumnIndex, DataGridViewEx1.CurrentCell.RowIndex)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid as 20 text columns. Columns 0, 1, 2 and 19 are hidden. Columns 3, 4 and 5
    ''' hold left-aligned text. Columns 6 to 18 hold 60-pixel right-aligned amounts.
    ''' </summary>
    Private Sub S_GridInit1()
        Dim ComCol As DataGridViewTextBoxColumn

        'ＧＲＩＤのカラム数を確定
        DataGridViewEx1.Columns.Clear()
        Dim IntI As Integer
        For IntI = 0 To 19
            ComCol = New DataGridViewTextBoxColumn
            DataGridViewEx1.Columns.Insert(IntI, ComCol)
            '文字列の書式設定
            Select Case IntI
                Case 0, 1, 2, 19
                    '非表示列
                    DataGridViewEx1.Columns(IntI).Width = DataGridViewEx1.Columns(IntI).MinimumWidth
                    DataGridViewEx1.Columns(IntI).Visible = False
                Case 3, 4, 5
                    Select Case IntI
                        Case 3
                            DataGridViewEx1.Columns(IntI).Width = 160
                        Case 4
                            DataGridViewEx1.Columns(IntI).Width = 80
                        Case 5
                            DataGridViewEx1.Columns(IntI).Width = 110
                    End Select
                    DataGridViewEx1.Columns(IntI).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case Else
                    DataGridViewEx1.Columns(IntI).Width = 60
                    DataGridViewEx1.Columns(IntI).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select

            Select Case IntI
                Case 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18
                    Select Case IntI
                        Case 6
                            ' Column 6 is the yearly amount. Columns 7 to 18 follow registration
                            ' months April to March, and the month count drops by one each time,
                            ' for example column 9 is June with 9 months and column 18 is March
                            ' with 0.
                            DataGridViewEx1.Columns(IntI).HeaderText = "年額" & ControlChars.CrLf & "12ケ月"
                        Case 7
                            DataGridViewEx1.Columns(IntI).HeaderText = "4月登録" & ControlChars.CrLf & "11ケ月"
                        Case 8
                            DataGridViewEx1.Columns(IntI).HeaderText = "5月登録" & ControlChars.CrLf & "10ケ月"
                        Case 9
                            DataGridViewEx1.Columns(IntI).HeaderText = "6月登録" & ControlChars.CrLf & "9ケ月"
                        Case 10
                            DataGridViewEx1.Columns(IntI).HeaderText = "7月登録" & ControlChars.CrLf & "8ケ月"
                        Case 11
                            DataGridViewEx1.Columns(IntI).HeaderText = "8月登録" & ControlChars.CrLf & "7ケ月"
                        Case 12
                            DataGridViewEx1.Columns(IntI).HeaderText = "9月登録" & ControlChars.CrLf & "6ケ月"
                        Case 13
                            DataGridViewEx1.Columns(IntI).HeaderText = "10月登録" & ControlChars.CrLf & "5ケ月"
                        Case 14
                            DataGridViewEx1.Columns(IntI).HeaderText = "11月登録" & ControlChars.CrLf & "4ケ月"
                        Case 15
                            DataGridViewEx1.Columns(IntI).HeaderText = "12月登録" & ControlChars.CrLf & "3ケ月"
                        Case 16
                            DataGridViewEx1.Columns(IntI).HeaderText = "1月登録" & ControlChars.CrLf & "2ケ月"
                        Case 17
                            DataGridViewEx1.Columns(IntI).HeaderText = "2月登録" & ControlChars.CrLf & "1ケ月"
                        Case 18
                            DataGridViewEx1.Columns(IntI).HeaderText = "3月登録" & ControlChars.CrLf & "0ケ月"
                    End Select
                Case 3                                        '車種
                    DataGridViewEx1.Columns(IntI).HeaderText = "車　種"
                Case 5                                        '種類
                    DataGridViewEx1.Columns(IntI).HeaderText = "種　類"
                Case 4                                        '税種類
                    DataGridViewEx1.Columns(IntI).HeaderText = "税種類"

                Case Else
                    DataGridViewEx1.Columns(IntI).HeaderText = ""
            End Select

        Next


        DataGridViewEx1.AutoGenerateColumns = False
        ' Editing starts only on a keystroke or F2, so a single click selects a cell without
        ' opening its editor.
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        ' The user cannot add rows, so the row count always equals the number of matching records
        ' loaded by S_FormSetFromValue.
        DataGridViewEx1.AllowUserToAddRows = False
        DataGridViewEx1.MultiSelect = False

        DataGridViewEx1.RowCount = 0

        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewEx1.ColumnHeadersHeight = 50
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewEx1.RowHeadersVisible = False
        DataGridViewEx1.ScrollBars = ScrollBars.Both

    End Sub

    ''' <summary>
    ''' Fills CmbSelCarType from ObjStrTypeNameNew when InBlnNew is True, and from ObjStrTypeNameOld
    ''' otherwise. At most 20 items are shown in the drop-down at once.
    ''' </summary>
    Private Sub S_SetComboCarType(ByVal InBlnNew As Boolean)

        CmbSelCarType.Items.Clear()
        CmbSelCarType.DropDownStyle = ComboBoxStyle.DropDownList

        Dim IntI As Integer
        If InBlnNew = True Then
            For IntI = 0 To UBound(ObjStrTypeNameNew)
                CmbSelCarType.Items.Add(ObjStrTypeNameNew(IntI))
            Next
            If UBound(ObjStrTypeNameNew) < 20 Then
                CmbSelCarType.MaxDropDownItems = UBound(ObjStrTypeNameNew)
            Else
                CmbSelCarType.MaxDropDownItems = 20
            End If

        Else
            For IntI = 0 To UBound(ObjStrTypeNameOld)
                CmbSelCarType.Items.Add(ObjStrTypeNameOld(IntI))
            Next
            If UBound(ObjStrTypeNameOld) < 20 Then
                CmbSelCarType.MaxDropDownItems = UBound(ObjStrTypeNameOld)
            Else
                CmbSelCarType.MaxDropDownItems = 20
            End If
        End If


        ' Tries to reselect the type that was shown before, so switching tables keeps the same
        ' type if it exists in both lists. If it is not found, the first item is selected.
        ' Assigning SelectedIndex raises CmbSelCarType_SelectedIndexChanged when the index
        ' changes, and that handler reloads the grid.
        IntI = ComMjComboBox.P_SearchComboText(CmbSelCarType, ObjStrSelectedCarType)
        If IntI = -1 Then
            CmbSelCarType.SelectedIndex = 0
        Else
            CmbSelCarType.SelectedIndex = IntI
        End If


    End Sub

    ''' <summary>
    ''' Loads the grid with every record from the chosen table whose field 3 equals the selected
    ''' type, one row per record, in array order. S_SetRowsToRecords relies on that same order when
    ''' it writes the rows back.
    ''' </summary>
    Private Sub S_FormSetFromValue(ByVal InBlnNewOld As Boolean)
        Dim StrNyuryokuWork() As String

        Dim IntJ As Integer
        Dim IntI As Integer
        Dim IntMaxRowCount As Integer

        Dim ExcError As Exception

        ' The selected type is captured here, before the reload. Later saves use it to find the
        ' records that match these rows.
        ObjStrSelectedCarType = Trim(CmbSelCarType.Text & "")

        Cursor.Current = Cursors.WaitCursor

        Dim X As Integer
        Dim RecordChunk(X) As String

        ' The columns are rebuilt on every load, which also clears all rows.
        Call S_GridInit1()

        IntMaxRowCount = 0
        DataGridViewEx1.RowCount = IntMaxRowCount

        If InBlnNewOld = True Then
            ObjBlnNowViewNew = True
            ' The loop starts at element 1, so element 0 of the work array is never shown.
            For IntI = 1 To UBound(ObjStrNewJidoshaZeiWork)
                StrNyuryokuWork = ObjStrNewJidoshaZeiWork(IntI).Split(ControlChars.Tab)
                ' Records with fewer than four fields have no type field, so they are skipped.
                If UBound(StrNyuryokuWork) >= 3 Then
                    If ObjStrSelectedCarType = Trim(StrNyuryokuWork(3) & "") Then
                        IntMaxRowCount = IntMaxRowCount + 1
                        ' The grid grows by one row for each match, so row IntMaxRowCount - 1 is
                        ' the row just added.
                        DataGridViewEx1.RowCount = IntMaxRowCount
                        DataGridViewEx1.Rows(IntMaxRowCount - 1).Height = 25
                        For IntJ = 0 To UBound(StrNyuryokuWork)
                            Select Case IntJ
                                Case 3, 4, 5
                                    DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = StrNyuryokuWork(IntJ) & ""
                                Case 0, 1, 2
                                    ' Hidden fields 0 to 2 keep their trimmed value when numeric;
                                    ' anything else becomes "0".
                                    If IsNumeric(Trim(StrNyuryokuWork(IntJ) & "")) = True Then
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = Trim(StrNyuryokuWork(IntJ) & "")
                                    Else
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = "0"
                                    End If
                                Case 19
                                    'コメントは常に空
                                    DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = ""
                                Case Else
                                    ' Amount fields are shown with thousands separators, for
                                    ' example "12300" is shown as "12,300". A field that is not
                                    ' numeric is shown as "0".
                                    If IsNumeric(Trim(StrNyuryokuWork(IntJ) & "")) = True Then
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = _
                                            MidaVoStringProc.P_NumFormatVB(Trim(StrNyuryokuWork(IntJ) & ""), "#,##0")
                                    Else
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = "0"
                                    End If

                            End Select
                        Next
                    End If
                End If
            Next IntI
        Else
            ObjBlnNowViewNew = False
            For IntI = 1 To UBound(ObjStrOldJidoshaZeiWork)
                StrNyuryokuWork = ObjStrOldJidoshaZeiWork(IntI).Split(ControlChars.Tab)
                If UBound(StrNyuryokuWork) >= 3 Then
                    If ObjStrSelectedCarType = Trim(StrNyuryokuWork(3) & "") Then
                        IntMaxRowCount = IntMaxRowCount + 1
                        DataGridViewEx1.RowCount = IntMaxRowCount
                        DataGridViewEx1.Rows(IntMaxRowCount - 1).Height = 25
                        For IntJ = 0 To UBound(StrNyuryokuWork)
                            Select Case IntJ
                                Case 3, 4, 5
                                    DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = StrNyuryokuWork(IntJ) & ""
                                Case 0, 1, 2
                                    If IsNumeric(Trim(StrNyuryokuWork(IntJ) & "")) = True Then
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = Trim(StrNyuryokuWork(IntJ) & "")
                                    Else
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = "0"
                                    End If
                                Case 19
                                    'コメントは常に空
                                    DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = ""
                                Case Else
                                    If IsNumeric(Trim(StrNyuryokuWork(IntJ) & "")) = True Then
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = _
                                            MidaVoStringProc.P_NumFormatVB(Trim(StrNyuryokuWork(IntJ) & ""), "#,##0")
                                    Else
                                        DataGridViewEx1.Item(IntJ, IntMaxRowCount - 1).Value = "0"
                                    End If

                            End Select
                        Next
                    End If
                End If
            Next IntI

        End If

        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' The header height is set to 40 here, which replaces the 50 set by S_GridInit1.
        DataGridViewEx1.ColumnHeadersHeight = 40
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewEx1.RowHeadersVisible = False
        DataGridViewEx1.ScrollBars = ScrollBars.Both

        Cursor.Current = Cursors.Default

        lblInfo2.Text = ""
        If DataGridViewEx1.RowCount > 0 Then
            Try
                DataGridViewEx1.Focus()
                ' The cursor starts on the yearly amount in the first row. If that cell cannot be
                ' made current, the error is only printed to the debug output.
                DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(6, 0)
            Catch ExcError
                Debug.Print(ExcError.Message.ToString)
            End Try
            lblInfo2.Text = ""
        Else
            ' When no record matches, the empty grid gets a red message instead.
            lblInfo2.Text = "対象データが有りません。"
            lblInfo2.ForeColor = System.Drawing.Color.Red
        End If


    End Sub

    ''' <summary>
    ''' Returns the clicked amount and its month code to the caller through MjVariable, then closes
    ''' the form. A value that is not numeric is refused with (*1). A zero is refused with (*2),
    ''' except in column 18.
    ''' </summary>
    Private Sub S_Selected(ByVal InIntColumn As Integer, ByVal InIntRow As Integer)
        '本処理内容
        Dim StrWork As String

        lblInfo2.Text = ""


        StrWork = Trim(DataGridViewEx1.Item(InIntColumn, InIntRow).Value & "")

        If IsNumeric(StrWork) = False Then
            lblInfo2.Text = "選択できません。 (*1)"
            lblInfo2.ForeColor = System.Drawing.Color.Red
            Beep()
        ElseIf CDbl(StrWork) = 0 And InIntColumn <> 18 Then
            lblInfo2.Text = "選択できません。 (*2)"
            lblInfo2.ForeColor = System.Drawing.Color.Red
            Beep()
        Else
            ' The amount is returned as the displayed text, thousands separators included.
            MjVariable.PubStrArg0 = StrWork
            '月を返す
            Select Case InIntColumn
                Case 6
                    ' The yearly column returns month code "0". Every other amount column returns
                    ' the month number shown in its header.
                    MjVariable.PubStrArg1 = "0"
                Case 7
                    MjVariable.PubStrArg1 = "4"
                Case 8
                    MjVariable.PubStrArg1 = "5"
                Case 9
                    MjVariable.PubStrArg1 = "6"
                Case 10
                    MjVariable.PubStrArg1 = "7"
                Case 11
                    MjVariable.PubStrArg1 = "8"
                Case 12
                    MjVariable.PubStrArg1 = "9"
                Case 13
                    MjVariable.PubStrArg1 = "10"
                Case 14
                    MjVariable.PubStrArg1 = "11"
                Case 15
                    MjVariable.PubStrArg1 = "12"
                Case 16
                    MjVariable.PubStrArg1 = "1"
                Case 17
                    MjVariable.PubStrArg1 = "2"
                Case 18
                    MjVariable.PubStrArg1 = "3"
                Case Else
                    ' A numeric cell outside columns 6 to 18 leaves without closing the form, even
                    ' though PubStrArg0 has already been set.
                    Exit Sub

            End Select

            Me.Close()

        End If


    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Checks every grid row in columns 6 to 18. Each cell is first reset to white, and each cell
    ''' that is not numeric or is outside 0 to 1,000,000 turns red and is counted. One message
    ''' reports both counts, and the function returns True only when both counts are zero.
    ''' </summary>
    Private Function P_DataCheck() As Boolean
        'データ登録前入力チェック関数
        Dim IntI As Integer
        Dim IntJ As Integer
        Dim IntRowMax As Integer
        Dim IntErrNumericSum As Integer
        Dim IntErrOutOfRangeSum As Integer


        P_DataCheck = False

        ' Moving the current cell first commits any edit in progress, so the check sees what the
        ' user typed.
        Call S_GridMoveCurrentCell(Me.DataGridViewEx1)

        IntErrNumericSum = 0
        IntErrOutOfRangeSum = 0

        '３．入力文字エラーチェックを行う。
        IntRowMax = Me.DataGridViewEx1.RowCount - 1
        For IntI = 0 To IntRowMax
            For IntJ = 6 To 18
                Me.DataGridViewEx1.Item(IntJ, IntI).Style.BackColor = Color.White
                If IsNumeric(Trim(Me.DataGridViewEx1.Item(IntJ, IntI).Value & "")) = False Then
                    'エラーカウントＵＰ
                    IntErrNumericSum = IntErrNumericSum + 1


                    Me.DataGridViewEx1.Item(IntJ, IntI).Style.BackColor = Color.Red
                Else
                    '範囲外エラー
                    If Trim(Me.DataGridViewEx1.Item(IntJ, IntI).Value & "") > 1000000 Or _
                       Trim(Me.DataGridViewEx1.Item(IntJ, IntI).Value & "") < 0 Then
                        'エラーカウントＵＰ
                        IntErrOutOfRangeSum = IntErrOutOfRangeSum + 1
                        Me.DataGridViewEx1.Item(IntJ, IntI).Style.BackColor = Color.Red
                    End If
                End If
            Next
        Next
        Dim StrWork As String = ""
        If IntErrNumericSum + IntErrOutOfRangeSum > 0 Then
            '４．入力文字エラーがある時エラーメッセージを表示

            If IntErrNumericSum > 0 Then
                ' For example, two non-numeric cells and one out-of-range cell produce two message
                ' lines, and the function returns False.
                StrWork = StrWork & "数値以外の入力が " & IntErrNumericSum & " 箇所あります。" & ControlChars.CrLf
            End If
            If IntErrOutOfRangeSum > 0 Then
                StrWork = StrWork & "数値範囲外入力が " & IntErrOutOfRangeSum & " 箇所あります。" & ControlChars.CrLf & _
                    "入力できる範囲は " & 0 & " ～ " & _
                    MidaVoStringProc.P_NumFormatVB(1000000, "#,##0") & " です。"
            End If

            ' MsgBoxで表示
            MidaVoMsgBox.S_MsgBox(StrWork, "S", 1)

        Else
            P_DataCheck = True
        End If


    End Function

    ''' <summary>
    ''' Forces any edit in progress into the grid by moving the current cell across the visible
    ''' columns of its row. It then puts the current cell and the keyboard focus back where they
    ''' were.
    ''' </summary>
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        Dim InObjControl As Object

        Dim IntI As Integer
        Dim IntColWork As Integer
        Dim IntRowWork As Integer
        'フォーカス移動
        Dim ComExcept As Exception

        'カラム数０は間に合わせ
        If DataGridViewEx1.RowCount <= 0 Then Exit Sub

        '元のフォーカス位置を退避
        InObjControl = Me.ActiveControl
        ' If there is no current cell, the saved row and column stay at 0.
        Try
            IntRowWork = InObjName.CurrentCell.RowIndex
            IntColWork = InObjName.CurrentCell.ColumnIndex
        Catch ComExcept
        End Try

        InObjName.Focus()
        '一旦先頭に戻す
        Try

            '行移動したら、先頭列に戻す
            For IntI = 0 To InObjName.ColumnCount - 1
                ' Each visible cell in the row becomes current in turn. Leaving the edited cell
                ' ends the edit and runs cell validation.
                If InObjName.Item(IntI, IntRowWork).Visible = True Then
                    InObjName.CurrentCell = InObjName.Item(IntI, IntRowWork)
                End If

            Next
        Catch ComExcept
        End Try

        Try
            'フォーカスを戻す
            InObjName.CurrentCell = InObjName.Item(IntColWork, IntRowWork)
            ' Focus goes back to the control that had it before, so calling this method does not
            ' move the user's focus.
            InObjControl.focus()
        Catch ComExcept
        End Try


    End Sub

    ''' <summary>
    ''' Each grid row writes its amount columns 6 to 18 back into its matching record of the work
    ''' array. This runs only when the grid holds the new table.
    ''' </summary>
    Private Sub S_SetGridToWork()
        'Worksheet移動（選択時は前の車種から読込先にデータ退避）
        Call S_GridMoveCurrentCell(Me.DataGridViewEx1)
        ' When the old table is shown, nothing is written back.
        If ObjBlnNowViewNew = True Then
            Call S_SetRowsToRecords(ObjStrNewJidoshaZeiWork)
        End If


    End Sub

    ''' <summary>
    ''' Copies grid amount columns 6 to 18 into the records of InStrWork whose field 3 equals
    ''' ObjStrSelectedCarType. The n-th matching record gets grid row n, in the order
    ''' S_FormSetFromValue loaded them. The array is a reference type, so changing its elements
    ''' changes the caller's array.
    ''' </summary>
    Private Sub S_SetRowsToRecords(ByVal InStrWork() As String)
        Dim IntI As Integer
        Dim IntJ As Integer
        Dim IntRow As Integer
        Dim StrFields() As String

        IntRow = 0
        For IntI = 1 To UBound(InStrWork)
            StrFields = InStrWork(IntI).Split(ControlChars.Tab)
            If UBound(StrFields) >= 3 Then
                If ObjStrSelectedCarType = Trim(StrFields(3) & "") Then
                    ' When the matching records outnumber the grid rows, the extra records are
                    ' left as they are.
                    If IntRow > DataGridViewEx1.RowCount - 1 Then Exit Sub
                    For IntJ = 6 To 18
                        ' Records that are too short to hold a column get no new field; only the
                        ' fields they already have are overwritten.
                        If IntJ <= UBound(StrFields) Then
                            ' The value stored is the trimmed display text, so formatted amounts
                            ' such as "12,300" go into the record with their separators.
                            StrFields(IntJ) = Trim(DataGridViewEx1.Item(IntJ, IntRow).Value & "")
                        End If
                    Next
                    ' The fields are joined back with tabs, so fields outside 6 to 18 keep their
                    ' original text.
                    InStrWork(IntI) = String.Join(ControlChars.Tab, StrFields)
                    IntRow = IntRow + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Outside maintenance mode, nothing is written and the function returns True. In maintenance
    ''' mode, the grid is reloaded and both work arrays are written to disk.
    ''' </summary>
    Private Function P_Update() As Boolean
        'データ登録処理
        Dim IntNum As Integer

        P_Update = False

        If ObjBlnMenteMode = True Then
        Else
            P_Update = True
            Exit Function
        End If

        P_Update = False
        ' Setting CmbSelect to index 0 raises its SelectedIndexChanged handler when the index
        ' changes, and that handler validates and saves the current grid before the old table is
        ' shown.
        CmbSelect.SelectedIndex = 0

        If CmbSelect.SelectedIndex = 0 Then
            S_FormSetFromValue(False)
        Else
            S_FormSetFromValue(True)
        End If
        ' S_FormSetFromValue(False) has just set ObjBlnNowViewNew to False, so this call only
        ' moves the current cell.
        Call S_SetGridToWork()

        Dim ExcError As Exception

        Try

            ' The old table is written to CarPrnJZ1.dat in PubStrCurrentPath, one line per element
            ' from element 0, replacing the whole file.
            FileOpen(1, MjVariable.PubStrCurrentPath & "CarPrnJZ1.dat", OpenMode.Output)
            For IntNum = 0 To UBound(ObjStrOldJidoshaZeiWork)
                PrintLine(1, "" & ObjStrOldJidoshaZeiWork(IntNum) & "")
            Next
            FileClose(1)

            ' The new table goes to CarPrnJZ2.dat in the same way. Both writes use file number 1,
            ' so the first file must be closed before the second is opened.
            FileOpen(1, MjVariable.PubStrCurrentPath & "CarPrnJZ2.dat", OpenMode.Output)
            For IntNum = 0 To UBound(ObjStrNewJidoshaZeiWork)
                PrintLine(1, "" & ObjStrNewJidoshaZeiWork(IntNum) & "")
            Next
            FileClose(1)

        Catch ExcError
            Debug.Print(ExcError.Message.ToString)
            ' File number 1 is closed on failure too, so the next FileOpen of number 1 does not
            ' fail because it is still in use.
            FileClose(1)
            Exit Function
        End Try

        ' This returns True only when both files were written; a write error returns False.
        P_Update = True

    End Function
End Class
