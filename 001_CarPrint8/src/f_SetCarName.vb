' Provides a car-name list dialog that works in two modes chosen by MjVariable.PubIntControl1: 0
' edits the names, any other value lets the user pick one. Names are read from CarPrn15.dat in
' PubStrCurrentPath into a grid on load, and each gets an order value of ten times its line
' position. In edit mode, FormClosing runs P_DataCheck and cancels the close when any check fails.
' After a close that passes, FormClosed reformats the order values, sorts by them and rewrites the
' file with one name per line. In select mode, S_Selected puts the chosen name into PubStrArg0 and
' closes without writing the file.
Option Explicit On

Imports System.ComponentModel
Imports CP8GETEV
Imports CP8GETNTP

Public Class f_SetCarName
    ''' <summary>
    ''' Limit on name length. It is used as the edit maximum of the name columns, as the cut-off
    ''' when names are loaded, and as the length limit in P_DataCheck. It is also the initial width
    ''' of the order column, which is later overridden to 65.
    ''' </summary>
    Private Const ObjCnMaxLength As Integer = 50


    ''' <summary>
    ''' Column index of the cell whose editing control was last shown. TextEditCtrl_KeyPress reads
    ''' it to decide whether to filter keys.
    ''' </summary>
    Private colNo As Integer
    Private rowNo As Integer
    ''' <summary>
    ''' Editing control taken from EditingControlShowing. It is kept only so its KeyPress handler
    ''' can be detached and reattached.
    ''' </summary>
    Private TextEditCtrl As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Form size captured in Load. Resize uses it as the minimum width and height.
    ''' </summary>
    Private ObjIntMinWidth As Integer
    Private ObjIntMinHeight As Integer

    Private Const ObjCnTarget As String = "車名"

    '１入力用グリッド用
    Enum ObjDataGridViewEx1 As Integer
        ''' <summary>
        ''' Column indices for edit mode. They must match the insertion positions in S_GridInit1
        ''' (name 0, order 1, old name 2). OLD_TXT_NAME holds the name as loaded, so P_DataCheck can
        ''' tell which stored name a blanked row used to have.
        ''' </summary>
        TXT_NAME = 0                                            ' 1列
        'TextBox
        NUM_SORT                                                ' 2列
        OLD_TXT_NAME                                            ' 3列
    End Enum

    '２選択用グリッド用
    Enum ObjDataGridViewEx2 As Integer
        ''' <summary>
        ''' Column indices for select mode. The button column comes first, so name and order sit one
        ''' place to the right of their edit-mode positions.
        ''' </summary>
        SEL_BTN = 0
        TXT_NAME                                                ' 1列
        'TextBox
        NUM_SORT                                                ' 2列
    End Enum



    ''' <summary>
    ''' Saves the grid back to the file after a close has passed FormClosing. Every exit path
    ''' disposes the form, so it is never reused after closing.
    ''' </summary>
    Private Sub f_SetCarName_FormClosed(ByVal sender As Object,
                                       ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim ObjStrData As String
        Dim ObjIntCol As Integer
        Dim ObjIntRow As Integer
        Dim ObjIntOriginalCol As Integer
        Dim ObjIntOriginalRow As Integer


        'グリットが0件なら終了
        If DataGridViewEx1.RowCount <= 0 Then
            ' An empty grid leaves the file untouched, so at least one row exists below and
            ' Item(0, 0) is valid.
            Me.Dispose()

            Exit Sub
        End If


        '選択の場合はなにもしないで閉じる
        If MjVariable.PubIntControl1 <> 0 Then
            ' Select mode writes nothing back. The chosen name has already been stored by
            ' S_Selected.
            Me.Dispose()

            Exit Sub
        End If

        '-------------------------
        ' 以下通常の閉じる処理
        '-------------------------
        On Error Resume Next


        DataGridViewEx1.AutoGenerateColumns = False                 'クリックで並び順が変わらないようにする

        ' Turning off user-added rows removes the blank new-row placeholder, so it is not
        ' reformatted, sorted or written out.
        DataGridViewEx1.AllowUserToAddRows = False

        'カレントセル
        If IsNothing(DataGridViewEx1.CurrentCell) Then
            ' With no current cell, the first cell becomes the anchor row. Its row and column are
            ' restored after the walk below.
            DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(0, 0)
        End If
        ObjIntOriginalRow = DataGridViewEx1.CurrentCell.RowIndex
        ObjIntOriginalCol = DataGridViewEx1.CurrentCell.ColumnIndex

        ' Stepping the current cell across every visible column of the row forces a pending edit
        ' in that row to be committed before values are read. The grid is hidden while this
        ' happens.
        DataGridViewEx1.Visible = False
        For ObjIntCol = 0 To DataGridViewEx1.ColumnCount - 1
            If DataGridViewEx1.Columns(ObjIntCol).Visible = True Then
                DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjIntCol, ObjIntOriginalRow)
            End If
        Next


        DataGridViewEx1.BeginEdit(True)

        ' Each order value is padded to seven digits. A non-numeric value becomes 9999999, so that
        ' row sorts last; for example, an empty order cell ends up after every numbered row.
        For ObjIntRow = 0 To DataGridViewEx1.RowCount - 1
            If MjVariable.PubIntControl1 = 0 Then
                If IsNumeric(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Value) Then
                    DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Value = _
                    P_NumFormatVB(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Value, "0000000")
                Else
                    DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Value = "9999999"
                End If
            Else
                If IsNumeric(DataGridViewEx1.Item(ObjDataGridViewEx2.NUM_SORT, ObjIntRow).Value) Then
                    DataGridViewEx1.Item(ObjDataGridViewEx2.NUM_SORT, ObjIntRow).Value = _
                    P_NumFormatVB(DataGridViewEx1.Item(ObjDataGridViewEx2.NUM_SORT, ObjIntRow).Value, "0000000")
                Else
                    DataGridViewEx1.Item(ObjDataGridViewEx2.NUM_SORT, ObjIntRow).Value = "9999999"
                End If
            End If
        Next ObjIntRow

        DataGridViewEx1.EndEdit()

        'TOPに戻す
        DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjIntOriginalCol, ObjIntOriginalRow)

        DataGridViewEx1.Visible = True

        '左置いて連番で並び直し　



        DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)
        ' The values are strings of equal width, so text order matches numeric order; for example
        ' "0000030" sorts before "0000100". In this path PubIntControl1 is 0, so the first branch
        ' applies.
        If MjVariable.PubIntControl1 = 0 Then
            DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx2.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)
        End If
        '--------------------------
        '　設定ファイル書き込み
        '--------------------------
        On Error GoTo ErrorHandler
        On Error GoTo ErrorHandler

        ' Output mode replaces the whole file. Names are written in the sorted grid order, and
        ' FileClose below must run before the next FileOpen with number 1.
        FileOpen(1, MjVariable.PubStrCurrentPath & "CarPrn15.dat", OpenMode.Output)


        For ObjIntRow = 0 To DataGridViewEx1.RowCount - 1

            If MjVariable.PubIntControl1 = 0 Then
                ' Rows with a blank name are skipped, which is how a name gets deleted. Edit mode
                ' passes each name through P_StringEncode; the load path passes each line through
                ' P_StringDecode.
                If Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Value & Space(1)) <> "" Then
                    PrintLine(1, P_StringEncode(Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Value & Space(1))))
                End If
            Else

                If Trim(DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, ObjIntRow).Value & Space(1)) <> "" Then
                    PrintLine(1, Trim(DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, ObjIntRow).Value & Space(1)))
                End If
            End If
        Next ObjIntRow

        FileClose(1)

        Me.Dispose()

        Exit Sub
ErrorHandler:
        ' The message carries the runtime error text and number. The file is still closed and the
        ' form disposed, so the grid contents are lost when writing fails.
        ObjStrData = "設定値の書き込みに失敗しました。" & vbCr & _
                     ErrorToString(Err.Number) & vbCr & _
                     CStr(Err.Number)
        S_MsgBox(ObjStrData, "S", 1)

        On Error Resume Next

        FileClose(1)

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' In edit mode a failed P_DataCheck keeps the form open; its red cells and message show what
    ''' to fix. Select mode always closes.
    ''' </summary>
    Private Sub f_SetCarName_FormClosing(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        If PubIntControl1 = 0 Then
            '入力チェック
            If Not P_DataCheck() Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    ' PreviewingKey処理
    Private Sub f_SetCarName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '押されたキーの取得 
        Dim KeyCode As Short = e.KeyCode
        ' Modifier flags sit above the low 16 bits of KeyData (Shift &H10000, Control &H20000, Alt
        ' &H40000). Dividing gives 1 for Shift alone, 2 for Ctrl and 3 for Shift+Ctrl; only 0 and
        ' 1 are handled below.
        Dim Shift As Short = e.KeyData \ &H10000
        Dim fncShift As Short
        '[Ctrl]ON
        If e.Modifiers = Keys.Control Then
            ' The test is true only for Ctrl alone. Ctrl+Shift takes the other branch with Shift =
            ' 3, which matches no case.
            fncShift = 1
        Else
            fncShift = 0
        End If

        'キー情報判定
        If fncShift = 0 Then
            Select Case Shift
                Case 0 '通常のキー押下
                    Select Case KeyCode
                        ' The empty cases do nothing, and VB Select Case never falls through, so
                        ' only F5 and F12 act here.
                        Case Keys.F1
                        Case Keys.F2
                        Case Keys.F3
                        Case Keys.F4
                        Case Keys.F5
                            ' F5 selects only in select mode. In edit mode it is ignored.
                            If PubIntControl1 = 0 Then
                                Exit Select
                            End If

                            If DataGridViewEx1.RowCount > 0 Then
                                If DataGridViewEx1.CurrentCell.RowIndex >= 0 Then
                                    S_Selected(DataGridViewEx1.CurrentCell.RowIndex)
                                End If
                            End If

                        Case Keys.F6
                        Case Keys.F7
                        Case Keys.F8
                        Case Keys.F9
                        Case Keys.F10
                        Case Keys.F11
                        ' F12 goes through the exit button, which calls Close, so the FormClosing
                        ' validation and the FormClosed save still apply.
                        Case Keys.F12
                            'ESCキーが押されたと見なす 
                            CmdExit_Click(CmdExit, e)
                        Case Else
                    End Select

                Case 1 'SHIFTキー押下
                    Select Case KeyCode
                        Case Keys.F1
                        Case Keys.F2
                        Case Keys.F3
                        Case Keys.F4
                        Case Keys.F5
                        Case Keys.F6
                    End Select
            End Select
        Else
            Select Case KeyCode
                Case Keys.F11
                Case Keys.F12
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
        End If
        Exit Sub
    End Sub

    Private Sub f_SetCarName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title and hint text depend on the mode. The edit hint explains that deleting means
        ' blanking a name once no car type uses it, which P_DataCheck enforces.
        If MjVariable.PubIntControl1 = 0 Then
            Me.Text = "車名 設定"
            Me.lblInfo.Text = "削除：全車種を削除してから名称を空白にする"
        Else
            Me.Text = "車名 選択・設定"
            Me.lblInfo.Text = "選択方法：選択ボタンをクリックする"
        End If


        ' Without KeyPreview, the form's KeyDown would not see function keys pressed while the
        ' grid has focus.
        Me.KeyPreview = True                                        'キーイベント（プレビュー）を使用の場合は必須

        'サイズ保存
        ObjIntMinWidth = Me.Width
        ' The size the designer opens with becomes the minimum size that Resize enforces.
        ObjIntMinHeight = Me.Height

        ' Columns must exist before loading, because P_FormSetGridEx1 writes cells by index. Its
        ' True/False result is not used here.
        S_GridInit1()

        P_FormSetGridEx1()
    End Sub

    '******************************************************************
    Private Sub f_SetCarName_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Resize

        ' Snaps the form back to its load size whenever the user shrinks it below that size.
        On Error Resume Next

        '最小サイズを指定
        If Me.Width < ObjIntMinWidth Then
            Me.Width = ObjIntMinWidth
        End If

        If Me.Height < ObjIntMinHeight Then
            Me.Height = ObjIntMinHeight
        End If

        On Error GoTo 0

    End Sub



    ''' <summary>
    ''' Switches the IME to hiragana for the name column and disables it elsewhere, so the order
    ''' column receives plain digits.
    ''' </summary>
    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                            Handles DataGridViewEx1.CellEnter


        If MjVariable.PubIntControl1 = 0 Then
            Select Case e.ColumnIndex
                Case ObjDataGridViewEx1.TXT_NAME         'ひらがな入力用に変換
                    DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Hiragana

                Case Else
                    DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Disable

            End Select
        Else
            Select Case e.ColumnIndex
                Case ObjDataGridViewEx2.TXT_NAME         'ひらがな入力用に変換
                    DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Hiragana

                Case Else
                    DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Disable

            End Select
        End If

    End Sub



    ''' <summary>
    ''' The grid reuses one editing control, so the handler is removed before it is added. Without
    ''' this, each edit session would attach another copy of the handler.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, _
                                                     e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) _
                                                     Handles DataGridViewEx1.EditingControlShowing
        ' キーを押したときのイベントハンドラ
        TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)
        colNo = DataGridViewEx1.CurrentCell.ColumnIndex
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress

    End Sub

    ''' <summary>
    ''' Filters typing in the order column down to digits and backspace. Setting Handled drops any
    ''' other character before it reaches the cell.
    ''' </summary>
    Private Sub TextEditCtrl_KeyPress(sender As Object, e As KeyPressEventArgs)

        If PubIntControl1 = 0 Then
            Select Case colNo
                Case ObjDataGridViewEx1.NUM_SORT
                    Select Case e.KeyChar
                        Case Chr(Keys.Back) '0x08 後退( < - )キー
                        Case "0"c To "9"c
                        Case Else
                            e.Handled = True
                    End Select
            End Select
        Else
            Select Case colNo
                Case ObjDataGridViewEx2.NUM_SORT
                    Select Case e.KeyChar
                        Case Chr(Keys.Back) '0x08 後退( < - )キー
                        Case "0"c To "9"c
                        Case Else
                            e.Handled = True
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A new row starts with an empty name and order 9999999, so it sorts after the existing rows
    ''' unless the user gives it a number.
    ''' </summary>
    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, _
                                                  ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) _
                                                   Handles DataGridViewEx1.DefaultValuesNeeded
        If MjVariable.PubIntControl1 = 0 Then
            e.Row.Cells(0).Value = ""
            e.Row.Cells(1).Value = "9999999"
        Else
            e.Row.Cells(1).Value = ""
            e.Row.Cells(2).Value = "9999999"

        End If

    End Sub


    Private Sub DataGridView1_CellValidating(sender As Object, _
                                             e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) _
                                             Handles DataGridViewEx1.CellValidating

        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        ' ２列の入力チェック 
        If MjVariable.PubIntControl1 = 0 AndAlso e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then
            ' In edit mode a non-numeric order entry, including an empty one, is refused. Cancel
            ' keeps the user in the cell until a number is typed or the edit is abandoned.
            If IsNumeric(e.FormattedValue.ToString()) = False Then
                Me.DataGridViewEx1.Rows(e.RowIndex).ErrorText = _
                        "数値を設定して下さい。"
                S_MsgBox("数値を設定して下さい。", "S", 1)
                e.Cancel = True
            End If
        End If


        If dgv.Columns(e.ColumnIndex).Name = "Column1" AndAlso e.FormattedValue.ToString() = "" Then

            dgv.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
            ' DataGridレベルでの入力チェック
            ' ユーザーがEscapeキーでキャンセルするとfalse

            dgv.CancelEdit()
            e.Cancel = True

        End If

    End Sub

    ''' <summary>
    ''' After an order cell passes validation, it is rewritten in the seven-digit form, e.g. 25
    ''' becomes "0000025". A non-numeric value becomes "0000000".
    ''' </summary>
    Private Sub DataGridViewEx1_CellValidated(sender As Object, _
                                             e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                             Handles DataGridViewEx1.CellValidated

        Dim ObjStrData As String


        'データをきちんとした形に変換
        If MjVariable.PubIntControl1 = 0 AndAlso e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then
            If IsNumeric(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value) Then
                ObjStrData = P_NumFormatVB(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value, "0000000")
                DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value = ObjStrData
            Else
                DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value = "0000000"
            End If
        End If


    End Sub

    ' DataGridView1のCellContentClickイベントハンドラ
    Private Sub DataGridViewEx1_CellContentClick(sender As Object, _
                                            ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                            Handles DataGridViewEx1.CellContentClick
        ' Clicks on the header row (index -1) are ignored. Only the select-mode button column,
        ' named SELECT_BTN, triggers selection, and only when the row's name is not blank.
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        ' 行番号
        If e.RowIndex < 0 Then Return

        If dgv.Columns(e.ColumnIndex).Name = "SELECT_BTN" Then
            If Trim(DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, e.RowIndex).Value & Space(1)) <> "" Then
                S_Selected(e.RowIndex)
            End If
        End If


    End Sub


    ''' <summary>
    ''' Closing through the button runs the same FormClosing and FormClosed path as the window's
    ''' close box.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    '機能：ファイルからデータを読み込んでGridにセット
    '引数：なし
    '戻値：実行結果(True:成功、False:失敗)
    Private Function P_FormSetGridEx1() As Boolean
        ' Fills the grid from CarPrn15.dat, one row per non-blank line. It returns True only when
        ' the read finishes without error.
        Dim ObjStrWork As String
        Dim ObjIntRead As Integer
        Dim ObjStrData As String
        Dim ObjStrItem As String

        ' The file is opened with this constant, while EOF, LineInput and FileClose use the
        ' literal 1. The two are the same number.
        Const ConIntFmNo As Integer = 1 'FreeNo

        P_FormSetGridEx1 = False


        '------------------------------
        'ファイルオープン
        '------------------------------
        On Error GoTo ErrorHandler

        ' The wait cursor is restored only on the success path.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor   '砂時計

        ' 読込みモードでオープン
        FileOpen(ConIntFmNo, MjVariable.PubStrCurrentPath & "CarPrn15.dat", OpenMode.Input, OpenAccess.Read)


        '----------------------
        'ファイルからデータを読み込んでGridにセット
        '----------------------
        'ヘッダ出力（初期項目分）
        ObjIntRead = 0

        ' ファイルの終わりまで、繰り返す。
        Do Until EOF(1)

            'データ取得:ファイルの読み込み

            ObjStrData = LineInput(1)

            ' 読込んだデータ内にスペースがあると終端と認識されるため、スペース１を付加する
            ObjStrData = Trim(ObjStrData & Space(1))

            If ObjStrData <> "" Then                '空白の場合は処理しない
                ObjIntRead = ObjIntRead + 1
                ' The row count grows by one for each non-blank line, so blank lines in the file
                ' leave no gaps in the grid.
                DataGridViewEx1.RowCount = ObjIntRead

                'カナ(漢字)の置き換え
                ObjStrData = P_StringDecode(ObjStrData)

                If MjVariable.PubIntControl1 = 0 Then

                    'カナ（漢字）
                    ObjStrItem = P_GetStringLeft(ObjStrData, ObjCnMaxLength)
                    DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRead - 1).Value = ObjStrItem

                    ' The order value is ten times the row position; for example, the third name
                    ' gets 30, shown as "0000030". The gaps let the user place a row between two
                    ' others by typing a value such as 25.
                    DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRead - 1).Value = _
                    P_NumFormatVB(CStr(ObjIntRead * 10), "0000000")
                    ' Keeps a copy of the loaded name. P_DataCheck uses it to check whether a name
                    ' that was cleared is still in use.
                    DataGridViewEx1.Item(ObjDataGridViewEx1.OLD_TXT_NAME, ObjIntRead - 1).Value = DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRead - 1).Value
                Else
                    'カナ（漢字）
                    ObjStrItem = P_GetStringLeft(ObjStrData, ObjCnMaxLength)
                    DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, ObjIntRead - 1).Value = ObjStrItem

                    DataGridViewEx1.Item(ObjDataGridViewEx2.NUM_SORT, ObjIntRead - 1).Value = _
                    P_NumFormatVB(CStr(ObjIntRead * 10), "0000000")
                End If

            End If
        Loop

        ' Edit mode shows a blank new row for adding names. Select mode allows no additions.
        If MjVariable.PubIntControl1 = 0 Then
            ' 一覧の場合、追加のための空行を追加し、ユーザーはボタン＋（追加クリック）で追加する。
            ' 選択の場合、ユーザーはその車名を選択する。
            DataGridViewEx1.AutoGenerateColumns = True
            DataGridViewEx1.AllowUserToAddRows = True
        Else
            DataGridViewEx1.AutoGenerateColumns = False                 'クリックで並び順が変わらないようにする
            DataGridViewEx1.AllowUserToAddRows = False
        End If

        FileClose(1) '閉じる

        P_FormSetGridEx1 = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default  '元に戻す
        Exit Function
ErrorHandler:
        ' Any error in the read, not only a missing file, ends up here with the same message.
        ' Adding rows is switched on so the list can be built from scratch.
        ObjStrWork = "車名設定ファイルがありません。" & vbCr


        S_MsgBox(ObjStrWork, "S", 1)

        On Error Resume Next

        FileClose(1) '閉じる

        DataGridViewEx1.AutoGenerateColumns = True

        DataGridViewEx1.AllowUserToAddRows = True

    End Function


    ''' <summary>
    ''' Rebuilds the columns for the current mode in the order the enums expect, then resets the
    ''' grid to zero rows. It must run before P_FormSetGridEx1 fills cells by index.
    ''' </summary>
    Private Sub S_GridInit1()
        '----------------------------
        '入力用コントロール設定
        '----------------------------
        DataGridViewEx1.Columns.Clear()
        If MjVariable.PubIntControl1 = 0 Then
            Dim objTxtStrCarName As New DataGridViewTextBoxColumn()
            With objTxtStrCarName
                .HeaderText = ObjCnTarget
                .Name = "TextColumn1"
                .Width = 200                                           '幅
                .MinimumWidth = .Width                                  '幅
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None 'サイズ自動修正
                .ReadOnly = False                               '入力可
                .DefaultCellStyle.Alignment = _
                                      DataGridViewContentAlignment.MiddleLeft '左寄せ
                .MaxInputLength = ObjCnMaxLength '入力最大桁数
            End With
            DataGridViewEx1.Columns.Insert(0, objTxtStrCarName)

            Dim objTxtIntJun As New DataGridViewTextBoxColumn()
            With objTxtIntJun
                .HeaderText = "並び"
                ' The width is first set from ObjCnMaxLength, and MinimumWidth copies that value.
                ' The later assignment of 65 changes only the width.
                .Width = ObjCnMaxLength                                           '幅
                .MinimumWidth = .Width                                  '幅
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None 'サイズ自動修正
                .ReadOnly = False
                .DefaultCellStyle.Format = "0000000"                '書式
                .DefaultCellStyle.Alignment = _
                                      DataGridViewContentAlignment.MiddleRight '右寄せ
                .Name = "TextColumn2"
                .Width = 65
                .MaxInputLength = 7                             '入力最大桁数
            End With
            DataGridViewEx1.Columns.Insert(1, objTxtIntJun)

            Dim objTxtOldStrCarName As New DataGridViewTextBoxColumn()
            With objTxtOldStrCarName
                .HeaderText = "旧設定値"
                .Name = "TextColumn3"
                .Width = 150                                           '幅
                .MinimumWidth = .Width                                  '幅
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None 'サイズ自動修正
                .ReadOnly = True                               '入力不可
                .Visible = True
                .DefaultCellStyle.Alignment = _
                                      DataGridViewContentAlignment.MiddleLeft '左寄せ
            End With
            DataGridViewEx1.Columns.Insert(2, objTxtOldStrCarName)
        Else
            ' The button text is fixed for every row by UseColumnTextForButtonValue.
            ' CellContentClick recognises the column by its name, SELECT_BTN.
            Dim objBtn As New DataGridViewButtonColumn()
            With objBtn
                .Name = "SELECT_BTN"
                .HeaderText = "選択"
                .Text = "F5:選択"
                .Width = 70
                .MinimumWidth = .Width
                .UseColumnTextForButtonValue = True
                .DefaultCellStyle.BackColor = Color.LightGray
            End With
            DataGridViewEx1.Columns.Insert(0, objBtn)

            Dim objTxtStrCarName As New DataGridViewTextBoxColumn()
            With objTxtStrCarName
                .HeaderText = "名称"
                .Name = "TextColumn1"
                .Width = 150                                           '幅
                .MinimumWidth = .Width                                  '幅
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None 'サイズ自動修正
                .ReadOnly = True                               '入力不可
                .DefaultCellStyle.Alignment = _
                                      DataGridViewContentAlignment.MiddleLeft '左寄せ
                .MaxInputLength = ObjCnMaxLength
            End With
            DataGridViewEx1.Columns.Insert(1, objTxtStrCarName)

            Dim objTxtIntJun As New DataGridViewTextBoxColumn()
            With objTxtIntJun
                .HeaderText = "並び"
                .Width = ObjCnMaxLength                                           '幅
                .MinimumWidth = .Width                                  '幅
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None 'サイズ自動修正
                .ReadOnly = False
                .DefaultCellStyle.Format = "0000000"                '書式
                .DefaultCellStyle.Alignment = _
                                      DataGridViewContentAlignment.MiddleRight '右寄せ
                .Name = "TextColumn2"
                .Width = 65
                ' This later ReadOnly assignment overrides the earlier one, so in select mode no
                ' column can be edited.
                .ReadOnly = True                               '入力不可
                .MaxInputLength = 7                             '入力最大桁数
            End With
            DataGridViewEx1.Columns.Insert(2, objTxtIntJun)
        End If


        DataGridViewEx1.AutoGenerateColumns = False                 'クリックで並び順が変わらないようにする

        ' Editing starts only on a keystroke or F2, so a click on a cell does not open the editor.
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2       '！！： ==== サイズ指定可 ====(浮かせ抑制)
        DataGridViewEx1.AllowUserToAddRows = False
        DataGridViewEx1.MultiSelect = False             'False にすると選択カーソルは一つになります

        ' Clears any rows left from before; rows are created later by setting RowCount while the
        ' file is read.
        DataGridViewEx1.RowCount = 0

        '--COLUMN
        '--------------------------------------
        '列ヘッダーの高さを変更可能として高さを長くする
        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewEx1.ColumnHeadersHeight = 30

        ' ヘッダーのテキスト列を中央ぞろいに
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' 行ヘッダーを非表示にする
        DataGridViewEx1.RowHeadersVisible = False
        DataGridViewEx1.ScrollBars = ScrollBars.Both

    End Sub

    ''' <summary>
    ''' Stores the trimmed name of the given row in PubStrArg0 when it is not blank, then closes the
    ''' form. Because this is select mode, FormClosed then disposes without writing. A blank name
    ''' leaves PubStrArg0 as it was.
    ''' </summary>
    Private Sub S_Selected(ByVal InIntRow As Integer)
        '選択されたセルを設定値に

        If Trim(DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, InIntRow).Value & Space(1)) <> "" Then
            PubStrArg0 = Trim(DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, InIntRow).Value & Space(1))
        End If


        'フォームクローズ
        Me.Close()        '終了

    End Sub


    ''' <summary>
    ''' Validates the edit grid before the form may close. First it commits the pending edit through
    ''' S_GridMoveCurrentCell. Then it marks bad cells red, and shows one combined message. It
    ''' returns False if any of these hold: a non-numeric order, a name over the length limit, a
    ''' deleted name still used by car types, duplicate names, or the reserved name.
    ''' </summary>
    Private Function P_DataCheck() As Boolean

        'チェック
        'カナ(漢字)名称　50バイト以内
        '               旧名称   空白でない

        Dim ObjStrKey() As String
        ' The key arrays are used from index 1, so index 0 stays unused. ObjIntDtAd maps each key
        ' back to its grid row.
        ReDim ObjStrKey(0)
        Dim ObjIntDtAd() As Integer
        ReDim ObjIntDtAd(0)
        Dim ObjIntRow As Integer
        Dim ObjIntCol As Integer
        Dim ObjRowCnt As Integer

        Dim ObjIntCnt1 As Integer
        Dim ObjIntCnt2 As Integer
        Dim ObjIntCnt3 As Integer
        Dim ObjIntCnt4 As Integer
        Dim ObjIntCnt5 As Integer

        Dim ObjStrData As String
        Dim ObjStrResult As String

        P_DataCheck = False
        ObjRowCnt = 0

        '行の最後にEntryで入力したときに値が取得できないなどの世代の違いを吸収

        S_GridMoveCurrentCell(DataGridViewEx1)

        ' チェック開始
        ObjIntCnt1 = 0
        ObjIntCnt3 = 0
        ObjIntCnt5 = 0


        ObjStrResult = ""

        ' Colours are reset to white first, so cells fixed since the last failed check no longer
        ' show red.
        For ObjIntRow = 0 To DataGridViewEx1.RowCount - 1
            DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Style.BackColor = Color.White
            DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Style.BackColor = Color.White

            If Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Value & Space(1)) = "" Then
                ' A blank-name row gets order 0, which sorts it ahead of every numbered row when
                ' the file is saved; its line is skipped anyway.
                DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Value = 0

                '名称が空白で新名称が欠番でないものは車種があるかチェック
                If Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.OLD_TXT_NAME, ObjIntRow).Value & Space(1)) <> "" Then
                    ' If car types still refer to the old name, clearing it is undone. The old
                    ' name is put back and marked red, and the check fails, so the name survives
                    ' in the file.
                    If P_GetKindOfCarCount(Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.OLD_TXT_NAME, ObjIntRow).Value & Space(1))) > 0 Then
                        ObjIntCnt3 = ObjIntCnt3 + 1
                        DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Value = Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.OLD_TXT_NAME, ObjIntRow).Value & Space(1))
                        DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Style.BackColor = Color.Red
                    End If
                End If

            Else
                ' Only non-blank names take part in the length, order, duplicate and reserved-name
                ' checks.
                ObjRowCnt = ObjRowCnt + 1

                ReDim Preserve ObjStrKey(ObjRowCnt)
                ReDim Preserve ObjIntDtAd(ObjRowCnt)

                ObjStrKey(ObjRowCnt) = Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Value & Space(1))
                ObjIntDtAd(ObjRowCnt) = ObjIntRow

                '名前がオーバーしていたらエラー
                If P_CheckLengthOutMsg(ObjStrKey(ObjRowCnt), ObjCnMaxLength, ObjStrResult) = False Then
                    ' Moving the current cell to each failing cell leaves the selection on the
                    ' last failure found.
                    DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow).Style.BackColor = Color.Red
                    DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntRow)
                    ObjIntCnt5 = ObjIntCnt5 + 1
                End If

                If IsNumeric(Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Value & Space(1))) = False Then

                    DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow).Style.BackColor = Color.Red
                    DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, ObjIntRow)
                    ObjIntCnt1 = ObjIntCnt1 + 1
                End If

            End If
        Next ObjIntRow


        '重複をチェック
        ObjIntCnt2 = 0

        ' Compares every pair of collected names exactly, after trimming. Each matching pair is
        ' counted, so three equal names give a count of 3, and every row involved is marked red.
        For ObjIntCol = 1 To ObjRowCnt - 1
            For ObjIntRow = ObjIntCol + 1 To ObjRowCnt
                If ObjStrKey(ObjIntCol) = ObjStrKey(ObjIntRow) Then
                    ObjIntCnt2 = ObjIntCnt2 + 1
                    DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntDtAd(ObjIntCol)).Style.BackColor = Color.Red
                    DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntDtAd(ObjIntRow)).Style.BackColor = Color.Red
                End If
            Next ObjIntRow
        Next ObjIntCol


        '--使用できない車名があるかチェック
        ObjIntCnt4 = 0

        For ObjIntCol = 1 To ObjRowCnt
            ' The reserved name is compared exactly, including its full-width spaces, so a variant
            ' with different padding is not caught here.
            If ObjStrKey(ObjIntCol) = "　未設定　" Then
                ObjIntCnt4 = ObjIntCnt4 + 1
                DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, ObjIntDtAd(ObjIntCol)).Style.BackColor = Color.Red
            End If
        Next ObjIntCol

        'canceldHD設定
        ObjStrData = ""
        ' All five counters must be zero for the check to pass.
        If ObjIntCnt1 = 0 And ObjIntCnt2 = 0 And ObjIntCnt4 = 0 And ObjIntCnt3 = 0 And ObjIntCnt5 = 0 Then
            'エラー無しの場合、OKボタン押下時の処理からCallされた場合の戻り値を設定します。
            P_DataCheck = True

        Else

            ' Messages are joined in a fixed order: order value, length, name still in use,
            ' duplicates, reserved name.
            If ObjIntCnt1 > 0 Then
                ObjStrData = "並びは数値を設定して下さい。"
            End If

            If ObjIntCnt5 > 0 Then
                If ObjStrData = "" Then
                    ' ObjStrResult holds whatever P_CheckLengthOutMsg last put into it during the
                    ' row loop.
                    ObjStrData = "車名の " & ObjStrResult & ""
                Else
                    ObjStrData = ObjStrData & vbCrLf & _
                    "車名の " & ObjStrResult & ""
                End If
            End If

            If ObjIntCnt3 > 0 Then
                If ObjStrData = "" Then
                    ObjStrData = "削除しようとした車名を設定した車種データがあります。" & vbCrLf & _
                    "削除したい車名を設定した車種を別車名に設定するか削除してから車名を削除して下さい。"
                Else
                    ObjStrData = ObjStrData & vbCrLf & _
                    "削除しようとした車名を設定した車種データがあります。" & vbCrLf & _
                    "削除したい車名を設定した車種を別車名に設定するか削除してから車名を削除して下さい。"
                End If
            End If

            If ObjIntCnt2 > 0 Then
                If ObjStrData = "" Then
                    ObjStrData = "重複した車名があります。"
                Else
                    ObjStrData = ObjStrData & vbCrLf & _
                    "重複した車名があります。"
                End If
            End If

            If ObjIntCnt4 > 0 Then
                If ObjStrData = "" Then
                    ObjStrData = "使用できない車名があります。禁止車名＝" & "　未設定　"
                Else
                    ObjStrData = ObjStrData & vbCrLf & _
                    "使用できない車名があります。禁止車名＝" & "　未設定　"
                End If
            End If

            S_MsgBox(ObjStrData, "S", 1)

            'キャンセル
            P_DataCheck = False

        End If
        Exit Function

    End Function

    ''' <summary>
    ''' Forces the grid to commit the current row's pending edit. It moves the current cell across
    ''' each visible cell of that row, then back to where it started, and finally returns focus to
    ''' the control that was active before. It expects a current cell to exist.
    ''' </summary>
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As System.Windows.Forms.DataGridView)

        Dim ObjIntCol As Integer
        Dim ObjIntWork As Integer
        Dim ObjIntWork1 As Integer
        Dim objtest As Object

        '処理開始時のフォーカス保存
        objtest = Me.ActiveControl


        ' The starting cell is recorded before focus moves, so the original position can be
        ' restored after the walk.
        ObjIntWork = InObjName.CurrentCell.RowIndex
        ObjIntWork1 = InObjName.CurrentCell.ColumnIndex

        InObjName.Focus()
        On Error GoTo ErrorHandler

        For ObjIntCol = 0 To InObjName.ColumnCount - 1
            If InObjName.Item(ObjIntCol, ObjIntWork).Visible = True Then
                InObjName.CurrentCell = InObjName.Item(ObjIntCol, ObjIntWork)
            End If
        Next

        ' Returns to the starting cell, so the user's position is unchanged when validation
        ' finishes.
        InObjName.CurrentCell = InObjName.Item(ObjIntWork1, ObjIntWork)

        'フォーカス解除
        objtest.focus()

        Exit Sub
' Any error during the cell moves is shown as the runtime text and number. Focus is then not
' returned to the saved control.
ErrorHandler:

        MsgBox(ErrorToString(Err.Number) & vbCrLf & _
            CStr(Err.Number))

    End Sub


End Class
