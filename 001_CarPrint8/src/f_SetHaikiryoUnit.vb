''' <summary>
''' Edits a list of names kept one per line in CarPrn11.dat under PubStrCurrentPath, shown in a grid
''' with a name column and a sort-order column. Loading builds the columns, then reads each
''' non-blank line of the UTF-16 file into a row whose order is its position times ten. Closing runs
''' in two stages: FormClosing validates the order column and cancels the close on error, then
''' FormClosed normalises the orders, sorts the rows by them and rewrites the file with the names
''' alone. The order numbers are never stored; they only decide the saved line order and are
''' regenerated from position on the next load.
''' </summary>
Public Class f_SetHaikiryoUnit

    '変数定義
    Private colNo As Integer
    Private rowNo As Integer
    Private TextEditCtrl As DataGridViewTextBoxEditingControl              'Textbox 汎用コントロール

    ''' <summary>
    ''' Shared limit for names: it is both the name column's MaxInputLength and the length passed
    ''' when a file line is cut for display, so typed and loaded names obey the same bound.
    ''' </summary>
    Private Const ObjCnMaxLength As Integer = 20

    ''' <summary>
    ''' Captured in Load from the designer size and enforced by Resize as the smallest size the form
    ''' may take.
    ''' </summary>
    Private ObjIntMinWidth As Integer                                   '最小フォームサイズ（幅）
    Private ObjIntMinHeight As Integer                                  '最小フォームサイズ（高さ)

    '定数定義
    Enum ObjDataGridViewEx1                                             'DataGridViewEx1
        ''' <summary>
        ''' Enum values double as column indexes for insertion in S_GridInit1, and other methods use
        ''' the literal indexes 0 and 1, so this order must not change.
        ''' </summary>
        TXT_NAME = 0
        NUM_SORT
    End Enum

    ''' <summary>
    ''' Runs only after FormClosing has passed P_DataCheck, so every accepted close, whether by the
    ''' exit button, F12 or the window box, saves the grid through P_Update; with no rows the file
    ''' is not rewritten.
    ''' </summary>
    Private Sub f_SetHaikiryoUnit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        If DataGridViewEx1.RowCount <= 0 Then
            Me.Dispose()
            Exit Sub
        End If
        Call P_Update()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Blocks closing while any named row has a non-numeric order; the check also paints those
    ''' cells red, so the user stays on the form to correct them.
    ''' </summary>
    Private Sub f_SetHaikiryoUnit_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If P_DataCheck() = False Then
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub f_SetHaikiryoUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = e.KeyCode
        ' Integer division by &H10000 keeps only the modifier bits of KeyData, so 0 means no
        ' modifier and any Shift, Control or Alt combination is nonzero.
        Dim Shift As Short = CInt(e.KeyData) \ &H10000
        Dim ControlFlg As Short
        ' ControlFlg is 1 only when Control is the sole modifier; Ctrl+Shift gives ControlFlg 0
        ' and a nonzero Shift, landing in the Shift branch below.
        If e.Modifiers = Keys.Control Then
            ControlFlg = 1
        Else
            ControlFlg = 0
        End If
        Select Case ControlFlg
            Case 0

                Select Case Shift
                    Case 0                                              ' 機能キー単体

                        Select Case KeyCode
                            ' Visual Basic cases do not fall through, so F1 to F11 do nothing and
                            ' only F12 with no modifier closes the form.
                            Case System.Windows.Forms.Keys.F1
                            Case System.Windows.Forms.Keys.F2
                            Case System.Windows.Forms.Keys.F3
                            Case System.Windows.Forms.Keys.F4
                            Case System.Windows.Forms.Keys.F5
                            Case System.Windows.Forms.Keys.F6
                            Case System.Windows.Forms.Keys.F7
                            Case System.Windows.Forms.Keys.F8
                            Case System.Windows.Forms.Keys.F9
                            Case System.Windows.Forms.Keys.F10
                            Case System.Windows.Forms.Keys.F11
                            Case System.Windows.Forms.Keys.F12
                                Call CmdExit_Click(Me.CmdExit, e)

                        End Select

                    Case Else                                           ' シフトキー

                        Select Case KeyCode
                            Case System.Windows.Forms.Keys.F1
                            Case System.Windows.Forms.Keys.F2
                            Case System.Windows.Forms.Keys.F3
                            Case System.Windows.Forms.Keys.F4
                            Case System.Windows.Forms.Keys.F5
                            Case System.Windows.Forms.Keys.F6
                        End Select
                End Select
            ' Control combinations are recognised but trigger no action.
            Case 1
                Select Case KeyCode
                    Case System.Windows.Forms.Keys.F12          'クリアルトキー
                    Case System.Windows.Forms.Keys.F11          'クリアルトキー
                    Case System.Windows.Forms.Keys.F1
                    Case System.Windows.Forms.Keys.F2
                    Case System.Windows.Forms.Keys.F3
                    Case System.Windows.Forms.Keys.F4
                    Case System.Windows.Forms.Keys.F5
                    Case System.Windows.Forms.Keys.F6
                    Case System.Windows.Forms.Keys.F7
                    Case System.Windows.Forms.Keys.F8
                    Case System.Windows.Forms.Keys.F9
                    Case System.Windows.Forms.Keys.F10
                End Select
        End Select

    End Sub

    Private Sub f_SetHaikiryoUnit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "排気量単位設定"
        ' KeyPreview lets the form's KeyDown see function keys even while the grid has focus.
        Me.KeyPreview = True

        ObjIntMinWidth = Me.Width
        ObjIntMinHeight = Me.Height

        ' Columns must exist before P_FormSetGridEx1 fills cells by index.
        Call S_GridInit1()

        Call P_FormSetGridEx1()

    End Sub

    Private Sub f_SetHaikiryoUnit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        ' The form snaps back to the recorded minimum instead of stopping the drag; any error from
        ' setting the size is ignored by the Resume Next above.
        If Me.Width < ObjIntMinWidth Then
            Me.Width = ObjIntMinWidth
        End If
        If Me.Height < ObjIntMinHeight Then
            Me.Height = ObjIntMinHeight
        End If
        On Error GoTo 0
    End Sub

    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter
        Select Case e.ColumnIndex
            Case ObjDataGridViewEx1.TXT_NAME
                ' The name column leaves the input method editor off but switchable by the user,
                ' while other columns disable it so only direct input reaches the order cells.
                DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Off
            Case Else
                DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Disable
        End Select

    End Sub


    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case colNo
            Case 1
                Select Case e.KeyChar
                    Case ChrW(Keys.Back) To ChrW(Keys.Back)
                    Case ChrW(Keys.D0) To ChrW(Keys.D9)
                    Case Else
                        'キャンセル
                        e.Handled = True
                End Select
        End Select
    End Sub

    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded
        ' New rows start with an empty name and order 999, the largest three-digit value, so an
        ' unchanged new row sorts after the loaded ones in P_Update.
        e.Row.Cells(0).Value = ""
        e.Row.Cells(1).Value = "999"
    End Sub

    '入力値チェック
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        '入力セルが数字以外の場合エラーを表示する.
        If e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then

            ' Non-numeric order text is rejected by cancelling validation, which keeps the cursor
            ' in the cell until a number is entered.
            If Not IsNumeric(e.FormattedValue.ToString()) Then
                'エラーテキストをセット
                Me.DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                'メッセージボックス表示
                Call MidaVoMsgBox.S_MsgBox("数値を設定して下さい。", "S", 1)
                'イベントをキャンセル
                e.Cancel = True
            End If
        End If

        '名称の必須入力チェック
        If dgv.Columns(e.ColumnIndex).Name = "Column1" Then
            If e.FormattedValue.ToString() = "" Then
                dgv.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
                dgv.CancelEdit()
                e.Cancel = True
            End If
        End If

    End Sub

    '並び順で0を入れる
    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated
        ' After a valid edit the order is passed with pattern 000 to the shared formatter; a
        ' non-numeric value such as an empty cell becomes 000.
        If e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then
            If IsNumeric(DataGridViewEx1.Item(1, e.RowIndex).Value) Then
                DataGridViewEx1.Item(1, e.RowIndex).Value = MidaVoStringProc.P_NumFormatVB(DataGridViewEx1.Item(1, e.RowIndex).Value, "000")
            Else
                DataGridViewEx1.Item(1, e.RowIndex).Value = "000"
            End If

        End If
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click

        Me.Close()

    End Sub

    Private Function P_FormSetGridEx1() As Boolean
        Dim StrFncTempData As String                                            ' ファイル入力用バッファー
        Dim RowCounter As Integer                                               '行数
        Dim StrWk As String

        P_FormSetGridEx1 = False

        ' Any failure while opening or reading, including a missing file, jumps to the message
        ' below and leaves the grid with whatever rows were read.
        On Error GoTo Err_Renamed

        Cursor.Current = Cursors.WaitCursor                                     'カーソルを砂時計にする

        Dim strFileName As String = PubStrCurrentPath + "CarPrn11.dat"
        ' The file is read as UTF-16 (the "unicode" encoding), the same encoding P_Update writes,
        ' so load and save agree.
        Dim Sr As New System.IO.StreamReader(strFileName, System.Text.Encoding.GetEncoding("unicode"))

        RowCounter = 0
        While Sr.Peek() > -1                                                    'ファイルの終端に達するまで
            StrFncTempData = Sr.ReadLine()                                      '１行読込み
            ' Appending a space before Trim turns a Nothing value into an empty string instead of
            ' an error; the same idiom recurs throughout the form.
            Dim strLine As String = Trim(StrFncTempData & Space(1))
            If strLine = "" Then                                                'データが空だったら
                'なにもしない
            Else                                                                'データが空ではない場合

                ' Blank lines are skipped without counting, so numbering stays contiguous: a file
                ' of A, blank, B gives A order 10 and B order 20.
                RowCounter = RowCounter + 1
                ' The grid grows one row at a time so index RowCounter - 1 exists before its cells
                ' are set.
                DataGridViewEx1.RowCount = RowCounter                           '行数調整

                DataGridViewEx1(0, RowCounter - 1).Value = MidaVoStringProc.P_GetStringLeft(StrFncTempData, ObjCnMaxLength)                       '名称
                ' Order is the position times ten, leaving gaps (10, 20, 30) so a user can slot a
                ' row between two others, for example 15.
                DataGridViewEx1(1, RowCounter - 1).Value = MidaVoStringProc.P_NumFormatVB(CStr(RowCounter * 10), "000")   '並び

            End If
        End While

        Sr.Close()

        DataGridViewEx1.AutoGenerateColumns = True
        ' The new-row line is enabled only after loading, because S_GridInit1 turned it off so
        ' RowCount could be set freely.
        DataGridViewEx1.AllowUserToAddRows = True


        P_FormSetGridEx1 = True
        Cursor.Current = Cursors.Default

        Exit Function
Err_Renamed:

        ' The message tells the user the file is invalid and to configure it from the settings
        ' menu before reopening this form.
        StrWk = "排気量単位設定ファイルが不正です。" & vbCr
        StrWk = StrWk & "排気量単位設定ファイルを設定するにはこの画面を一旦閉じて" & vbCr
        StrWk = StrWk & "各種設定－排気量単位設定で設定を行った後に、" & vbCr
        StrWk = StrWk & "この画面を再度表示して下さい。" & vbCr

        Call MidaVoMsgBox.S_MsgBox(StrWk, "S", 1)

        On Error Resume Next
        Call FileClose(1)

        ' The grid stays editable after a failed load, starting from the rows read so far.
        DataGridViewEx1.AutoGenerateColumns = True
        DataGridViewEx1.AllowUserToAddRows = True

    End Function

    Private Sub S_GridInit1()
        ' 列数を定義する

        DataGridViewEx1.Columns.Clear()

        Dim TextBoxColumn1 As New DataGridViewTextBoxColumn()             '名称
        TextBoxColumn1.HeaderText = "名称"
        TextBoxColumn1.Name = "TextColumn1"
        TextBoxColumn1.Width = 100
        TextBoxColumn1.MinimumWidth = TextBoxColumn1.Width
        TextBoxColumn1.AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.None
        TextBoxColumn1.ReadOnly = False
        TextBoxColumn1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Same limit as the truncation applied to names read from the file.
        TextBoxColumn1.MaxInputLength = ObjCnMaxLength
        DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.TXT_NAME, TextBoxColumn1)

        Dim TextBoxColumn2 As New DataGridViewTextBoxColumn()               '並び
        TextBoxColumn2.HeaderText = "並び"
        TextBoxColumn2.Width = 50
        TextBoxColumn2.MinimumWidth = TextBoxColumn2.Width
        TextBoxColumn2.AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.None
        TextBoxColumn2.ReadOnly = False
        TextBoxColumn2.DefaultCellStyle.Format = "000"
        TextBoxColumn2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        TextBoxColumn2.Name = "TextColumn2"
        ' Overrides the 50 set above; MinimumWidth was already copied as 50 and stays so.
        TextBoxColumn2.Width = 65
        ' Three characters cap the order at 999, matching the default for new rows and the
        ' fallback in P_Update.
        TextBoxColumn2.MaxInputLength = 3
        DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.NUM_SORT, TextBoxColumn2)

        '書式設定
        DataGridViewEx1.AutoGenerateColumns = False
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        DataGridViewEx1.AllowUserToAddRows = False
        DataGridViewEx1.MultiSelect = False
        ' Setting RowCount to 0 needs the new-row line off, hence the line above.
        DataGridViewEx1.RowCount = 0
        DataGridViewEx1.ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewEx1.ColumnHeadersHeight = 30
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewEx1.RowHeadersVisible = False
        DataGridViewEx1.ScrollBars = ScrollBars.Both


    End Sub

    Private Function P_DataCheck() As Boolean

        Dim i As Integer
        Dim ErrFlg As Integer

        P_DataCheck = False

        ' Moving the current cell commits any cell still in edit, so the loop checks the typed
        ' value rather than the previous one.
        Call S_GridMoveCurrentCell(DataGridViewEx1)

        ErrFlg = 0

        For i = 0 To DataGridViewEx1.RowCount - 1               '行数分ループ
            ' Colours are reset first so cells fixed since the last failed check lose their red
            ' mark.
            DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Style.BackColor = Color.White
            If Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, i).Value & Space(1)) = "" Then
                ' Rows with no name are not validated; their order becomes 0, and P_Update later
                ' leaves them out of the file.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value = 0
            Else
                If Not IsNumeric(Trim(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value & Space(1))) Then
                    DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Style.BackColor = Color.Red
                    ' With several errors the current cell ends on the last one found.
                    DataGridViewEx1.CurrentCell = DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i)
                    ErrFlg = ErrFlg + 1
                End If
            End If
        Next

        If ErrFlg = 0 Then
            P_DataCheck = True
        Else
            Call MidaVoMsgBox.S_MsgBox("数値を設定して下さい。", "S", 1)
        End If

    End Function

    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        Dim Obj2 As Object
        Dim Row As Integer
        Dim Column As Integer
        Dim i As Integer

        ' Remembers the focused control so focus can be handed back after the grid is used to
        ' commit the edit.
        Obj2 = Me.ActiveControl

        Row = InObjName.CurrentCell.RowIndex
        Column = InObjName.CurrentCell.ColumnIndex

        InObjName.Focus()
        On Error GoTo Err_DataGridView1

        ' Stepping the current cell across each visible cell of the row makes the grid end and
        ' commit any open edit before the original cell is restored.
        For i = 0 To InObjName.ColumnCount - 1
            If InObjName.Item(i, Row).Visible Then
                InObjName.CurrentCell = InObjName.Item(i, Row)
            End If
        Next

        InObjName.CurrentCell = InObjName.Item(Column, Row)

        Obj2.focus()
        Exit Sub
Err_DataGridView1:
        ' Errors are shown with their description and number, and focus is not restored.
        Call MsgBox(Err.Description & vbCrLf & Err.Number)
    End Sub

    Private Function P_Update() As Boolean

        Dim i As Integer
        Dim s_GyouCnt As Integer
        Dim s_RetuCnt As Integer

        P_Update = False

        ' Errors up to the file write are ignored so the save still proceeds.
        On Error Resume Next

        If DataGridViewEx1.RowCount <= 0 Then
            '行数なし
            P_Update = True
            Exit Function
        End If
        DataGridViewEx1.AutoGenerateColumns = False
        ' Turning the new-row line off drops the placeholder from RowCount, keeping it out of the
        ' normalising loop and the sort.
        DataGridViewEx1.AllowUserToAddRows = False

        '現在のカレントセル設定
        If IsNothing(DataGridViewEx1.CurrentCell) Then
            ' A grid with no current cell starts from the top-left cell so the row and column
            ' below can be read.
            DataGridViewEx1.CurrentCell = DataGridViewEx1(0, 0)
        End If
        s_GyouCnt = DataGridViewEx1.CurrentCell.RowIndex
        s_RetuCnt = DataGridViewEx1.CurrentCell.ColumnIndex
        '一旦非表示
        DataGridViewEx1.Visible = False

        ' Same commit trick as S_GridMoveCurrentCell: stepping across visible cells ends any
        ' pending edit in the current row.
        For i = 0 To DataGridViewEx1.ColumnCount - 1
            If DataGridViewEx1.Columns.Item(i).Visible = True Then
                DataGridViewEx1.CurrentCell = DataGridViewEx1(i, s_GyouCnt)
            End If
        Next i


        DataGridViewEx1.BeginEdit(True)                      'バグ対応
        For i = 0 To DataGridViewEx1.RowCount - 1
            ' Numeric orders go through the pattern 000 formatter and anything else becomes 999,
            ' sending it to the end; for example an order of abc becomes 999.
            If IsNumeric(DataGridViewEx1(1, i).Value) Then
                DataGridViewEx1(1, i).Value = MidaVoStringProc.P_NumFormatVB(DataGridViewEx1(1, i).Value, "000")
            Else
                DataGridViewEx1(1, i).Value = "999"
            End If
        Next

        DataGridViewEx1.EndEdit()
        DataGridViewEx1.CurrentCell = DataGridViewEx1(s_RetuCnt, s_GyouCnt)

        '表示
        DataGridViewEx1.Visible = True
        System.Windows.Forms.Application.DoEvents()

        ' Rows are sorted ascending on the stored order values, and this row order becomes the
        ' saved line order: A 10, B 20, C 15 saves A, C, B, which the next load renumbers 10, 20,
        ' 30.
        DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)

        '画面上ファイル書込み
        Dim strlineW As String
        Dim bufWk() As Byte
        Dim encWk As System.Text.Encoding
        On Error GoTo ErrFile
        ' False overwrites the whole file, using the same UTF-16 encoding as the reader.
        Dim Sw As New System.IO.StreamWriter(PubStrCurrentPath + "CarPrn11.dat", False, System.Text.Encoding.GetEncoding("unicode"))

        For i = 0 To DataGridViewEx1.RowCount - 1               '行数分ループ
            strlineW = Trim(DataGridViewEx1.Item(0, i).Value & Space(1))
            If strlineW = "" Then
                'なにもしない
            Else
                ' Only the trimmed name is written; rows with blank names, including those
                ' P_DataCheck set to 0, are left out.
                Sw.WriteLine(Trim(DataGridViewEx1.Item(0, i).Value & Space(1)))
            End If
        Next

        Sw.Close()

        '終了
        Me.Dispose()
        Exit Function
ErrFile:

        ' The failure message includes the error description and number so the user can report the
        ' cause.
        Dim msg As String = "設定値の書き込みに失敗しました。" & vbCr
        msg = msg & Err.Description & vbCr & Err.Number

        Call MidaVoMsgBox.S_MsgBox(msg, "S", 1)
        On Error Resume Next
        Call FileClose(1)
        Sw.Close()
        '終了
        Me.Dispose()
        Exit Function

    End Function

End Class
