' Loads staff names from CarPrn02.dat into a two-column grid of name and five-digit sort key, lets
' the user edit and reorder them, and writes them back to the same file in key order when the form
' closes. Load builds the columns with S_GridInit1 before P_FormSetGridEx1 fills the rows, giving
' keys in steps of ten. FormClosing runs P_DataCheck and keeps the form open if a named row has a
' non-numeric key. FormClosed then pads every key, sorts on it and rewrites the file with one
' encoded name per line. colNo and TextEditCtrl carry the edited column from EditingControlShowing
' to the KeyPress filter.
Option Strict Off
Option Explicit On


Public Class f_SetStaff

    '-----------------------------------------
    'GridColumns名を定数で定義
    '-----------------------------------------
    Enum ObjDataGridViewEx1
        ''' <summary>
        ''' Values are grid column indexes: the name column is 0 and the sort column is 1. Much of
        ''' the code uses the literals 0 and 1 for the same columns.
        ''' </summary>
        TXT_NAME = 0
        NUM_SORT = 1
    End Enum
    '----------------------------
    'GridCell編集用
    '----------------------------
    Dim colNo As Integer
    Dim rowNo As Integer
    ''' <summary>
    ''' Text box the grid is currently editing with. It is set on each EditingControlShowing so that
    ''' TextEditCtrl_KeyPress can filter its keys.
    ''' </summary>
    Dim TextEditCtrl As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Sets the name column's MaxInputLength and the length loaded names are cut to. It is also the
    ''' step between the initial sort keys, so the third loaded row gets 3 * 10 = 30, shown as
    ''' "00030".
    ''' </summary>
    Const ObjCnMaxLength As Integer = 10    'TextColumn1の最大桁数

    ''' <summary>
    ''' Set once in Load from the designed size. Resize uses these values as a floor.
    ''' </summary>
    Private ObjIntMinWidth As Integer   'フォーム幅（最小）
    Private ObjIntMinHeight As Integer  'フォーム高さ（最小）

    '-----------------------------------------
    '機能：フォームのクローズ処理
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub f_SetStaff_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Errors in the grid clean-up below are skipped, so the file write is still reached.
        On Error Resume Next

        Dim ii As Integer
        Dim kk As Integer
        Dim ll As Integer

        ' With no rows at all, the form is disposed and the file is left untouched.
        If DataGridViewEx1.RowCount <= 0 Then
            Call Dispose()
            Exit Sub
        End If

        'データグリッドビューの設定
        DataGridViewEx1.AutoGenerateColumns = False '列（フィールド）の自動作成は行わない。
        ' Removing the new-row placeholder means the loops and the file write below see only real
        ' rows.
        DataGridViewEx1.AllowUserToAddRows = False

        ' A current cell must exist because its row and column are saved here and restored after
        ' the loop.
        If IsNothing(DataGridViewEx1.CurrentCell) Then DataGridViewEx1.CurrentCell = DataGridViewEx1(0, 0)

        kk = DataGridViewEx1.CurrentCell.RowIndex
        ll = DataGridViewEx1.CurrentCell.ColumnIndex

        ' Moving the current cell commits any pending edit. The grid is hidden while the cell
        ' steps across each visible column of the same row, so the steps are not drawn.
        DataGridViewEx1.Visible = False
        For ii = 0 To DataGridViewEx1.ColumnCount - 1
            If DataGridViewEx1.Columns(ii).Visible Then
                DataGridViewEx1.CurrentCell = DataGridViewEx1(ii, kk)
            End If
        Next
        DataGridViewEx1.BeginEdit(True)

        ' Every key becomes a five-digit string, and a non-numeric key becomes "99999" so that row
        ' sorts last. For example, 7 becomes "00007".
        For ii = 0 To DataGridViewEx1.RowCount - 1
            If IsNumeric(DataGridViewEx1(1, ii).Value) = True Then
                DataGridViewEx1(1, ii).Value = P_NumFormatVB(DataGridViewEx1(1, ii).Value, "00000")
            Else
                DataGridViewEx1(1, ii).Value = "99999"
            End If
        Next
        DataGridViewEx1.EndEdit()
        DataGridViewEx1.CurrentCell = DataGridViewEx1(ll, kk)
        DataGridViewEx1.Visible = True
        Application.DoEvents()

        ' The sort compares column 1 as text, and the padding makes text order match number order.
        ' "00020" sorts before "00100", while "20" would sort after "100".
        DataGridViewEx1.Sort(DataGridViewEx1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        '----------------------------

        On Error GoTo L6080

        Dim WINT_LOOP As Integer
        Dim WSTR_DATA As String

        'データベース-------------------------------

        '* ファイルのオープン
        FileOpen(1, PubStrCurrentPath & "CarPrn02.dat", OpenMode.Output)

        '-------------------------------------------

        For WINT_LOOP = 0 To DataGridViewEx1.RowCount - 1
            ' Appending a space before Trim turns a Nothing value into an empty string. Rows with
            ' a blank name are not written, so clearing a name removes that entry from the file.
            If Trim(DataGridViewEx1(0, WINT_LOOP).Value & Space(1)) <> "" Then
                ' Names are written in the sorted grid order, each passed through P_StringEncode.
                ' P_FormSetGridEx1 reads them back through P_StringDecode.
                PrintLine(1, P_StringEncode(Trim(DataGridViewEx1(0, WINT_LOOP).Value & Space(1))))
            End If
        Next WINT_LOOP

        ' The file was opened for Output, so its earlier contents are replaced by exactly the
        ' lines printed above.
        FileClose(1)

        '====================================================
        '終了処理
        Call Dispose()

        '処理終了
        Exit Sub
' On a write error, the message shows the error text and number. The file is closed with errors
' ignored, and the form is still disposed.
L6080:
        '* エラー時処理
        WSTR_DATA = "設定値の書き込みに失敗しました。" & Chr(13)
        WSTR_DATA = WSTR_DATA & ErrorToString(Err().Number) & Chr(13) & Err().Number

        Call S_MsgBox(WSTR_DATA, "S", 1)

        '-------------------------------------
        'データベースのオープン中にエラーが発生した場合は必ずクローズする

        On Error Resume Next
        FileClose(1)        'ファイルのクローズ

        Call Dispose()

    End Sub

    '-----------------------------------------
    '機能：フォームのクロージング処理
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub f_SetStaff_FormClosing(ByVal sender As System.Object,
                             ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'データチェック処理
        If P_DataCheck() = False Then
            'フォームのクローズ抑止
            e.Cancel = True
            ' Cancelling keeps the form open, so the FormClosed save runs only after P_DataCheck
            ' passes.
            Exit Sub
        End If

    End Sub

    '-----------------------------------------
    '機能：キー押下時の処理
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub f_SetStaff_KeyDown(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim WINT_Ctrl As Short
        Dim WINT_KeyCode As Short
        Dim WINT_Shift As Short

        WINT_KeyCode = e.KeyCode
        ' Dividing by &H10000 shifts the modifier bits down, giving Shift = 1, Control = 2 and Alt
        ' = 4. Ctrl+Shift+F5 gives 3. Because Modifiers is then not exactly Control, that key goes
        ' to the second Select.
        WINT_Shift = e.KeyData \ &H10000 '（キーコード　上位３桁を取得）

        ' Only Control with no other modifier counts as the Ctrl branch.
        If e.Modifiers = Keys.Control Then
            WINT_Ctrl = 1
        Else
            WINT_Ctrl = 0
        End If

        'Ctrl無し
        If WINT_Ctrl = 0 Then
            If WINT_Shift = 0 Then
                Select Case WINT_KeyCode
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
                    ' F12 with no modifier is the only key acted on, and it closes the form
                    ' through CmdExit_Click. The other cases are empty.
                    Case System.Windows.Forms.Keys.F12 '終了
                        Call CmdExit_Click(CmdExit, e)
                End Select
            Else
                Select Case WINT_KeyCode
                    Case System.Windows.Forms.Keys.F1
                    Case System.Windows.Forms.Keys.F2
                    Case System.Windows.Forms.Keys.F3
                    Case System.Windows.Forms.Keys.F4
                    Case System.Windows.Forms.Keys.F5
                    Case System.Windows.Forms.Keys.F6
                End Select
            End If
            'Ctrl有り
        Else
            Select Case WINT_KeyCode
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
            End Select
        End If

    End Sub
    '■画面初期化
    '-----------------------------------------
    '機能：初回表示処理
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub f_SetStaff_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "担当者設定"
        ' KeyPreview lets the form's KeyDown see function keys even while the grid has focus.
        Me.KeyPreview = True

        ' Read before anything resizes the form, so the minimum size is the designed size.
        ObjIntMinWidth = Me.Width
        ObjIntMinHeight = Me.Height

        ' The columns must exist before P_FormSetGridEx1 writes cells by column index.
        Call S_GridInit1()
        ' The Boolean result is ignored. On a read error the grid keeps any rows loaded so far,
        ' and the add-row is enabled.
        Call P_FormSetGridEx1()
    End Sub

    '-----------------------------------------
    '機能：フォームサイズ変更処理
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub f_SetStaff_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next

        '最小幅を設定保持する
        If (Me.Width < ObjIntMinWidth) Then
            ' Setting the size here raises Resize again, but the test is then false, so the
            ' handler does not loop.
            Me.Width = ObjIntMinWidth
        End If

        If (Me.Height < ObjIntMinHeight) Then
            Me.Height = ObjIntMinHeight
        End If

        On Error GoTo 0

    End Sub

    '-----------------------------------------
    '機能：セル移動時のIMEモード切替
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                             Handles DataGridViewEx1.CellEnter
        Dim ii As Integer

        ii = e.ColumnIndex

        Select Case ii
            Case 0
                ' The name column switches the IME to Hiragana for Japanese input. Every other
                ' column disables the IME so keys arrive as plain digits.
                DataGridViewEx1.ImeMode = ImeMode.Hiragana
            Case Else
                DataGridViewEx1.ImeMode = ImeMode.Disable
        End Select

    End Sub
    '-----------------------------------------
    '機能：テキストデータの項目で半角英数のみ入力可
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewEx1.EditingControlShowing
        ' The column is stored here because the KeyPress handler receives no cell information.
        colNo = DataGridViewEx1.CurrentCell.ColumnIndex
        ' The grid can show the same editing control again for later cells. Removing the handler
        ' before adding it keeps exactly one KeyPress handler attached.
        TextEditCtrl = e.Control
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
    End Sub

    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case colNo
            ' In the sort column only Backspace and the digits 0 to 9 get through. Handled = True
            ' discards any other character.
            Case 1
                Select Case e.KeyChar
                    '空白部は入力可
                    Case System.Char.Parse(ControlChars.Back)
                    Case "0"c To "9"c
                        '数値は入力可
                    Case Else
                        e.Handled = True
                End Select
        End Select
    End Sub

    '-----------------------------------------
    '機能：行追加時の初期値設定
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded
        '"00000" , "99999"

        e.Row.Cells(0).Value = ""
        ' A new row starts with a blank name and the key "99999", so it sorts last unless the user
        ' renumbers it.
        e.Row.Cells(1).Value = "99999"

    End Sub

    '-----------------------------------------
    '機能：データチェック
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating
        Dim SentGrid As DataGridView = CType(sender, DataGridView)

        ' A non-numeric key, including an empty one, shows a message and sets e.Cancel, which
        ' keeps focus in the cell.
        If e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then
            If Not IsNumeric(e.FormattedValue.ToString()) Then
                DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                Call S_MsgBox("数値を設定して下さい。", "S", 1)
                e.Cancel = True
            End If
        End If

        If SentGrid.Columns(e.ColumnIndex).Name = "Column1" Then
            If e.FormattedValue.ToString() = "" Then
                SentGrid.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
                'セルへの入力を中止して値を元に戻す。
                SentGrid.CancelEdit()
                e.Cancel = True
            End If

        End If

    End Sub
    '-----------------------------------------
    '機能：並び列の値をフォーカスを失った時に数値をフォーマット
    '戻値：無し
    '備考：なし
    '-----------------------------------------
    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated

        '並び欄への数値フォーマット
        If e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then
            ' After the value is committed, a numeric key is padded, so 15 becomes "00015". A
            ' non-numeric key is set to "00000" here, whereas FormClosed uses "99999".
            If IsNumeric(DataGridViewEx1(1, e.RowIndex).Value) Then
                DataGridViewEx1(1, e.RowIndex).Value = P_NumFormatVB(DataGridViewEx1(1, e.RowIndex).Value, "00000")
            Else
                DataGridViewEx1(1, e.RowIndex).Value = "00000"
            End If
        End If
    End Sub

    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        ' Close triggers FormClosing (validation) and then FormClosed (save).
        Me.Close()
    End Sub

    '========================================================================================
    '   機能  :   担当者設定画面データ表示
    '   返り値:   True=OK,False=NG
    '   機能説明: 担当者設定ファイルの内容を画面に表示する。
    '   備考  :   なし
    '========================================================================================
    Private Function P_FormSetGridEx1() As Boolean
        Dim ii As Integer
        ' The result stays False unless the whole file has been read.
        P_FormSetGridEx1 = False

        Dim PstrIN1 As String
        Dim WSTR_SORT As String

        On Error GoTo L3010

        'マウスポインターを待機にする
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        'データベース-------------------------------
        On Error GoTo L3010
        ' A missing or unreadable file jumps to L3010.
        FileOpen(1, PubStrCurrentPath & "CarPrn02.dat", OpenMode.Input, OpenAccess.Read)
        ii = 0
        Do While Not EOF(1)
            PstrIN1 = LineInput(1)
            ' Blank lines are skipped and not counted, so ii numbers only the names that are kept.
            If Trim(PstrIN1 & Space(1)) <> "" Then
                ii = ii + 1
                ' Raising RowCount by one adds the row before its cells are written.
                DataGridViewEx1.RowCount = ii
                '項目名をセットする
                WSTR_SORT = P_GetStringLeft(P_StringDecode(PstrIN1 & ""), ObjCnMaxLength)
                DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, ii - 1).Value = WSTR_SORT
                ' Keys follow file order as 10, 20, 30 and so on. The gaps let the user place a
                ' name between two others, for example giving it 15 to put it between the first
                ' and second rows.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ii - 1).Value = P_NumFormatVB(ii * ObjCnMaxLength, "00000")

            End If
        Loop

        'データグリッドビューの設定
        DataGridViewEx1.AutoGenerateColumns = True
        ' The add-row is enabled only after loading, so the RowCount assignments above count only
        ' rows from the file.
        DataGridViewEx1.AllowUserToAddRows = True

        FileClose(1)
        P_FormSetGridEx1 = True
        'マウスポインタールを待機から元に戻す
        Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Function

' The message tells the user how to set up the file. The file is closed with errors ignored, and
' the add-row is enabled so names can still be typed.
L3010:
        PstrIN1 = "担当者設定ファイルが不正です。" & Chr(13)
        PstrIN1 = PstrIN1 & "担当者設定ファイルを設定するにはこの画面を一旦閉じて" & Chr(13)
        PstrIN1 = PstrIN1 & "各種設定－担当者設定を行った後に、" & Chr(13)
        PstrIN1 = PstrIN1 & "この画面を再度表示して下さい。" & Chr(13)

        Call S_MsgBox(PstrIN1, "S", 1)
        On Error Resume Next
        FileClose(1)                  'ファイルのクローズ
        'データグリッドビューの設定
        DataGridViewEx1.AutoGenerateColumns = True
        DataGridViewEx1.AllowUserToAddRows = True

        Exit Function
    End Function

    '========================================================================================
    '   機能  :   表示設定を行う
    '   返り値:   なし
    '   機能説明: 担当者設定画面のグリッドを初期化する。
    '   備考  :   なし
    '========================================================================================
    Private Sub S_GridInit1()

        'データグリッドビューの設定
        DataGridViewEx1.Columns.Clear()
        '項目名
        Dim TextColumn1 As New DataGridViewTextBoxColumn()

        With TextColumn1
            .HeaderText = "担当者名"            '項目名ヘッダー
            .Name = "TextColumn1"               'Column名
            .Width = 100                        '列幅
            ' Copying Width into MinimumWidth stops the user from narrowing the column below its
            ' starting width.
            .MinimumWidth = .Width
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .ReadOnly = False                   '編集：可
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .MaxInputLength = ObjCnMaxLength    '最大桁数
        End With
        DataGridViewEx1.Columns.Insert(0, TextColumn1)       '追加処理
        '並び
        Dim TextColumnNum As New DataGridViewTextBoxColumn()
        With TextColumnNum
            .HeaderText = "並び"                'ヘッダー名称
            .Width = 50                         '列幅
            .MinimumWidth = .Width
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .ReadOnly = False                   '編集：可
            ' This display format applies only to numeric cell values. String keys are padded by
            ' P_NumFormatVB instead.
            .DefaultCellStyle.Format = "00000"  '数値型：桁数
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '表示位置
            .Name = "TextColumn2"               'Column名
            ' This overrides the width of 50 set above. MinimumWidth stays at 50 because it was
            ' copied earlier.
            .Width = 65                         '列幅
            ' Five digits keep every typed key within the "00000" pattern, so the largest key is
            ' 99999.
            .MaxInputLength = 5                 '最大桁数
        End With
        DataGridViewEx1.Columns.Insert(1, TextColumnNum)       '追加処理
        DataGridViewEx1.AutoGenerateColumns = False     '列（フィールド）の自動作成は行わない。
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2

        '新規行追加設定
        DataGridViewEx1.AllowUserToAddRows = False
        DataGridViewEx1.MultiSelect = False
        DataGridViewEx1.RowCount = 0

        DataGridViewEx1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewEx1.ColumnHeadersHeight = 30
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewEx1.RowHeadersVisible = False
        DataGridViewEx1.ScrollBars = ScrollBars.Both

    End Sub

    '-----------------------------------------
    '機能：データグリッドビュー１のデータチェック
    '戻値：True=OK,False=NG
    '備考：なし
    '-----------------------------------------
    Private Function P_DataCheck() As Boolean
        Dim ii As Integer
        Dim WRET As Boolean = False
        Dim WINT_Error As Integer

        ' Commits any edit in progress so the checks below read the latest values.
        S_GridMoveCurrentCell(DataGridViewEx1)

        WINT_Error = 0
        For ii = 0 To DataGridViewEx1.RowCount - 1
            '設定項目が背景色を変えてる場合があるため元に戻す処理
            DataGridViewEx1(1, ii).Style.BackColor = Color.White

            If (Trim(DataGridViewEx1(0, ii).Value & Space(1)) = "") Then
                ' A row with a blank name gets key 0 and is not checked. FormClosed drops such
                ' rows from the file anyway.
                DataGridViewEx1(1, ii).Value = CInt(0)
            Else
                ' A named row with a non-numeric key is marked red and made current. When several
                ' rows fail, the last one stays current.
                If IsNumeric(Trim(DataGridViewEx1(1, ii).Value & Space(1))) = False Then
                    DataGridViewEx1(1, ii).Style.BackColor = Color.Red
                    DataGridViewEx1.CurrentCell = DataGridViewEx1(1, ii)
                    WINT_Error = WINT_Error + 1
                End If
            End If
        Next ii
        If WINT_Error = 0 Then
            WRET = True
        Else
            Call S_MsgBox("数値を設定して下さい。", "S", 1)
        End If
        Return WRET

    End Function

    ''' <summary>
    ''' Commits a pending edit by stepping the current cell across the visible cells of its row. It
    ''' then puts the cell back and returns focus to the control that was active before.
    ''' </summary>
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        Dim WobjName As Object

        Dim ii As Integer
        Dim WintRow As Integer
        Dim WintCul As Integer

        ' The active control is kept as Object, so the later focus call is late-bound, which
        ' Option Strict Off allows.
        WobjName = Me.ActiveControl
        WintRow = InObjName.CurrentCell.RowIndex
        WintCul = InObjName.CurrentCell.ColumnIndex
        InObjName.Focus()
        On Error GoTo L5000
        'フィールド毎にカーソル位置が異なることがあるため、何列目をアクティブにするか決めている。
        For ii = 0 To InObjName.ColumnCount - 1
            If InObjName(ii, WintRow).Visible Then
                InObjName.CurrentCell = InObjName(ii, WintRow)
            End If
        Next ii
        InObjName.CurrentCell = InObjName(WintCul, WintRow)
        WobjName.focus()

        Exit Sub
' On error, only the error text and number are shown, and focus is not given back.
L5000:
        MsgBox(ErrorToString(Err().Number) & vbCrLf & Err().Number)

    End Sub


End Class
