''' <summary>
''' Shows names read from CarPrn14.dat in a grid, in one of two layouts chosen by PubIntControl1.
''' When PubIntControl1 is 0 the names and sort keys can be edited and rows added, and closing
''' checks the keys, sorts by them and rewrites the file. Otherwise each row has a select button,
''' and picking a row (button or F5) copies its name to PubStrArg0 and closes without saving. Load
''' builds the columns with S_GridInit1 and then fills them with P_FormSetGridEx1. FormClosing runs
''' P_DataCheck, and FormClosed runs P_Update, which writes the file and disposes the form. Column
''' indexes differ between the layouts, so each handler branches on PubIntControl1 before touching a
''' column.
''' </summary>
Public Class f_SetSobihin
    ''' <summary>
    ''' Column indexes when PubIntControl1 is 0: the name is in column 0 and the sort key in column
    ''' 1.
    ''' </summary>
    Enum ObjDataGridViewEx1
        TXT_NAME
        NUM_SORT
    End Enum
    ''' <summary>
    ''' Column indexes when PubIntControl1 is not 0: the select button is column 0, the read-only
    ''' name column 1 and the sort key column 2.
    ''' </summary>
    Enum ObjDataGridViewEx2
        SEL_BTN
        TXT_NAME
        NUM_SORT
    End Enum

    ''' <summary>
    ''' Longest name kept. It is the name column's input limit and the length passed to
    ''' P_GetStringLeft when lines are loaded.
    ''' </summary>
    Const ObjCnMaxLength As Integer = 20
    ''' <summary>
    ''' Column of the cell being edited. It is set when the editing control appears and read by
    ''' TextEditCtrl_KeyPress to decide whether to filter keystrokes.
    ''' </summary>
    Private colNo As Integer
    Private rowNo As Integer
    ''' <summary>
    ''' The editing control that received the KeyPress handler, kept so CellEndEdit can detach that
    ''' same handler.
    ''' </summary>
    Private TextEditCtrl As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Form size captured at load; Resize never lets the form get smaller than this.
    ''' </summary>
    Private ObjIntMinWidth As Integer
    Private ObjIntMinHeight As Integer

    ''' <summary>
    ''' f_SetSobihin_FormClosed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub f_SetSobihin_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' In selection mode the form is disposed without writing the file, so picking a row never
        ' changes the stored data.
        If PubIntControl1 <> 0 Then
            Me.Dispose()
            Exit Sub
        End If
        ' An empty grid skips P_Update, which leaves the file as it was.
        If Me.DataGridViewEx1.RowCount <= 0 Then
            Me.Dispose()
            Exit Sub
        End If
        'データ修正
        P_Update()
    End Sub
    ''' <summary>
    ''' フォームを閉じる時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub f_SetSobihin_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '名称が入力されていない時
        If PubIntControl1 = 0 Then
            ' This check runs only in the editable layout. A failed check cancels the close, so
            ' FormClosed and the save it triggers do not run and the red cells stay on screen.
            If Not P_DataCheck() Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub f_SetSobihin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ShiftCtlKey As Short
        Dim InKey As Short = e.KeyCode
        ' Modifier flags sit above the low 16 bits of KeyData, so dividing by &H10000 gives 0 for
        ' none, 1 for Shift, 2 for Control and 4 for Alt, summed when combined.
        Dim ShtPreKey As Short = e.KeyData \ &H10000
        ' Only Control alone sets ShiftCtlKey. Control+Shift is not equal to Keys.Control, so it
        ' goes to the first branch with ShtPreKey 3 and reaches the Case Else branch, where no
        ' code runs.
        Select Case e.Modifiers
            Case Keys.Control
                ShiftCtlKey = 1
            Case Else
                ShiftCtlKey = 0
        End Select
        Select Case ShiftCtlKey
            Case 0
                Select Case ShtPreKey
                    Case 0
                        ' Among unmodified function keys only F5 and F12 run code; the other cases
                        ' do nothing.
                        Select Case InKey
                            Case Keys.F1    'F1
                            Case Keys.F2    'F2
                            Case Keys.F3    'F3
                            Case Keys.F4    'F4
                            Case Keys.F5    'F5
                                '起票画面へ戻る
                                If PubIntControl1 = 0 Then
                                Else
                                    ' F5 in selection mode picks the current row as if its button
                                    ' were pressed. AndAlso stops before CurrentCell is read when
                                    ' the grid has no rows.
                                    If (Me.DataGridViewEx1.RowCount > 0) AndAlso (Me.DataGridViewEx1.CurrentCell.RowIndex >= 0) Then
                                        S_Selected(Me.DataGridViewEx1.CurrentCell.RowIndex)
                                    End If
                                End If
                            Case Keys.F6    'F6
                            Case Keys.F7    'F7
                            Case Keys.F8    'F8
                            Case Keys.F9    'F9
                            Case Keys.F10   'F10
                            Case Keys.F11   'F11
                            Case Keys.F12   'F12
                                ' F12 goes through the exit button's handler, so the same closing
                                ' check and save apply.
                                CmdExit_Click(Me.CmdExit, e)
                        End Select
                    Case Else
                        Select Case InKey
                            Case Keys.F1
                            Case Keys.F2
                            Case Keys.F3
                            Case Keys.F4
                            Case Keys.F5
                            Case Keys.F6
                        End Select
                End Select
            Case Else
                Select Case InKey
                    Case Keys.F11   'Ctrl+F11
                    Case Keys.F12   'Ctrl+F12
                    Case Keys.F1
                    Case Keys.F2
                    Case Keys.F3
                    Case Keys.F4
                    Case Keys.F5
                    Case Keys.F6
                    Case Keys.F7
                    Case Keys.F8
                    Case Keys.F9
                    Case Keys.F10
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub f_SetSobihin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If PubIntControl1 = 0 Then
            Me.Text = "装備品 設定"
            lblDelInfo.Visible = True
        Else
            Me.Text = "装備品 選択・設定"
            lblDelInfo.Visible = False
        End If
        ' KeyPreview lets the form's KeyDown see function keys even while the grid has focus.
        Me.KeyPreview = True
        ' The size is captured after the title is chosen and before the grid is filled.
        ObjIntMinWidth = Me.Width
        ObjIntMinHeight = Me.Height
        ' The columns must exist before P_FormSetGridEx1 writes cells by index.
        S_GridInit1()
        P_FormSetGridEx1()
    End Sub
    Private Sub f_SetSobihin_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Any error from assigning the size is ignored. Setting Width or Height raises Resize
        ' again, but the size is then no longer below the minimum, so that nested call changes
        ' nothing.
        On Error Resume Next
        If Me.Width < ObjIntMinWidth Then
            Me.Width = ObjIntMinWidth
        End If
        If Me.Height < ObjIntMinHeight Then
            Me.Height = ObjIntMinHeight
        End If
        On Error GoTo 0
    End Sub
    Private Sub DataGridViewEx1_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter
        ' The IME is switched to Hiragana only on the name column (0 in the editable layout, 1 in
        ' selection) and disabled elsewhere, so sort keys are typed as plain digits.
        If PubIntControl1 = 0 Then
            Select Case e.ColumnIndex
                Case 0
                    DataGridViewEx1.ImeMode = ImeMode.Hiragana
                Case Else
                    DataGridViewEx1.ImeMode = ImeMode.Disable
            End Select
        Else
            Select Case e.ColumnIndex
                Case 1
                    DataGridViewEx1.ImeMode = ImeMode.Hiragana
                Case Else
                    DataGridViewEx1.ImeMode = ImeMode.Disable
            End Select
        End If
    End Sub
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewEx1.EditingControlShowing
        ' The button column does not open a text editing control, so this cast applies to the name
        ' and sort-key cells.
        TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)
        colNo = DataGridViewEx1.CurrentCell.ColumnIndex
        ' The handler is added each time editing starts and removed in CellEndEdit. Without that
        ' removal, a reused editing control would gain one more handler for each edit.
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
    End Sub
    Private Sub TextEditCtrl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        If PubIntControl1 = 0 Then
            ' In the editable layout only column 1, the sort key, is filtered; the name column
            ' accepts any character.
            Select Case colNo
                Case 1
                    Select Case e.KeyChar
                        Case ChrW(Keys.Back)
                        Case "0"c To "9"c
                        ' Backspace and digits pass; every other key is swallowed.
                        Case Else
                            e.Handled = True
                    End Select
            End Select
        Else
            Select Case colNo
                Case 2
                    Select Case e.KeyChar
                        Case ChrW(Keys.Back)
                        Case "0"c To "9"c
                        Case Else
                            e.Handled = True
                    End Select
            End Select
        End If
    End Sub
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEndEdit
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
    End Sub
    Private Sub DataGridView1_DefaultValuesNeeded(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded
        '追加行時に値を設定
        If PubIntControl1 = 0 Then
            ' A new row starts with a blank name and key "99999", the largest five-digit key. An
            ' untouched new row therefore sorts after loaded rows, whose keys start at 10.
            e.Row.Cells(0).Value = ""
            e.Row.Cells(1).Value = "99999"
        Else
            e.Row.Cells(1).Value = ""
            e.Row.Cells(2).Value = "99999"
        End If
    End Sub

    Private Sub DataGridViewEx1_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellContentClick
        Dim senderGrid As DataGridView = DirectCast(sender, DataGridView)
        ' Clicks on the header have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Return
        ' Only the SELECT_BTN column, which exists only in selection mode, picks a row.
        If senderGrid.Columns(e.ColumnIndex).Name = "SELECT_BTN" Then
            ' Appending a space before Trim turns a Nothing cell into a string, so both unset and
            ' empty names count as blank. Rows with no name cannot be picked.
            If Trim(Me.DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, e.RowIndex).Value & Space(1)) = "" Then
                '名称が入力されていない時
            Else
                S_Selected(e.RowIndex)
            End If
        End If
    End Sub
    Private Sub DataGridView1_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating
        Dim senderGrid As DataGridView = DirectCast(sender, DataGridView)
        If PubIntControl1 = 0 Then
            Select Case e.ColumnIndex
                Case 1
                    ' The sort-key text must parse as a number. Otherwise the row gets an error
                    ' text, a message box appears, and e.Cancel keeps the user in the cell. For
                    ' example "12a" is rejected and "120" is accepted.
                    If IsNumeric(e.FormattedValue.ToString()) Then
                    Else
                        Me.DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                        S_MsgBox("数値を設定して下さい。", "S", 1)
                        e.Cancel = True
                    End If
            End Select
        Else
            Select Case e.ColumnIndex
                Case 2
                    If IsNumeric(e.FormattedValue.ToString()) Then
                    Else
                        Me.DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                        S_MsgBox("数値を設定して下さい。", "S", 1)
                        e.Cancel = True
                    End If
            End Select
        End If

        If senderGrid.Columns(e.ColumnIndex).Name = "Column1" Then
            If e.FormattedValue.ToString() = String.Empty Then
                senderGrid.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
                senderGrid.CancelEdit()
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub DataGridViewEx1_CellValidated(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated
        '指定された数値で並び順を再設定
        If PubIntControl1 = 0 Then
            ' Once a key is accepted in the editable layout, it is rewritten through P_NumFormatVB
            ' with "00000", the same pattern used when loading and saving. A non-numeric value is
            ' replaced by "00000".
            Select Case e.ColumnIndex
                Case 1
                    If IsNumeric(DataGridViewEx1.Item(1, e.RowIndex).Value) Then
                        DataGridViewEx1.Item(1, e.RowIndex).Value = P_NumFormatVB(DataGridViewEx1.Item(1, e.RowIndex).Value, "00000")
                    Else
                        DataGridViewEx1.Item(1, e.RowIndex).Value = "00000"
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Close raises FormClosing and then FormClosed, so the exit button runs the same check and
    ''' save as closing the window.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        '画面の終了
        Me.Close()
    End Sub
    Private Function P_FormSetGridEx1() As Boolean
        '機能：読込データをテーブル（DataGridView1）に表示
        Dim StrHabaMei As String
        Dim i As Integer
        '初期化
        P_FormSetGridEx1 = False
        ' Any error from opening or reading the file jumps to P_FormSetGrid_Err, which shows the
        ' missing-file message whatever the cause.
        On Error GoTo P_FormSetGrid_Err
        Cursor.Current = Cursors.WaitCursor
        'ファイル読込（CarPrn14.dat）
        FileOpen(1, PubStrCurrentPath & "CarPrn14.dat", OpenMode.Input, OpenAccess.Read)
        ' File number 1 is also used by P_Update. It reopens that number only at close, after this
        ' read has closed it.
        i = 0
        ' Each non-blank line becomes one row, grown one at a time through RowCount. Blank lines
        ' are skipped without using a row, so row indexes stay contiguous.
        Do Until EOF(1)
            StrHabaMei = LineInput(1)
            If Not Trim(StrHabaMei & Space(1)) = String.Empty Then
                '名称が空白でない時
                i = i + 1
                Me.DataGridViewEx1.RowCount = i
                ' Lines are decoded with P_StringDecode, while P_Update writes names through
                ' P_StringEncode; the file holds only names, not keys.
                StrHabaMei = P_StringDecode(Trim(StrHabaMei & Space(1)))
                If PubIntControl1 = 0 Then
                    Me.DataGridViewEx1.Item(0, i - 1).Value = P_GetStringLeft(StrHabaMei, ObjCnMaxLength)
                    ' Keys are rebuilt from file order as i*10: the first line gets 10, the third
                    ' 30. The gaps let a key like 15 place a row between the first two.
                    Me.DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, i - 1).Value = P_NumFormatVB(CStr(i * 10), "00000")
                Else
                    Me.DataGridViewEx1.Item(1, i - 1).Value = P_GetStringLeft(StrHabaMei, ObjCnMaxLength)
                    Me.DataGridViewEx1.Item(ObjDataGridViewEx2.NUM_SORT, i - 1).Value = P_NumFormatVB(CStr(i * 10), "00000")
                End If
            End If
        Loop
        ' The add row is enabled only after loading, because S_GridInit1 turns it off. The
        ' selection layout stays fixed.
        If PubIntControl1 = 0 Then
            Me.DataGridViewEx1.AutoGenerateColumns = True
            Me.DataGridViewEx1.AllowUserToAddRows = True
        Else
            Me.DataGridViewEx1.AutoGenerateColumns = False
            Me.DataGridViewEx1.AllowUserToAddRows = False
        End If
        FileClose(1)
        P_FormSetGridEx1 = True
        Cursor.Current = Cursors.Default
        Exit Function
' On failure the add row is enabled in both layouts and the function returns False. In the
' editable layout this starts an empty list the user can fill.
P_FormSetGrid_Err:
        S_MsgBox("装備品設定ファイルがありません。" & Chr(13), "S", 1)
        On Error Resume Next
        FileClose(1)
        Me.DataGridViewEx1.AutoGenerateColumns = True
        Me.DataGridViewEx1.AllowUserToAddRows = True
        Exit Function
    End Function
    Private Sub S_GridInit1()
        '機能：グリッドの初期設定
        '備考：「追加」機能クラスにで使用
        Dim ObjTextColumn1 As DataGridViewTextBoxColumn

        ' Columns are rebuilt from scratch because the two layouts differ.
        Me.DataGridViewEx1.Columns.Clear()
        If PubIntControl1 = 0 Then
            ObjTextColumn1 = New DataGridViewTextBoxColumn
            With ObjTextColumn1
                .HeaderText = "名称"
                .Name = "TextColumn1"
                .Width = 150
                .MinimumWidth = .Width
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .ReadOnly = False
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .MaxInputLength = ObjCnMaxLength
            End With
            Me.DataGridViewEx1.Columns.Insert(0, ObjTextColumn1)

            Dim ObjTextColumn2 As New DataGridViewTextBoxColumn
            With ObjTextColumn2
                .HeaderText = "並び"
                ' MinimumWidth copies 50 before Width is raised to 65, so the column shows at 65
                ' but can be narrowed to 50.
                .Width = 50
                .MinimumWidth = .Width
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .ReadOnly = False
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Name = "TextColumn2"
                .Width = 65
                ' Five digits matches the "00000" key pattern and the "99999" default.
                .MaxInputLength = 5
            End With
            Me.DataGridViewEx1.Columns.Insert(1, ObjTextColumn2)
        Else
            ' CellContentClick checks for this column name. UseColumnTextForButtonValue shows the
            ' column Text on every row instead of a cell value.
            Dim ObjBtnColumn1 As New DataGridViewButtonColumn
            With ObjBtnColumn1
                .Name = "SELECT_BTN"
                .HeaderText = "選択"
                .Text = "F5:選択"
                .Width = 70
                .MinimumWidth = .Width
                .UseColumnTextForButtonValue = True
                .DefaultCellStyle.BackColor = Color.LightGray
            End With
            Me.DataGridViewEx1.Columns.Insert(0, ObjBtnColumn1)

            ObjTextColumn1 = New DataGridViewTextBoxColumn
            With ObjTextColumn1
                .HeaderText = "名称"
                .Name = "TextColumn1"
                .Width = 150
                .MinimumWidth = .Width
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                ' Names are read-only in the selection layout. The sort key below is also set
                ' ReadOnly twice, and the later True is what applies.
                .ReadOnly = True
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .MaxInputLength = ObjCnMaxLength
            End With
            Me.DataGridViewEx1.Columns.Insert(1, ObjTextColumn1)

            Dim ObjTextColumn2 As New DataGridViewTextBoxColumn
            With ObjTextColumn2
                .HeaderText = "並び"
                .Width = 50
                .MinimumWidth = .Width
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .ReadOnly = False
                .DefaultCellStyle.Format = "#,##0"
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Name = "TextColumn2"
                .Width = 65
                .ReadOnly = True
                .MaxInputLength = 9
            End With
            Me.DataGridViewEx1.Columns.Insert(2, ObjTextColumn2)
        End If

        ' The grid is not bound, so only the columns built here are used.
        Me.DataGridViewEx1.AutoGenerateColumns = False
        'validationイベントを有効にする
        Me.DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        Me.DataGridViewEx1.AllowUserToAddRows = False
        Me.DataGridViewEx1.MultiSelect = False
        ' Clears any rows left from earlier.
        Me.DataGridViewEx1.RowCount = 0

        Me.DataGridViewEx1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DataGridViewEx1.ColumnHeadersHeight = 30
        Me.DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewEx1.RowHeadersVisible = False
        Me.DataGridViewEx1.ScrollBars = System.Windows.Forms.ScrollBars.Both
    End Sub

    ''' <summary>
    ''' ObjDataGridViewEx1.NUM_SORT equals 1, which in the selection layout is the name column, so
    ''' the name is what is read here. If it is blank, PubStrArg0 keeps whatever value it already
    ''' had.
    ''' </summary>
    Private Sub S_Selected(ByVal InIntRow As Integer)
        '機能：選択されたデータを戻す
        '引数：InIntRow　：選択行
        '戻値：なし

        If Trim(Me.DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, InIntRow).Value & Space(1)) = "" Then
            '名称が空白の時
        Else
            ' Close then reaches FormClosed, which in selection mode disposes the form without
            ' writing the file.
            PubStrArg0 = Trim(Me.DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, InIntRow).Value & Space(1))
        End If
        '閉じる
        Me.Close()
    End Sub
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Commits any pending edit, then checks every row's key. Returns True only when each named row
    ''' has a numeric key.
    ''' </summary>
    Private Function P_DataCheck() As Boolean
        Dim IntIndex As Integer
        Dim introw As Integer

        '初期化
        P_DataCheck = False

        '現在のセルを移動して更新
        S_GridMoveCurrentCell(DataGridViewEx1)

        introw = 0
        For IntIndex = 0 To Me.DataGridViewEx1.RowCount - 1
            ' Red left by an earlier failed check is cleared first, so only current faults stay
            ' marked.
            Me.DataGridViewEx1.Item(1, IntIndex).Style.BackColor = Color.White
            If Trim(Me.DataGridViewEx1.Item(0, IntIndex).Value & Space(1)) = "" Then
                ' Rows without a name get key 0 so they never fail the check; P_Update does not
                ' write them anyway.
                Me.DataGridViewEx1.Item(1, IntIndex).Value = 0
            Else
                If IsNumeric(Trim(Me.DataGridViewEx1.Item(1, IntIndex).Value & Space(1))) Then
                Else
                    ' Each bad key is coloured red and made current, so focus ends on the last
                    ' one. If rows 2 and 5 are bad, both turn red, focus lands on row 5, introw
                    ' becomes 2, one message is shown and False is returned.
                    Me.DataGridViewEx1.Item(1, IntIndex).Style.BackColor = Color.Red
                    Me.DataGridViewEx1.CurrentCell = Me.DataGridViewEx1.Item(1, IntIndex)
                    introw = introw + 1
                End If
            End If
        Next
        If introw = 0 Then
            P_DataCheck = True
        Else
            S_MsgBox("数値を設定して下さい。", "S", 1)
            Exit Function
        End If

        Exit Function
    End Function
    ''' <summary>
    ''' Moving the current cell across the row's visible columns makes the grid leave the cell being
    ''' edited, which commits and validates its value before P_DataCheck reads it. Afterwards the
    ''' original cell and focused control are restored. An error after On Error shows the error text
    ''' and number and skips the restore.
    ''' </summary>
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        Dim Frm_ctl As Object
        ' These locals hide the fields of the same name, so this method does not change the column
        ' that the KeyPress filter reads.
        Dim colNo As Integer
        Dim rowNo As Integer
        Dim i As Integer
        Frm_ctl = Me.ActiveControl
        rowNo = InObjName.CurrentCell.RowIndex
        colNo = InObjName.CurrentCell.ColumnIndex
        InObjName.Focus()
        On Error GoTo ERR_Exit
        For i = 0 To (InObjName.ColumnCount - 1)
            If InObjName.Item(i, rowNo).Visible Then
                InObjName.CurrentCell = InObjName.Item(i, rowNo)
            End If
        Next
        InObjName.CurrentCell = InObjName.Item(colNo, rowNo)
        Frm_ctl.focus()
        Exit Sub
ERR_Exit:
        MsgBox(ErrorToString(Err.Number) & Chr(13) & Chr(10) & Err.Number)
    End Sub
    ''' <summary>
    ''' Its only caller, FormClosed, reaches it with PubIntControl1 at 0 and at least one row, so
    ''' column 0 is the name and column 1 the key. It normalises the keys, sorts the rows, rewrites
    ''' the file and disposes the form.
    ''' </summary>
    Private Function P_Update() As Boolean
        Dim i As Integer
        Dim IntGridColCtl As Integer '列操作
        Dim IntGridRowCtl As Integer '行操作

        If DataGridViewEx1.RowCount <= 0 Then
            P_Update = True
            Exit Function
        End If
        Me.DataGridViewEx1.AutoGenerateColumns = False
        ' Turning off the add row removes its placeholder from RowCount, so it is neither sorted
        ' nor written. If it was the only row, the next check finds zero rows and disposes without
        ' touching the file.
        Me.DataGridViewEx1.AllowUserToAddRows = False
        If DataGridViewEx1.RowCount <= 0 Then
            P_Update = True
            Me.Dispose()
            Exit Function
        End If

        ' CurrentCell can be Nothing here. Choosing cell (0,0) gives the row index below a valid
        ' value.
        If IsNothing(DataGridViewEx1.CurrentCell) Then
            DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(0, 0)
        End If
        IntGridRowCtl = Me.DataGridViewEx1.CurrentCell.RowIndex
        IntGridColCtl = Me.DataGridViewEx1.CurrentCell.ColumnIndex

        ' The grid is hidden while the current cell moves across the row's visible columns. The
        ' move ends any pending edit, as in S_GridMoveCurrentCell.
        Me.DataGridViewEx1.Visible = False
        'カレントセル移動
        For i = 0 To Me.DataGridViewEx1.ColumnCount - 1
            If Me.DataGridViewEx1.Columns(i).Visible Then
                Me.DataGridViewEx1.CurrentCell = Me.DataGridViewEx1.Item(i, IntGridRowCtl)
            End If
        Next
        Me.DataGridViewEx1.BeginEdit(True)
        ' Numeric keys are formatted with "00000", and any non-numeric key becomes "99999", so
        ' those rows sort last.
        For i = 0 To Me.DataGridViewEx1.RowCount - 1
            '指定された数値で並び順を再設定
            If IsNumeric(DataGridViewEx1.Item(1, i).Value) Then
                DataGridViewEx1.Item(1, i).Value = P_NumFormatVB(DataGridViewEx1.Item(1, i).Value, "00000")
            Else
                DataGridViewEx1.Item(1, i).Value = "99999"
            End If
        Next
        Me.DataGridViewEx1.EndEdit()
        ' Restores the cell that was current before the walk across the columns.
        Me.DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(IntGridColCtl, IntGridRowCtl)

        Me.DataGridViewEx1.Visible = True
        '並び順に表示する
        Try
            ' A failed sort is only printed to debug output, and the file is still written in the
            ' rows' current order.
            Me.DataGridViewEx1.Sort(Me.DataGridViewEx1.Columns(1), ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        'ファイル書込（CarPrn14.dat）
        FileOpen(1, PubStrCurrentPath & "CarPrn14.dat", OpenMode.Output, OpenAccess.Default)
        ' OpenMode.Output replaces the file's contents, so only named rows in the grid remain, in
        ' sorted order. For example, A with key 20, B with 10 and C with 15 are written as B, C, A
        ' and reload as 10, 20, 30 in that order. Blank-name rows (key 0) sort first but are
        ' skipped.
        For i = 0 To DataGridViewEx1.RowCount - 1
            If PubIntControl1 = 0 Then
                If Not Trim(DataGridViewEx1.Item(0, i).Value & Space(1)) = "" Then
                    PrintLine(1, P_StringEncode(Trim(DataGridViewEx1.Item(0, i).Value & Space(1))))
                End If
            Else
                If Not Trim(DataGridViewEx1.Item(1, i).Value & Space(1)) = "" Then
                    PrintLine(1, Trim(DataGridViewEx1.Item(1, i).Value & Space(1)))
                End If
            End If

        Next
        FileClose(1)
        ' The form is disposed here after saving; FormClosed returns straight after calling
        ' P_Update.
        Me.Dispose()
    End Function
End Class
