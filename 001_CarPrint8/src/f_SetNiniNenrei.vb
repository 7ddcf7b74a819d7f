' Edits a list of names kept in the settings file CarPrn13.dat, one encoded name per line, using a
' two-column grid of name and order number. Load builds the columns with S_GridInit1 and then
' fills rows with P_FormSetGridEx1, giving each name an order of 10, 20, 30 in file order. While
' editing, the order column accepts digits only and is padded to five places. On close,
' FormClosing runs P_DataCheck and cancels the close if any named row has a non-numeric order.
' FormClosed then sorts rows by order and rewrites the file with the non-blank names in that
' sequence, so the order numbers themselves are never stored.
Option Strict Off
Option Explicit On

Public Class f_SetNiniNenrei
#Region "変数"
    ''' <summary>
    ''' Upper limit on name length. It serves both as the grid's input limit and as the cut for
    ''' names read from the file, so loaded and typed names keep the same 14-character bound.
    ''' </summary>
    Private Const ObjCnMaxLength As Integer = 14    '名称入力文字数
    ''' <summary>
    ''' Width and height recorded at load; the Resize handler never lets the form shrink below them.
    ''' </summary>
    Private ObjIntMinWidth As Integer               'フォームの最小幅
    Private ObjIntMinHeight As Integer              'フォームの最小高さ

    ''' <summary>
    ''' Column indices of the grid: 0 holds the name and 1 the order number, matching the insertion
    ''' order in S_GridInit1.
    ''' </summary>
    Enum ObjDataGridViewEx1 As Integer
        TXT_NAME = 0                                '名称
        NUM_SORT = 1                                '並び
    End Enum

    ''' <summary>
    ''' Column of the cell being edited, captured when the editing control appears so the shared
    ''' KeyPress handler knows whether to filter for digits.
    ''' </summary>
    Private colNo As Integer
    Private rowNo As Integer
    ''' <summary>
    ''' Editing text box handed out by the grid, which reuses it from cell to cell.
    ''' </summary>
    Private TextEditCtrl As DataGridViewTextBoxEditingControl

#End Region
    '********************************************************************************
    '機　能：フォームクローズイベント
    '
    '返　値：なし
    '
    '機　能：設定ファイルの書き込み
    '
    '引　数：sender - 発生source
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub f_SetNiniNenrei_FormClosed(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Errors up to the file write are ignored, so a failure while committing or sorting does
        ' not stop the save.
        On Error Resume Next

        ' With no rows at all, the form is disposed without touching the file.
        If DataGridViewEx1.RowCount <= 0 Then
            Me.Dispose()
            Exit Sub
        End If

        Dim objStrErrChk As String
        Dim objIntCount As Integer
        Dim objIntCol As Integer
        Dim objIntRow As Integer

        With DataGridViewEx1
            'Focus関連処理
            .AutoGenerateColumns = False
            ' Turning off row adding drops the empty new-row placeholder, so the loops below and
            ' the sort see only real rows.
            .AllowUserToAddRows = False
            If IsNothing(.CurrentCell) Then
                .CurrentCell = .Item(0, 0)
            End If
            objIntRow = .CurrentCell.RowIndex
            objIntCol = .CurrentCell.ColumnIndex
            .Visible = False

            ' Stepping the current cell across every visible column of the row forces any pending
            ' edit to be committed and validated before values are read; the original cell is
            ' restored afterwards.
            For objIntCount = 0 To .ColumnCount - 1
                If .Columns(objIntCount).Visible = True Then
                    .CurrentCell = .Item(objIntCount, objIntRow)
                End If
            Next

            .BeginEdit(True)
            ' Each order value is normalized to the 00000 pattern, and anything non-numeric
            ' becomes 99999 so it sorts after every typed number.
            For objIntCount = 0 To .RowCount - 1
                If IsNumeric(.Item(1, objIntCount).Value) = True Then
                    .Item(1, objIntCount).Value = MidaVoStringProc.P_NumFormatVB(.Item(1, objIntCount).Value, "00000")
                Else
                    .Item(1, objIntCount).Value = "99999"
                End If
            Next
            .EndEdit()
            .CurrentCell = .Item(objIntCol, objIntRow)
            .Visible = True

            ' With all orders held as five-character text, ascending text order matches numeric
            ' order: 00020 comes before 00100, whereas unpadded 20 would sort after 100.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

            '設定ファイルを書き込みます
            On Error GoTo WRITE_FILEC_ERR

            ' Output mode recreates the file, so its previous content is replaced by the rows
            ' written below.
            FileOpen(1, MjVariable.PubStrCurrentPath & "CarPrn13.dat", OpenMode.Output)

            For objIntCount = 0 To .RowCount - 1
                ' Appending a space before trimming makes both a Nothing cell and an all-blank
                ' cell come out empty, so such rows are left out of the file. Each kept name is
                ' encoded by MidaVoUnicode.P_StringEncode, the counterpart of the decode used on
                ' load.
                If Trim(.Item(0, objIntCount).Value & Space(1)) <> "" Then
                    PrintLine(1, MidaVoUnicode.P_StringEncode(Trim(.Item(0, objIntCount).Value & Space(1))))
                End If
            Next

            FileClose(1)

            Me.Dispose()

            Exit Sub
        End With


WRITE_FILEC_ERR:
        ' Builds the failure message from a fixed text, the runtime's description of the error and
        ' its number, each on its own line.
        objStrErrChk = "設定値の書き込みに失敗しました。" & vbCr

        objStrErrChk = objStrErrChk & ErrorToString(Err.Number) & vbCr
        objStrErrChk = objStrErrChk & Err.Number

        Call MidaVoMsgBox.S_MsgBox(objStrErrChk, "S", 1)

        On Error Resume Next

        ' File number 1 is closed here too, since the error may have come after FileOpen
        ' succeeded.
        FileClose(1)

        Me.Dispose()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Runs before FormClosed. When P_DataCheck reports a non-numeric order the close is cancelled,
    ''' so the file is written only once every named row has a numeric order.
    ''' </summary>
    Private Sub f_SetNiniNenrei_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Not P_DataCheck() Then
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    '********************************************************************************
    '機　能：KeyDownイベント
    '
    '返　値：なし
    '
    '機　能：ファンクションキー処理
    '
    '引　数：sender - 発生source
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub f_SetNiniNenrei_KeyDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim intKey As Short
        Dim intKeyData As Short
        Dim intCtrlFlag As Short

        intKey = e.KeyCode
        ' KeyData carries modifier flags above the key code, with Shift at &H10000, so dividing by
        ' &H10000 leaves zero only when no modifier is held. For example, Shift+F12 gives 1 and
        ' takes the second branch, which does nothing.
        intKeyData = e.KeyData \ &H10000
        ' Only Control on its own counts here; Control combined with Shift or Alt leaves the flag
        ' at 0 and falls to the modifier branch.
        If e.Modifiers = Keys.Control Then intCtrlFlag = 1 Else intCtrlFlag = 0

        If intCtrlFlag = 0 Then
            If intKeyData = 0 Then
                Select Case intKey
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
                    Case Keys.F11
                    ' F12 with no modifier is the only key acted on. It closes the form through
                    ' the same path as the exit button, so the check and save still run.
                    Case Keys.F12   '終了
                        Call CmdExit_Click(CmdExit, e)
                End Select
            Else
                Select Case intKey
                    Case Keys.F1
                    Case Keys.F2
                    Case Keys.F3
                    Case Keys.F4
                    Case Keys.F5
                    Case Keys.F6
                End Select
            End If
        Else
            Select Case intKey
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
                Case Keys.F11
                Case Keys.F12
            End Select
        End If

    End Sub

    '********************************************************************************
    '機　能：Loadイベント
    '
    '返　値：なし
    '
    '機　能：初期処理
    '
    '引　数：sender - 発生source
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub f_SetNiniNenrei_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "任意保険運転者限定種類設定"
        ' KeyPreview lets the form's KeyDown see function keys even while the grid has focus.
        Me.KeyPreview = True
        ' The size at load becomes the minimum size.
        ObjIntMinWidth = Me.Width
        ObjIntMinHeight = Me.Height

        ' Columns must exist before P_FormSetGridEx1 writes cells by column index.
        Call S_GridInit1()
        Call P_FormSetGridEx1()

    End Sub

    Private Sub f_SetNiniNenrei_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        On Error Resume Next

        ' Each dimension is pushed back to its load-time value independently, so the form can grow
        ' but not shrink.
        If Me.Width < ObjIntMinWidth Then
            Me.Width = ObjIntMinWidth
        End If
        If Me.Height < ObjIntMinHeight Then
            Me.Height = ObjIntMinHeight
        End If

        On Error GoTo 0

    End Sub

    '********************************************************************************
    '機　能：DataGrid_CellEnterイベント
    '
    '返　値：なし
    '
    '機　能：IMEモード設定
    '
    '引　数：sender - 発生オブジェクト
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub DataGridViewEx1_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter

        Select Case e.ColumnIndex
            Case ObjDataGridViewEx1.TXT_NAME
                ' Names get Hiragana input, while the order column disables the IME so only plain
                ' digits are typed.
                DataGridViewEx1.ImeMode = ImeMode.Hiragana
            Case Else
                DataGridViewEx1.ImeMode = ImeMode.Disable
        End Select

    End Sub

    '********************************************************************************
    '機　能：DataGrid_EditingControlShowingイベント
    '
    '返　値：なし
    '
    '機　能：KeyPressイベントの設定
    '
    '引　数：sender - 発生source
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub DataGridView1_EditingControlShowing( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewEx1.EditingControlShowing

        ' The cast relies on every column editing through a text box, which holds because
        ' S_GridInit1 creates only text box columns.
        TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)
        colNo = DataGridViewEx1.CurrentCell.ColumnIndex
        ' The grid hands out the same editing control for each edit, so removing the handler
        ' before adding it keeps a single subscription instead of adding one more per edit.
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress

    End Sub

    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Only the order column is filtered: backspace and 0 to 9 pass, and every other character
        ' is marked handled so it never reaches the cell. Name input is limited only by its
        ' maximum length.
        Select Case colNo
            Case ObjDataGridViewEx1.NUM_SORT
                Select Case e.KeyChar
                    Case vbBack, _
                    "0"c To "9"c
                    Case Else
                        e.Handled = True
                End Select
        End Select


    End Sub

    '********************************************************************************
    '機　能：DataGrid_DefaultValuesNeededイベント
    '
    '返　値：なし
    '
    '機　能：初期値設定
    '
    '引　数：sender - 発生オブジェクト
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded

        e.Row.Cells(0).Value = ""
        ' A new row starts with order 99999, so unless the user changes it the row sorts after all
        ' numbered rows on close.
        e.Row.Cells(1).Value = "99999"

    End Sub


    '********************************************************************************
    '機　能：DataGrid_CellValidatingイベント
    '
    '返　値：なし
    '
    '機　能：入力チェック
    '
    '引　数：sender - 発生オブジェクト
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub DataGridView1_CellValidating( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating

        Dim dgv As DataGridView = CType(sender, DataGridView)  'sender is DataGridView

        Select Case e.ColumnIndex
            Case ObjDataGridViewEx1.NUM_SORT
                ' An empty order also fails IsNumeric, so the order cell cannot be left blank.
                ' Cancelling keeps the focus in the cell until a number is entered.
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                    Call MidaVoMsgBox.S_MsgBox("数値を設定して下さい。", "S", 1)
                    e.Cancel = True
                End If
        End Select

        If dgv.Columns(e.ColumnIndex).Name = "Column1" AndAlso _
            e.FormattedValue.ToString = "" Then
            dgv.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
            dgv.CancelEdit()
            e.Cancel = True
        End If

    End Sub

    '********************************************************************************
    '機　能：DataGrid_CellValidatedイベント
    '
    '返　値：なし
    '
    '機　能：入力チェック
    '
    '引　数：sender - 発生オブジェクト
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub DataGridViewEx1_CellValidated( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated


        Select Case e.ColumnIndex
            Case ObjDataGridViewEx1.NUM_SORT
                ' Once a value passes validation it is rewritten in the 00000 pattern, matching
                ' the column's display format and the padding done on close.
                If IsNumeric(DataGridViewEx1.Item(1, e.RowIndex).Value) = True Then
                    DataGridViewEx1.Item(1, e.RowIndex).Value = MidaVoStringProc.P_NumFormatVB(DataGridViewEx1.Item(1, e.RowIndex).Value, "00000")
                Else
                    DataGridViewEx1.Item(1, e.RowIndex).Value = "00000"
                End If
        End Select

    End Sub

    '********************************************************************************
    '機　能：終了クリックイベント
    '
    '返　値：なし
    '
    '機　能：クリックイベント
    '
    '引　数：sender - 発生オブジェクト
    '　　　：e - イベント引数
    '********************************************************************************
    Private Sub CmdExit_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click

        Me.Close()

    End Sub

    '********************************************************************************
    '機　能：設定ファイルを読み込みDataGridへセットする
    '
    '返　値：True - 正常 / False - 異常
    '
    '機　能：設定ファイルを読み込みDataGridへセットする
    '
    '引　数：なし
    '********************************************************************************
    Private Function P_FormSetGridEx1() As Boolean

        Dim objIntCount As Integer
        Dim objStrWork As String
        Dim objIntLineCnt As Integer
        Dim objStrErrChk As String

        P_FormSetGridEx1 = False

        On Error GoTo READ_FILEC_ERR

        '処理中マウスポインタ(ビジー状態:砂時計)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        '設定ファイルを読み込みます
        FileOpen(1, MjVariable.PubStrCurrentPath & "CarPrn13.dat", OpenMode.Input, OpenAccess.Read)

        ' Only non-blank lines are counted, so a blank line in the file leaves no gap in rows or
        ' order numbers.
        objIntLineCnt = 0

        Do Until EOF(1)
            objStrWork = LineInput(1)

            If Trim(objStrWork & Space(1)) <> "" Then

                objIntLineCnt += 1

                ' Growing RowCount by one per kept line adds exactly one row, since row adding is
                ' still off from S_GridInit1.
                DataGridViewEx1.RowCount = objIntLineCnt

                ' Each line is decoded and then cut to ObjCnMaxLength characters, matching what
                ' the name column accepts.
                DataGridViewEx1.Item(0, objIntLineCnt - 1).Value = MidaVoStringProc.P_GetStringLeft(MidaVoUnicode.P_StringDecode(objStrWork), ObjCnMaxLength)
                ' Orders step by 10 in file order, which leaves room to place a row between two
                ' others, for example by typing 15 between 10 and 20. A file with lines A, blank
                ' and B yields A at 10 and B at 20.
                DataGridViewEx1.Item(1, objIntLineCnt - 1).Value = MidaVoStringProc.P_NumFormatVB(objIntLineCnt * 10, "00000")
            End If
        Loop

        DataGridViewEx1.AutoGenerateColumns = True
        ' Row adding is turned on only after loading, so the user can append names; FormClosed
        ' turns it off again before saving.
        DataGridViewEx1.AllowUserToAddRows = True

        FileClose(1)

        P_FormSetGridEx1 = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Function

READ_FILEC_ERR:

        ' A missing or unreadable file lands here. The message tells the user to set the file up
        ' from the other settings screen, and the grid is still left editable with row adding on.
        objStrErrChk = "任意保険年齢種類設定ファイルが不正です。" & vbCr
        objStrErrChk += "任意保険年齢種類設定ファイルを設定するにはこの画面を一旦閉じて" & vbCr
        objStrErrChk += "各種設定－任意保険年齢種類設定で設定を行った後に、" & vbCr
        objStrErrChk += "この画面を再度表示して下さい。" & vbCr

        Call MidaVoMsgBox.S_MsgBox(objStrErrChk, "S", 1)

        On Error Resume Next

        FileClose(1)

        DataGridViewEx1.AutoGenerateColumns = True
        DataGridViewEx1.AllowUserToAddRows = True

        P_FormSetGridEx1 = True

        Exit Function

    End Function

    '********************************************************************************
    '機　能：グリッドの初期設定
    '
    '返　値：なし
    '
    '機　能：項目の設定等を行う
    '
    '引　数：なし
    '********************************************************************************
    Private Sub S_GridInit1()
        Dim objColumnEx1 As DataGridViewTextBoxColumn
        Dim objColumnEx2 As DataGridViewTextBoxColumn

        ' Clearing first makes a repeated call rebuild the two columns rather than add more.
        DataGridViewEx1.Columns.Clear()

        '文字
        objColumnEx1 = New DataGridViewTextBoxColumn
        objColumnEx1.HeaderText = "名称"
        objColumnEx1.Name = "TextColumn1"
        objColumnEx1.Width = 150
        objColumnEx1.MinimumWidth = objColumnEx1.Width
        objColumnEx1.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        objColumnEx1.ReadOnly = False
        objColumnEx1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Typing is limited to ObjCnMaxLength, the same length that loaded names are cut to.
        objColumnEx1.MaxInputLength = ObjCnMaxLength
        DataGridViewEx1.Columns.Insert(0, objColumnEx1)

        '数字
        objColumnEx2 = New DataGridViewTextBoxColumn
        objColumnEx2.HeaderText = "並び"
        objColumnEx2.Width = 50
        objColumnEx2.MinimumWidth = objColumnEx2.Width
        objColumnEx2.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        objColumnEx2.ReadOnly = False
        ' The 00000 format pads numeric cell values for display; text values, which most code here
        ' stores, show as stored.
        objColumnEx2.DefaultCellStyle.Format = "00000"
        objColumnEx2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        objColumnEx2.Name = "TextColumn2"
        ' Width is set again here, so the column shows at 65 while its minimum stays at the
        ' earlier 50.
        objColumnEx2.Width = 65
        ' Five digits cap the order at 99999, the value given to new and non-numeric rows.
        objColumnEx2.MaxInputLength = 5
        DataGridViewEx1.Columns.Insert(1, objColumnEx2)

        'Datagridviewの制御プロパティ
        DataGridViewEx1.AutoGenerateColumns = False
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        ' Row adding stays off during loading so that setting RowCount creates only rows from the
        ' file.
        DataGridViewEx1.AllowUserToAddRows = False
        DataGridViewEx1.MultiSelect = False
        DataGridViewEx1.RowCount = 0

        'Datagridviewの外観プロパティ
        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewEx1.ColumnHeadersHeight = 30
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewEx1.RowHeadersVisible = False
        DataGridViewEx1.ScrollBars = ScrollBars.Both

    End Sub

    '********************************************************************************
    '機　能：入力チェック
    '
    '返　値：True - 正常
    '　　　：False - 異常
    '
    '機　能：入力チェックを行う
    '
    '引　数：なし
    '********************************************************************************
    Private Function P_DataCheck() As Boolean
        Dim objIntRow As Integer
        Dim objIntErrCnt As Integer
        P_DataCheck = False

        ' Moving the current cell commits any edit in progress, so the values checked below are
        ' the ones the user typed.
        Call S_GridMoveCurrentCell(DataGridViewEx1)

        objIntErrCnt = 0

        With DataGridViewEx1
            For objIntRow = 0 To .RowCount - 1
                ' Colors left by a previous failed check are cleared first.
                .Item(1, objIntRow).Style.BackColor = Color.White

                ' Rows without a name get order 0 and are not checked, since FormClosed leaves
                ' them out of the file anyway.
                If Trim(.Item(0, objIntRow).Value & Space(1)) = "" Then
                    .Item(1, objIntRow).Value = 0
                Else
                    If Not IsNumeric(Trim(.Item(1, objIntRow).Value & Space(1))) Then
                        .Item(1, objIntRow).Style.BackColor = Color.Red
                        ' The current cell ends on the last offending row, and all errors share
                        ' the one message below.
                        .CurrentCell = .Item(1, objIntRow)
                        objIntErrCnt += 1
                    End If
                End If
            Next
        End With

        If objIntErrCnt = 0 Then
            P_DataCheck = True
        Else
            Call MidaVoMsgBox.S_MsgBox("数値を設定して下さい。", "S", 1)
        End If

    End Function

    '********************************************************************************
    '機　能：DataGridView1のカレントセル設定にする
    '
    '返　値：なし
    '
    '機　能：DataGridView1のカレントセル設定にする
    '
    '引　数：InObjName （IN）対象とするDataGridView
    '********************************************************************************
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        Dim objIntColCount As Integer
        Dim objIntRowCount As Integer
        Dim objIntFocusCol As Integer
        Dim objIntFocusRow As Integer
        Dim objOldActiveCtl As Object

        On Error GoTo ERR_DATASET

        ' The active control is saved and refocused at the end, so the commit does not pull focus
        ' away from where the user was, such as the exit button.
        objOldActiveCtl = Me.ActiveControl

        ' With no current cell, reading its position raises an error, and the handler shows the
        ' error text and number instead.
        objIntFocusRow = InObjName.CurrentCell.RowIndex
        objIntFocusCol = InObjName.CurrentCell.ColumnIndex

        InObjName.Focus()

        On Error GoTo ERR_DATASET
        ' Moving through each visible cell of the row and back to the starting cell makes the grid
        ' end any edit in progress and run its validation.
        For objIntColCount = 0 To InObjName.ColumnCount - 1
            If InObjName.Item(objIntColCount, objIntFocusRow).Visible Then
                InObjName.CurrentCell = InObjName.Item(objIntColCount, objIntFocusRow)
            End If
        Next
        InObjName.CurrentCell = InObjName.Item(objIntFocusCol, objIntFocusRow)

        objOldActiveCtl.focus()

        Exit Sub

ERR_DATASET:
        ' Errors are only reported here; the caller goes on checking whatever values the grid
        ' holds.
        MsgBox(ErrorToString(Err.Number) & vbCrLf & Err.Number)
    End Sub

End Class
