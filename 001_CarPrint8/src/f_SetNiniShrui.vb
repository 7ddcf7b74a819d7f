''' <summary>
''' Edits a list of names, each with a sort-order number, and stores the names in CarPrn12.dat under
''' PubStrCurrentPath. On Load, S_GridInit1 builds the name and sort columns, and P_FormSetGridEx1
''' then reads the file into them. Closing runs in two stages. FormClosing calls P_DataCheck and
''' cancels the close if any named row has a non-numeric sort value. FormClosed then pads the sort
''' values, sorts the rows ascending and rewrites the file with only the names, in that order. The
''' cell event handlers keep the sort column to digits and pad it to five places.
''' </summary>
Public Class f_SetNiniShrui

    ''' <summary>
    ''' colNo decides in TextEditCtrl_KeyPress whether the digits-only filter applies.
    ''' </summary>
    Private colNo, rowNo As Integer                                         '列座標、行座標
    'データグリッドに存在するコントロールをテーブル編集用にキャストするためのメンバー定数
    Private TextEditCtrl As DataGridViewTextBoxEditingControl               '任意保険種類名称用

    ''' <summary>
    ''' These are column indices. S_GridInit1 inserts the columns at exactly these positions, so the
    ''' values and the insert order must stay in step.
    ''' </summary>
    Enum ObjDataGridViewEx1                                                 '環境設定．データグリッドの列キュー
        TXT_NAME = 0
        NUM_SORT = 1
    End Enum
    ''' <summary>
    ''' Serves twice: as the name column's MaxInputLength, and as the step for the sort numbers
    ''' P_FormSetGridEx1 assigns on load (10, 20, 30 and so on).
    ''' </summary>
    Const ObjCnMaxLength As Integer = 10                                    '名称の最大長
    ''' <summary>
    ''' Captured from the designer size in Load; the Resize handler never lets the form shrink below
    ''' these values.
    ''' </summary>
    Dim ObjIntMinWidth As Integer                                           '最小幅
    Dim ObjIntMinHeight As Integer                                          '最小高さ

    '-------------------------------------------------------------------------------
    '　機能：フォームが閉じられる場合に発生するイベント
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub f_SetNiniShrui_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Errors during the commit, padding and sorting steps are ignored, so execution still
        ' reaches the write at LabelReadOK1.
        On Error Resume Next

        '　グリッドに件数が無い場合は、そのまま終了
        If DataGridViewEx1.RowCount <= 0 Then
            ' RowCount includes the new-row placeholder while adding rows is allowed. So this
            ' branch runs only when adding is off and no rows exist, and in that case the file is
            ' left as it was.
            Me.Dispose()
            Exit Sub
        End If

        '行数非表示設定
        DataGridViewEx1.AutoGenerateColumns = False
        '行追加非表示設定
        DataGridViewEx1.AllowUserToAddRows = False

        ' A current cell is needed because its row and column are read next and restored after the
        ' rewrite.
        If IsNothing(DataGridViewEx1.CurrentCell) = True Then
            DataGridViewEx1.CurrentCell = DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, 0)
        End If

        '現在選択中のセル行列を取得
        Dim IntCurRow As Integer                                            'グリッド処理用行数
        Dim IntCurCol As Integer                                            'グリッド処理用列数
        Dim IntCnt As Integer                                               'カウンタ

        ' The remembered position is put back at the CurrentCell assignment after EndEdit, once
        ' the values have been rewritten.
        IntCurRow = DataGridViewEx1.CurrentCell.RowIndex
        IntCurCol = DataGridViewEx1.CurrentCell.ColumnIndex

        '空白セルの値が編集中の値に置き換わってしまう為非表示
        DataGridViewEx1.Visible = False

        ' Moving the current cell across every visible column of the row ends any edit still in
        ' progress, so typed text is committed before the values are read.
        For IntCnt = 0 To DataGridViewEx1.ColumnCount - 1                   '列数分
            If DataGridViewEx1.Columns.Item(IntCnt).Visible = True Then     '列が表示の場合は
                DataGridViewEx1.CurrentCell = DataGridViewEx1(IntCnt, IntCurRow)
            End If
        Next IntCnt

        ' The padding loop runs between this BeginEdit and the EndEdit below, while the grid is
        ' hidden.
        DataGridViewEx1.BeginEdit(True)

        Dim SggStrMsg As String                                             'メッセージ

        For IntCnt = 0 To DataGridViewEx1.RowCount - 1                      '行数分
            ' A numeric sort value is padded to five digits, so 7 becomes "00007". Equal widths
            ' mean the ascending sort below orders them numerically even when compared as text.
            If IsNumeric(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Value) _
            Then                                                            '数字の場合
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Value _
                = MidaVoStringProc.P_NumFormatVB _
                (DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Value, "00000")
            Else                                                            '数字以外の場合
                ' Anything that is not a number becomes "99999", which places that row after all
                ' numeric entries.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Value = "99999"
            End If
        Next IntCnt

        ' Closes the edit opened above before the current cell is moved back.
        DataGridViewEx1.EndEdit()

        ' Returns the selection to where the user left it before the sort runs.
        DataGridViewEx1.CurrentCell = DataGridViewEx1(IntCurCol, IntCurRow)
        DataGridViewEx1.Visible = True

        ' The file holds names only, so this row order is the only part of the sort numbers that
        ' persists. The next load renumbers the rows 10, 20, 30 in this order.
        DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)

    LabelReadOK1:                                                           '書き込み処理
        ' From here an error jumps to LabelWriteError1 instead of being ignored.
        On Error GoTo LabelWriteError1
        ' OpenMode.Output recreates the file, so the old contents are replaced by the rows written
        ' below. File number 1 is also the one P_FormSetGridEx1 uses.
        FileOpen(1, PubStrCurrentPath & "CarPrn12.dat", OpenMode.Output)
        For IntCnt = 0 To DataGridViewEx1.RowCount - 1                      '行数分
            ' Appending a space before Trim turns a Nothing value into a string, so empty, blank
            ' and Nothing names all compare equal to "" and are left out of the file.
            If Trim(DataGridViewEx1.Item(0, IntCnt).Value & Space(1)) <> "" Then
                '名称が空白の行は処理をスキップする
                PrintLine(1, P_StringEncode(Trim(DataGridViewEx1.Item(0, IntCnt).Value & Space(1))))
                '前後の空白を取り除いて書き込む
            End If
        Next
        ' The form is disposed only after the file is closed, so every line is flushed.
        FileClose(1)
        Me.Dispose()

        Exit Sub                                                            '標準終了

    LabelWriteError1:                                                       'アプリケーションエラー

        ' The message shows the runtime error text and its number.
        SggStrMsg = "設定値の書き込みに失敗しました。" & vbCr
        SggStrMsg = SggStrMsg & ErrorToString(Err.Number) & vbCr & Err.Number
        S_MsgBox(SggStrMsg, "S", 1)
        ' Errors are ignored from here, so FileClose on a file that never opened does not raise
        ' again. The form is disposed either way, and the edits are lost when the write fails.
        On Error Resume Next

        FileClose(1)

        Me.Dispose()

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：フォームを閉じようとする際に発生するイベント
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :FormClosingイベントデータが格納されているCancelEventArgs
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub f_SetNiniShrui_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' FormClosing runs before FormClosed, so a failed check keeps the form open and the file
        ' is never written with invalid sort values.
        If Not P_DataCheck() Then                                           'データチェック。NGの場合終了
            e.Cancel = True                                                 'イベントをキャンセル
            Exit Sub
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：キーダウンイベント時処理
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub f_SetNiniShrui_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim aKey1 As Short                  '押されたキー
        Dim aKey2 As Short                  'Controlキー
        Dim aKey3 As Short                  '修飾キー

        aKey1 = CType(e.KeyCode, Short)                 '押されたキーが格納される
        ' KeyData keeps the modifier flags above the low 16 bits. Dividing by 65536 leaves only
        ' them: Shift gives 1, Control 2 and Alt 4, so Ctrl+F12 yields 2 and a plain key yields 0.
        aKey3 = CType(e.KeyData \ 65536, Short)         '修飾キー取得

        If e.Modifiers = Keys.Control Then
            aKey2 = 1                       'Control
        Else
            aKey2 = 0
        End If
        ' Only F12 with no modifier acts. The aKey3 check alone would already exclude Control.
        If aKey2 = 0 Then
            If aKey3 = 0 Then
                '****************************************
                '*         全モードファンクションキー   *
                '****************************************
                Select Case aKey1
                    Case Keys.F12
                        ' Going through CmdExit_Click means F12 follows the same close, validate
                        ' and save path as the button.
                        CmdExit_Click(CmdExit, e)
                    Case Else
                End Select
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：フォームロードイベント時処理
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub f_SetNiniShrui_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '------------------
        ' 初期設定
        '------------------
        'ウィンドウの最小幅・高さを現在のフォーム幅・高さに設定
        Me.Text = "任意保険種類設定"
        ' With KeyPreview on, the form receives KeyDown before the focused grid does, so F12 works
        ' while a cell has focus.
        Me.KeyPreview = True                                                'フォームキープレビュー

        ' The form's size at load time becomes its minimum size.
        ObjIntMinWidth = Me.Width                                           'フォーム幅
        ObjIntMinHeight = Me.Height                                         'フォーム高さ

        ' The columns must exist before P_FormSetGridEx1 fills cells by column index. The load
        ' result is not checked, so after a read failure the form opens with whatever rows were
        ' read.
        S_GridInit1()                                                       '.net独自　データグリッドビュー項目設定

        P_FormSetGridEx1()
    End Sub

    '---------------------------------------------------------------------------------------------
    '　機能：フォームリサイズイベント時処理
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :
    '　戻値：なし
    '---------------------------------------------------------------------------------------------
    Private Sub f_SetNiniShrui_Resize(
                    ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles MyBase.Resize
        ' Setting Width or Height here raises Resize again, and that second pass finds the size
        ' within bounds and changes nothing.
        On Error Resume Next

        If Me.Width < ObjIntMinWidth Then                                   'フォームの幅最小値以下の場合
            Me.Width = ObjIntMinWidth                                       '最小値に設定する
        End If

        If Me.Height < ObjIntMinHeight Then                                 'フォームの高さ最小値以下の場合
            Me.Height = ObjIntMinHeight                                     '最小値に設定する
        End If

        ' Restores normal error raising after the clamping.
        On Error GoTo 0
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：セルがフォーカスを受け取った際のイベント
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :列ヘッダーのインデックスが格納されているDataGridViewCellEventArgs
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter
        ' The name column has IME switched off but still usable, while every other column disables
        ' it, so no composed text reaches the sort column.
        Select Case e.ColumnIndex
            Case ObjDataGridViewEx1.TXT_NAME                                '名称列
                DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Off         'IMEオフ
            Case Else
                DataGridViewEx1.ImeMode = Windows.Forms.ImeMode.Disable     '使用不可に設定
        End Select
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：キー入力された瞬間発生するイベント(KeyDownより先に発生)
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :入力された文字が格納されているKeyPressEventArgs
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub TextEditCtrl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only when colNo equals NUM_SORT is input filtered. Backspace and 0–9 pass, and any other
        ' character is swallowed through e.Handled. Pasted text bypasses KeyPress and is checked
        ' later in CellValidating.
        Select Case colNo
            Case ObjDataGridViewEx1.NUM_SORT                                '並び列
                Select Case e.KeyChar                       '押されたキーは何か
                    Case ChrW(Keys.Back)                    'BackSpaceの場合
                        GoTo Key_OK
                    ' A character range here matches any character from "0" to "9" inclusive.
                    Case "0"c To "9"c                       '文字「0」～「9」の場合
                        GoTo Key_OK
                    Case Else
                        '入力を許さない場合
                        e.Handled = True
                        Exit Sub
                End Select
        End Select
' Both allowed cases jump here and leave e.Handled False, so the character is accepted.
Key_OK:
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：新しい行が作成された時に行の値の既定値が必要なときに発生するイベント
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :DataGridViewRowEventArgs
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded
        '-----
        '初期値
        '-----
        e.Row.Cells(ObjDataGridViewEx1.TXT_NAME).Value = ""
        ' New rows start at "99999", so unless the user changes it they sort to the end when the
        ' form closes.
        e.Row.Cells(ObjDataGridViewEx1.NUM_SORT).Value = "99999"
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：入力要求フェーズの完了に続くフォーカスが他のセルに移動し始めるときに発生するイベント
    '　引数：(INP)sender     :イベントの発生源としてTextBoxが格納されているDataGridView
    '　　　：(INP)e          :検証されるセルが格納されているDataGridViewCellValidatingEventArgs
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating
        Dim SggStrMsg As String                                             'ステータスメッセージ

        'イベントの発生源としてTextBoxが格納されているDataGridView
        Dim dgv As DataGridView = CType(sender, DataGridView)

        '並び列のセルのみをチェックする
        If (e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT) Then
            '文字のセルの場合
            If IsNumeric(e.FormattedValue.ToString()) = False Then
                ' FormattedValue is the text about to be committed. An empty or non-numeric entry
                ' such as "abc" sets the row error text, shows a message, and Cancel keeps focus
                ' in the cell.
                DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                SggStrMsg = "数値を設定して下さい。"
                S_MsgBox(SggStrMsg, "S", 1)
                '次のセルに移れないようにする
                e.Cancel = True
            End If
        End If

        If dgv.Columns(e.ColumnIndex).Name = "Column1" Then
            If e.FormattedValue.ToString = "" Then
                dgv.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
                '入力された値を元に戻す
                dgv.CancelEdit()
                e.Cancel = True
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：セルの検証が終わった時に発生するイベント
    '　引数：(INP)sender     :イベントの発生源
    '　　　：(INP)e          :列番号、行番号が格納されているDataGridViewCellEventArgs
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated
        Dim SggStrMsg As String                                             'メッセージ

        ' Runs only after validation has accepted the cell, and pads the stored value to five
        ' digits, so 25 becomes "00025".
        If e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then
            If IsNumeric(DataGridViewEx1.Item(1, e.RowIndex).Value) Then    '数字の場合
                DataGridViewEx1.Item(1, e.RowIndex).Value _
                = MidaVoStringProc.P_NumFormatVB(DataGridViewEx1.Item(1, e.RowIndex).Value, "00000")
            Else                                                            '数字以外の場合
                ' A non-numeric value here becomes "00000", which sorts first; FormClosed and new
                ' rows use "99999" instead.
                DataGridViewEx1.Item(1, e.RowIndex).Value = "00000"
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：終了ボタン処理
    '　引数：(INP)sender:      イベントソース
    '　　　：(INP)e:          イベントｵﾌﾞｼﾞｪｸﾄ
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Close raises FormClosing, which validates, and then FormClosed, which sorts and saves.
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：　一覧データを画面に設定（P_FormSetGridEx1)
    '　引数：　(INP)なし
    '　戻値：　True  = 読み込み成功
    '　　　：　False = 読み込み失敗
    '-------------------------------------------------------------------------------
    Private Function P_FormSetGridEx1() As Boolean

        Dim SggReadLine As String                                           '読込データ行
        Dim SggStrMsg As String                                             'ステータスメッセージ
        Dim SgiCounter As Integer                                           '行カウンタ
        Dim SggRtnCd As Boolean

        '未処理
        SggRtnCd = False

        ' A missing file or a read error jumps to LabelReadError1, which reports the problem and
        ' returns False.
        On Error GoTo LabelReadError1

        Cursor.Current = Cursors.WaitCursor

        On Error GoTo LabelReadError1

        ' The file is opened read-only under file number 1, which FormClosed later reuses for
        ' writing.
        FileOpen(1, PubStrCurrentPath & "CarPrn12.dat", OpenMode.Input, OpenAccess.Read)

        SgiCounter = 0
        '件数カウンタ初期化
        While Not EOF(1)
            '１行読込
            SggReadLine = LineInput(1)

            ' Blank lines are skipped and do not use up a counter value, so the rows stay numbered
            ' contiguously.
            If Trim(SggReadLine & Space(1)) <> "" Then
                SgiCounter = SgiCounter + 1                                 '件数カウンタ + 1

                ' The grid grows one row at a time, so the target row exists before its cells are
                ' set. The third name gets 3 × 10 = 30, shown as "00030". The gaps of ten let a
                ' row be moved between two others, for example 15 between 10 and 20.
                DataGridViewEx1.RowCount = SgiCounter                       'データグリッドの行数を件数にする
                ' Each line is decoded with P_StringDecode, the counterpart of the P_StringEncode
                ' used when FormClosed writes the file.
                DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, SgiCounter - 1).Value = P_StringDecode(SggReadLine)  '名称の表示
                '並び順の表示
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, SgiCounter - 1).Value _
                = MidaVoStringProc.P_NumFormatVB(CStr(SgiCounter * ObjCnMaxLength), "00000")
            End If
        End While

        ' Adding rows is turned on only after loading, which is why the new-row placeholder exists
        ' from then on.
        DataGridViewEx1.AutoGenerateColumns = True
        '行数表示設定
        DataGridViewEx1.AllowUserToAddRows = True
        '行追加表示設定
        FileClose(1)

        '未処理を処理済にする
        SggRtnCd = True

        Cursor.Current = Cursors.Default
        Return SggRtnCd                                                     '関数終了

' Rows read before the failure stay in the grid. Adding rows is still enabled, and False is
' returned.
LabelReadError1:                                                            '読込エラー時の処理
        SggStrMsg = "任意保険種類設定ファイルが不正です。" & vbCr
        SggStrMsg = SggStrMsg & "任意保険種類設定ファイルを設定するにはこの画面を一旦閉じて" & vbCr
        SggStrMsg = SggStrMsg & "各種設定－任意保険種類設定で設定を行った後に、" & vbCr
        SggStrMsg = SggStrMsg & "この画面を再度表示して下さい。" & vbCr

        S_MsgBox(SggStrMsg, "S", 1)                                         'メッセージ表示

        ' The file may never have opened, so the close error is ignored.
        On Error Resume Next
        FileClose(1)
        DataGridViewEx1.AutoGenerateColumns = True
        '行数表示設定
        DataGridViewEx1.AllowUserToAddRows = True
        '行追加表示設定

        Return SggRtnCd                                                     '未処理終了

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　.net独自　データグリッドビュー項目設定（S_GridInit1)
    '　引数：　(INP)なし
    '　戻値：　なし
    '-------------------------------------------------------------------------------
    Private Sub S_GridInit1()
        ' Clearing first removes any columns from the designer, so Insert places the two new
        ' columns at the enum positions.
        DataGridViewEx1.Columns.Clear()                                     'グリッドの項目をクリア

        '名称列
        Dim sctxtColumn1 As New DataGridViewTextBoxColumn()

        sctxtColumn1.HeaderText = "名称"
        sctxtColumn1.Name = "TextColumn1"
        sctxtColumn1.Width = 100
        sctxtColumn1.MinimumWidth = sctxtColumn1.Width
        sctxtColumn1.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        sctxtColumn1.ReadOnly = False
        sctxtColumn1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Names are limited to 10 typed characters.
        sctxtColumn1.MaxInputLength = ObjCnMaxLength

        DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.TXT_NAME, sctxtColumn1)

        '並び列
        Dim sctxtColumn2 As New DataGridViewTextBoxColumn()

        sctxtColumn2.HeaderText = "並び"
        sctxtColumn2.Width = 50
        sctxtColumn2.MinimumWidth = sctxtColumn2.Width
        sctxtColumn2.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        sctxtColumn2.ReadOnly = False
        ' The display format pads numeric values to five digits, and MaxInputLength 5 caps typed
        ' entries at 99999.
        sctxtColumn2.DefaultCellStyle.Format = "00000"
        sctxtColumn2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sctxtColumn2.Name = "TextColumn2"
        ' This second Width setting wins, while MinimumWidth keeps the value of 50 copied above.
        sctxtColumn2.Width = 65
        sctxtColumn2.MaxInputLength = 5

        DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.NUM_SORT, sctxtColumn2)

        DataGridViewEx1.AutoGenerateColumns = False                         '列自動生成しない
        ' Typing, or pressing F2, starts editing a cell. F12 is left to the form's KeyDown
        ' handler.
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2 '編集モード設定
        DataGridViewEx1.AllowUserToAddRows = False                          '行追加非表示設定
        DataGridViewEx1.MultiSelect = False                                 '複数選択不可
        ' The grid starts empty until P_FormSetGridEx1 adds the rows.
        DataGridViewEx1.RowCount = 0                                        '行数の初期値は０件

        'ヘッダ上下位置調整
        DataGridViewEx1.ColumnHeadersHeightSizeMode() = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewEx1.ColumnHeadersHeight() = 30
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridViewEx1.RowHeadersVisible = False                           '行ヘッダー列非表示

        DataGridViewEx1.ScrollBars = ScrollBars.Both

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：　データチェック（P_DataCheck)
    '　引数：　なし
    '　戻値：　True :チェックエラー無し
    '　　　：　False:チェックエラー有り
    '-------------------------------------------------------------------------------
    Private Function P_DataCheck() As Boolean
        Dim IntCnt As Integer                                               'カウンタ
        Dim IntCnt1 As Integer                                              'カウンタ
        Dim SggStrMsg As String                                             'ステータスメッセージ
        Dim intErrCnt As Integer                                            'エラー件数
        ' The result stays False unless no errors are counted. The call below commits the cell
        ' being edited first, so the check sees what the user just typed.
        P_DataCheck = False                                                 '終了コード

        'セル選択をする。
        S_GridMoveCurrentCell(DataGridViewEx1)

        intErrCnt = 0                                                       'エラーフラグ

        '数字チェック
        For IntCnt = 0 To DataGridViewEx1.RowCount - 1                      '行数繰り返し
            ' The colour is reset on every pass, so cells fixed since the last check lose their
            ' red marking.
            DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Style.BackColor = Color.White
            'データグリッドの色を白にする
            If Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, IntCnt).Value & Space(1)) = "" Then
                ' A row with a blank name gets sort value 0 and is not checked. Such rows are
                ' dropped when the file is written anyway.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Value = 0
            ElseIf IsNumeric(Trim(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Value & Space(1))) = False Then
                '数字で無ければエラーとする
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt).Style.BackColor = Color.Red
                ' The current cell moves to each failing cell in turn, so it ends on the last
                ' failing row.
                DataGridViewEx1.CurrentCell = DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, IntCnt)
                'カーソル設定
                intErrCnt = intErrCnt + 1
            End If
        Next IntCnt

        ' With one or more failures a single message is shown, and the return value of False
        ' cancels the close.
        If intErrCnt = 0 Then
            P_DataCheck = True
        Else
            SggStrMsg = "数値を設定して下さい。"
            S_MsgBox(SggStrMsg, "S", 1)
        End If

    End Function

    '---------------------------------------------------------------------------------------------
    '　機能：データグリッドビューのセル選択を確定にする    (S_GridMoveCurrentCell)
    '　引数：(INP)inobjName:     イベントソース
    '　戻値：なし
    '---------------------------------------------------------------------------------------------
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        Dim IntCnt As Integer                                               'カウンタ
        Dim Int_IdxCol As Integer
        Dim Int_IdxRow As Integer

        Dim grdObj As Object

        ' The active control is saved so focus can go back to it after the grid is used to commit
        ' the edit.
        grdObj = Me.ActiveControl

        ' With no current cell there is no edit to commit.
        If InObjName.CurrentCell Is Nothing Then Exit Sub

        Int_IdxRow = InObjName.CurrentCell.RowIndex
        Int_IdxCol = InObjName.CurrentCell.ColumnIndex

        InObjName.Focus()                                                   'フォーカスを設定する

        On Error GoTo LabelSetError1
        '------------------------
        '   行設定
        '------------------------
        For IntCnt = 0 To InObjName.ColumnCount - 1                         '列数分
            ' Each visible cell in the row becomes current in turn, which ends the edit, and the
            ' original column is then restored.
            If InObjName.Item(IntCnt, Int_IdxRow).Visible = True Then       '非表示列はカレントセルにしない。
                InObjName.CurrentCell = InObjName.Item(IntCnt, Int_IdxRow)
            End If
        Next IntCnt

        '------------------------
        '   列設定
        '------------------------
        InObjName.CurrentCell = InObjName.Item(Int_IdxCol, Int_IdxRow)      '修正場所の位置へカーソル設定
        ' A late-bound call through Object returns focus to the control that had it before.
        grdObj.focus()

        Exit Sub

LabelSetError1:                                                             '処理継続

        ' Any error is reported with its text and number, and the method ends without restoring
        ' focus.
        MsgBox(ErrorToString(Err.Number) & vbCrLf & Err.Number)

    End Sub
End Class
