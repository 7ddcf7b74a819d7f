''' <summary>
''' Edits the list of names stored in CarPrn09.dat under PubStrCurrentPath through a two-column grid
''' holding a name and a three-digit ordering number. Loading decodes each nonblank line with
''' P_StringDecode, cuts it to ObjCnMaxLength characters and numbers the rows 10, 20, 30 and so on.
''' The user can rename, add or renumber rows, while keystroke filtering (colNo is shared between
''' CellEnter and the KeyPress handler) and cell validation keep the ordering column numeric.
''' Closing runs in two stages: FormClosing cancels the close while P_DataCheck finds a non-numeric
''' order, then FormClosed pads the numbers, sorts ascending by them and rewrites the file with the
''' encoded nonblank names in that order. The ordering numbers themselves are not written; only the
''' resulting line order is.
''' </summary>
Public Class f_SetHensokuki
#Region "共通変数"
    ''--グリッド制御用 2013/03/29
    Private colNo As Integer
    Private rowNo As Integer
    ''' <summary>
    ''' Kept so EditingControlShowing can detach the KeyPress handler before attaching it again,
    ''' because the grid hands out the same editing control for each edit.
    ''' </summary>
    Private TextEditCtrl As DataGridViewTextBoxEditingControl
    ''共通定数
    Private Const ObjCnMaxLength As Integer = 10 ''共通最大文字数

    ''--コンポーネントリサイズ時用　2013/03/29
    Private ObjIntMinWidth As Integer           'オリジナルAndon画面の幅
    ''' <summary>
    ''' Captured together with ObjIntMinWidth in Load, after the designer size is applied; Resize
    ''' uses the pair as a floor.
    ''' </summary>
    Private ObjIntMinHeight As Integer          'オリジナルAndon画面の高さ

    ''--DataGridViewEx1グリッドクラス定数フィールド　2013/03/29
    Public Enum ObjDataGridViewEx1
        ''' <summary>
        ''' Enum values double as column indexes, so TXT_NAME (0) and NUM_SORT (1) must match the
        ''' Insert positions used in S_GridInit1.
        ''' </summary>
        TXT_NAME
        NUM_SORT
    End Enum


#End Region

#Region "画面遷移"
    ''--画面遷移 2015/04/14
    Private Sub f_SetHensokuki_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ''---エラートラップ
        On Error Resume Next

        ''データがない場合には終了
        If DataGridViewEx1.RowCount <= 0 Then
            ' With no rows there is nothing to write, so the form is disposed and CarPrn09.dat is
            ' left as it was.
            Me.Dispose()
            Exit Sub
        End If

        ''--オートジェネレートコラムをOFFに　2013/03/29
        Me.DataGridViewEx1.AutoGenerateColumns = False
        ' Turning off the new-row placeholder removes it from RowCount, so the loops below see
        ' only real rows.
        Me.DataGridViewEx1.AllowUserToAddRows = False

        ''-----------------------------------
        ''現在のセル位置の退避
        ''-----------------------------------
        If IsNothing(DataGridViewEx1.CurrentCell) Then
            ' The saved position below needs a current cell, so top-left is used when none is set.
            DataGridViewEx1.CurrentCell = DataGridViewEx1(0, 0) ''カレントセルを左上にする
        End If

        ''--現在のセルを格納
        Dim CurrRow As Integer      ''現在の行
        Dim CurrCol As Integer      ''現在の列
        CurrRow = DataGridViewEx1.CurrentCell.RowIndex
        CurrCol = DataGridViewEx1.CurrentCell.ColumnIndex

        ''入力値チェック時にちらつかないようにする
        DataGridViewEx1.Visible = False

        Dim i As Integer ''カウンタ
        ''--セルが見える場所にしておかないと取得できない為
        For i = 0 To DataGridViewEx1.ColumnCount - 1
            ''--ボタンカラム対策
            If DataGridViewEx1.Columns.Item(i).Visible = True Then
                ' Setting CurrentCell to a hidden cell raises an error in DataGridView, so only
                ' visible columns of the current row are visited.
                DataGridViewEx1.CurrentCell = DataGridViewEx1(i, CurrRow)
            End If
        Next
        ''エディットを行モードに
        DataGridViewEx1.BeginEdit(True)

        ''数値等にはゼロパディング等フォーマットすることを追加
        For i = 0 To DataGridViewEx1.RowCount - 1

            ''数値か以外のデータにのみ実行
            If IsNumeric(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value) = True Then

                ' Padding every number to the "000" pattern gives all sort values the same width,
                ' so the text comparison in the later Sort orders them as numbers, for example 025
                ' before 100.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value = _
                P_NumFormatVB(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value, "000")

            Else
                ''ゴミデータ排除
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value = "999"
            End If
        Next i

        ''終了
        DataGridViewEx1.EndEdit()

        '----------------------------------------------------
        'グリッドにカレントセルを移動
        '-------------------------------------------------
        ''メッセージが表示されても問題が無いようにカレントセルは左上ではなく、一番始めからコラム分カレントをさせる　090403
        ''--一番左の見えるセル位置に戻す
        DataGridViewEx1.CurrentCell = DataGridViewEx1(CurrCol, CurrRow)

        ''のちらつき防止を止める
        DataGridViewEx1.Visible = True
        ' DoEvents lets the grid repaint after being made visible, before Sort reorders the rows.
        Application.DoEvents()
        ' Sorting here is what fixes the line order of the file; rows with equal numbers keep no
        ' guaranteed relative order.
        DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)

        ''--保存
        On Error GoTo ErrRtn
        ' OpenMode.Output creates or truncates the file, so every name not written below is
        ' dropped from it; file number 1 is free because P_FormSetGridEx1 closed it after loading.
        FileOpen(1, PubStrCurrentPath & "CarPrn09.dat", OpenMode.Output)

        For i = 0 To DataGridViewEx1.RowCount - 1

            ' Appending a space before Trim turns an empty (Nothing) cell into a string, and rows
            ' whose name trims to empty are skipped, which is how clearing a name deletes the
            ' entry.
            If Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, i).Value & Space(1)) <> "" Then
                ' P_StringEncode is the write-side counterpart of the P_StringDecode call in
                ' P_FormSetGridEx1.
                PrintLine(1, P_StringEncode(Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, i).Value & Space(1))))
            End If
        Next i

        FileClose(1)

        ''--終了
        Me.Dispose()
        Exit Sub

' Reached when opening or writing the file fails; the user is told with the error text and number,
' and the form still closes.
ErrRtn:

        Dim StrMsg As String
        StrMsg = "設定値の書き込みに失敗しました。" & vbCr
        StrMsg = StrMsg & ErrorToString(Err.Number) & vbCr & Err.Number
        ''--メッセージボックス表示。
        Call S_MsgBox(StrMsg, "S", 1)

        ''--例外 2009/06/25
        On Error Resume Next

        ''-- 後処理
        FileClose(1)
        ' The form is disposed on the failure path as well, so the grid edits are lost once the
        ' message is dismissed.
        Me.Dispose()
    End Sub
#End Region

    ''--入力チェック 2015/04/14
    Private Sub f_SetHensokuki_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled while any ordering value is non-numeric, so the save in FormClosed
        ' only runs on checked data.
        If Not P_DataCheck() Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

#Region "キーダウン"
    ''-- キーダウン 2015/04/14
    Private Sub f_SetHensokuki_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim CtrlFlag As Short
        Dim KeyCode2 As Short       ''押されたキーデータ
        Dim KeyData As Short        ''キーデータ
        ' Integer division by &H10000 leaves only the modifier flags (Shift, Ctrl, Alt), so
        ' KeyData is zero exactly when no modifier is held.
        KeyData = e.KeyData \ &H10000    '' Keys列挙体を上位16bit 下位16bitに変換後 下位16bitのキーコードを取得。
        KeyCode2 = e.KeyCode             ''下位16bitのキーコードも取得
        ' CtrlFlag is 1 only when Ctrl is the sole modifier; Ctrl+Shift falls into the else branch
        ' with a nonzero KeyData.
        If e.Modifiers = Keys.Control Then
            CtrlFlag = 1
        Else
            CtrlFlag = 0
        End If

        If CtrlFlag = 0 Then
            ''--↑↑↑SHIFT・CTRL・ALT OFF↑↑↑
            If KeyData = 0 Then
                ''--↓↓↓上位データなし↓↓↓
                Select Case KeyCode2
                    ' Unmodified F1 to F11 are swallowed with no action; only an unmodified F12
                    ' acts, closing through CmdExit_Click.
                    Case System.Windows.Forms.Keys.F1 To System.Windows.Forms.Keys.F11
                        ''-- F1～F11は何もしない。
                    Case System.Windows.Forms.Keys.F12
                        ''----- F12 -----
                        Call CmdExit_Click(CmdExit, e)
                End Select
            Else
                ''--↓↓↓上位データあり↓↓↓
                Select Case KeyCode2
                    Case System.Windows.Forms.Keys.F1 To System.Windows.Forms.Keys.F6
                        ''-- F1～F6は何もしない。
                End Select
            End If
        Else
            ''--↑↑↑CTRL ON↑↑↑
            Select Case KeyCode2
                ' Ctrl+F11 and Ctrl+F12 are matched but take no action.
                Case System.Windows.Forms.Keys.F11
                    ''----- Ctrl + F11 -----
                Case System.Windows.Forms.Keys.F12
                    ''----- F12 -----
                Case System.Windows.Forms.Keys.F1 To System.Windows.Forms.Keys.F10
                    ''-- F1～F10は何もしない。
            End Select
        End If
    End Sub
#End Region

#Region "初期処理"
    ''-- 初期処理 2015/04/14
    Private Sub f_SetHensokuki_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''--ウィンドウタイトルの設定
        Me.Text = "変速器設定"

        ''--キー入力を許可
        Me.KeyPreview = True

        ''--オリジナルのフォームの幅を取る　''2013/03/29
        ObjIntMinWidth = Me.Width
        ''--オリジナルのフォームの高さを取る　2013/03/29
        ObjIntMinHeight = Me.Height

        ''--グリッド用コラム指定
        S_GridInit1()

        ''--データの取得
        P_FormSetGridEx1()
    End Sub
#End Region

#Region "リサイズ"
    ''-- 前時にリサイズさせない 2015/04/14
    Private Sub f_SetHensokuki_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Errors from setting the size are ignored so the clamp never interrupts a resize.
        On Error Resume Next

        ''フォームの大きさを可変に　2013/03/29
        ''--サイズがオリジナルより小さくならない様にする
        If (Me.Width < ObjIntMinWidth) Then Me.Width = ObjIntMinWidth
        ' Width and height are clamped separately, so one dimension may grow while the other is
        ' pushed back up to its load-time size.
        If (Me.Height < ObjIntMinHeight) Then Me.Height = ObjIntMinHeight

        On Error GoTo 0
    End Sub
#End Region

#Region "セル制御"
    ''-- 半角英数制御 2015/04/14
    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter
        ''-- 行エンター時の動作 2013/03/29
        colNo = e.ColumnIndex
        ' colNo records the column being entered so TextEditCtrl_KeyPress knows which filter
        ' applies.
        Select Case e.ColumnIndex
            Case 0
                ' The name column allows the IME to be switched on; every other column disables
                ' it, matching the digits-only filter on the ordering column.
                DataGridViewEx1.ImeMode = ImeMode.Off
            Case Else
                DataGridViewEx1.ImeMode = ImeMode.Disable
        End Select
    End Sub

    ''-- 半角英数制御 2015/04/14
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewEx1.EditingControlShowing
        ''-- 編集開始時のイベント 2013/03/29
        TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)
        ' Removing first keeps the handler from being attached twice when the reused editing
        ' control is shown again, which would run the filter more than once per key.
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
    End Sub

    ''-- 入力チェック 2015/04/14
    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ''-- テキスト編集中のキープレス時のイベント　2013/04/03
        Select Case colNo
            ' Column 1 is the ordering column; only backspace and the digits 0 to 9 pass, so minus
            ' signs and decimal points cannot be typed there.
            Case 1
                Select Case e.KeyChar
                    Case Chr(&H8), "0"c To "9"c
                        ''BackSpace・数字キーならOK
                    Case Else
                        ''それ以外は入力不可
                        e.Handled = True
                End Select
        End Select
    End Sub

    ''-- デフォルト値設定 2015/04/14
    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded
        ''-- 新しい行が追加されたときのイベント 090512
        e.Row.Cells(0).Value = ""
        ' A row added by the user starts with order 999, so it is saved after every renumbered
        ' entry unless the user changes the value.
        e.Row.Cells(1).Value = "999"
    End Sub

    ''-- セルの入力チェック 2015/04/14
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating
        ''-- セルの入力チェックイベント 2013/03/29
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' Typing is already filtered, but this catches non-numeric text reaching column 1 in other
        ' ways, such as an empty cell after deletion; cancelling keeps the user in the cell.
        If e.ColumnIndex = 1 Then
            ''数値項目かチェック
            If Not IsNumeric(e.FormattedValue.ToString) Then
                DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                ''--メッセージボックス表示。
                Call S_MsgBox("数値を設定して下さい。", "S", 1)
                e.Cancel = True
            End If
        End If

        ''--Cloumn1(名称)の空白チェック。行追加を行なっている時は除く。 2013/04/03
        If dgv.Columns(e.ColumnIndex).Name = "Column1" Then
            If e.FormattedValue.ToString = "" Then
                dgv.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
                dgv.CancelEdit()
                e.Cancel = True
            End If
        End If
    End Sub

    ''-- セルの入力後の整形 2015/04/14
    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated
        ' Runs only after validation has passed, so a typed 7 is stored through the "000"
        ' formatter in the same way as loaded values.
        If e.ColumnIndex = ObjDataGridViewEx1.NUM_SORT Then
            ''数値なら
            If IsNumeric(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value) Then
                ''数値は最後にすで文字化けしないようにする
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value = _
                    P_NumFormatVB(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value, "000")
            Else
                ' A non-numeric value here becomes 000, which sorts first, unlike the 999 used on
                ' close.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, e.RowIndex).Value = "000"
            End If
        End If
    End Sub
#End Region

#Region "終了ボタン押下"
    ''-- 終了 2013/04/03
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ''--フォームのクローズ　''2013/04/03

        ''--終了　2015/04/14
        Me.Close()
    End Sub
#End Region

#Region "フォームロード・データ取得"
    ''-- データー取得 2015/04/14
    Private Function P_FormSetGridEx1() As Boolean
        Dim StrMsg As String                 'ボックスメッセージ
        Dim StoCount As Integer
        Dim StrData As String
        Dim StrNo As String                 ''項目ナンバー 2013/04/03

        ' The Boolean result reports success, but Load ignores it; failures are shown through the
        ' message box.
        P_FormSetGridEx1 = False            '戻り値

        ''--エラートラップ
        On Error GoTo ErrRtn

        ''マウスアイコンをビジー表示にする。
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ''--ファイルを開く
        FileOpen(1, PubStrCurrentPath & "CarPrn09.dat", OpenMode.Input, OpenAccess.Read)

        ' StoCount counts only nonblank lines, so blank lines in the file neither create rows nor
        ' consume numbers.
        StoCount = 0
        While EOF(1) = False                    ''ファイルの終わりか
            StrData = LineInput(1)
            If Trim(StrData & Space(1)) <> "" Then
                StoCount = StoCount + 1
                ' RowCount grows one row per accepted line so the new row index StoCount - 1
                ' exists before its cells are assigned.
                Me.DataGridViewEx1.RowCount = StoCount

                ''--データのデコード
                StrData = P_StringDecode(Trim(StrData & Space(1)))

                ''データを格納
                DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, StoCount - 1).Value = P_GetStringLeft(StrData, ObjCnMaxLength)

                ''番号(順番を100の位から格納)
                StrNo = StoCount * ObjCnMaxLength
                ' Rows are numbered in steps of ObjCnMaxLength: the third nonblank line gets 3 *
                ' 10 = 30, leaving gaps so a typed value such as 25 sorts between existing rows.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, StoCount - 1).Value = P_NumFormatVB(StrNo, "000")
            End If
        End While

        ''--オートジェネレートコラムを有効に　2013/03/29
        Me.DataGridViewEx1.AutoGenerateColumns = True
        ' The new-row placeholder is enabled only after loading, so users can append entries from
        ' here on.
        Me.DataGridViewEx1.AllowUserToAddRows = True

        FileClose(1)
        P_FormSetGridEx1 = True     ''--戻り値

        ''マウスアイコンを元に戻す。
        Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Function
' A missing or unreadable CarPrn09.dat also lands here, leaving the grid empty or partly filled.
ErrRtn:
        ''--エラーの返し
        StrMsg = "変速器設定ファイルが不正です。" & vbCr
        StrMsg = StrMsg & "変速器設定ファイルを設定するにはこの画面を一旦閉じて" & vbCr
        StrMsg = StrMsg & "各種設定－変速器設定で設定を行った後に、" & vbCr
        StrMsg = StrMsg & "この画面を再度表示して下さい。" & vbCr
        ''メッセージボックス表示。 20121113
        Call S_MsgBox(StrMsg, "S", 1)

        ''--例外 2013/03/29
        On Error Resume Next
        ''--ファイルを閉じる
        FileClose(1)

        ''--オートジェネレートコラムを有効に　2013/03/29
        Me.DataGridViewEx1.AutoGenerateColumns = True
        ' The grid stays editable after a load failure, so a new list can still be entered and
        ' saved on close.
        Me.DataGridViewEx1.AllowUserToAddRows = True

        Exit Function
    End Function
#End Region

#Region "動的初期処理"
    ''--GridEX用コラム設定関数　2013/03/29
    Private Sub S_GridInit1()
        ''列の入力文字数制限

        ''列を追加するときは、データグリッドのプロパティを設定してください
        ''コラムをクリア
        DataGridViewEx1.Columns.Clear()


        ''コラム情報
        Dim datacolum0 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        ''-- 名称 2013/03/29
        datacolum0.HeaderText = "名称"
        ' The name column is later referenced by index, so its Name value is not used by the rest
        ' of this form.
        datacolum0.Name = "TextColumn1"
        datacolum0.Width = 100
        datacolum0.MinimumWidth = datacolum0.Width
        datacolum0.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        datacolum0.ReadOnly = False
        datacolum0.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Typed names share the ObjCnMaxLength limit applied to loaded names in P_FormSetGridEx1.
        datacolum0.MaxInputLength = ObjCnMaxLength
        DataGridViewEx1.Columns.Insert(0, datacolum0)

        ''番号項目 2013/04/03
        Dim datacolum1 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        datacolum1.HeaderText = "並び"
        datacolum1.Width = 50
        datacolum1.MinimumWidth = datacolum1.Width
        datacolum1.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        datacolum1.ReadOnly = False
        datacolum1.DefaultCellStyle.Format = "000"
        datacolum1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        datacolum1.Name = "TextColumn2"
        ' This overrides the earlier width of 50, while MinimumWidth keeps the 50 copied before
        ' the override.
        datacolum1.Width = 65
        ' Three characters plus the digits-only key filter keep typed ordering values within 0 to
        ' 999.
        datacolum1.MaxInputLength = 3
        DataGridViewEx1.Columns.Insert(1, datacolum1)

        ''--オートジェネレートコラムを無効に　2013/03/29
        DataGridViewEx1.AutoGenerateColumns = False

        ' Editing starts on a keystroke or F2 rather than on entering a cell, so arrow navigation
        ' does not open editors.
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        ''新しい行がユーザーによって追加されないようにする　2013/03/29
        DataGridViewEx1.AllowUserToAddRows = False
        ''最初は列選択ではなく、単一セル選択とする　 2013/04/03
        Me.DataGridViewEx1.MultiSelect = False ''複数選択の禁止

        ' The grid starts empty; rows are created only by P_FormSetGridEx1.
        DataGridViewEx1.RowCount = 0

        ''ヘッダカラムを全体に中央揃えに
        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewEx1.ColumnHeadersHeight = 30
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ''表左端に空白の部分があるのでさらに消す　2013/04/03
        DataGridViewEx1.RowHeadersVisible = False

        ''--スクロールバー有り　2013/04/03
        DataGridViewEx1.ScrollBars = Windows.Forms.ScrollBars.Both
    End Sub
#End Region

#Region "入力チェック"
    ''--入力チェック関数　2013/04/03
    Private Function P_DataCheck() As Boolean
        Dim i As Integer                ''カウンタ
        Dim IntErrorCount As Integer    ''エラーカウント

        P_DataCheck = False
        ' Moving the current cell ends any edit in progress, so the value still being typed is
        ' committed and validated before the rows are checked.
        S_GridMoveCurrentCell(Me.DataGridViewEx1)

        IntErrorCount = 0
        For i = 0 To DataGridViewEx1.RowCount - 1
            ' Red marks from an earlier failed check are cleared first, so only rows still in
            ' error stay highlighted.
            DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Style.BackColor = Color.White
            ' Rows with a blank name have their order set to 0 instead of being checked, since
            ' such rows are skipped when the file is written.
            If Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, i).Value & Space(1)) = "" Then
                ''--名称削除
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value = 0
            ElseIf IsNumeric(Trim(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Value & Space(1))) Then
                ''--数値チェック
            Else
                ' Every bad row is coloured, but the current cell ends on the last one; with
                ' errors in rows 2 and 5, both turn red, the cursor lands on row 5 and one message
                ' is shown for the count of 2.
                DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i).Style.BackColor = Color.Red
                Me.DataGridViewEx1.CurrentCell = DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, i)
                IntErrorCount = IntErrorCount + 1
            End If
        Next i
        ''--入力チェック正常終了
        If IntErrorCount = 0 Then
            P_DataCheck = True
        Else
            Call S_MsgBox("数値を設定して下さい。", "S", 1)
        End If
    End Function
#End Region

#Region "カレントセル移動"
    ''' <summary>
    ''' Walks the current row's visible cells and then returns to the starting cell and previously
    ''' active control, so any pending edit is committed without the user's position or focus
    ''' changing.
    ''' </summary>
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        ''--現在位置にてカレントセルＯＮ　2013/04/03
        Dim ObjFocus As Object  ''現在の位置にカーソルを表示させる為
        Dim i As Integer        ''--カウンタ
        Dim CurRow As Integer
        Dim CurCol As Integer

        ''--現在位置の取得
        ObjFocus = Me.ActiveControl
        ' The row and column are read before the walk so the original cell can be restored
        ' afterwards.
        CurRow = InObjName.CurrentCell.RowIndex
        CurCol = InObjName.CurrentCell.ColumnIndex
        InObjName.Focus()

        ''--エラートラップ
        On Error GoTo ERR_RTN

        ' Hidden cells are skipped because assigning one to CurrentCell raises an error.
        For i = 0 To InObjName.ColumnCount - 1
            If InObjName.Item(i, CurRow).Visible Then
                InObjName.CurrentCell = InObjName.Item(i, CurRow)
            End If
        Next i

        ''--カレントセルの復元
        InObjName.CurrentCell = InObjName.Item(CurCol, CurRow)

        ' ObjFocus is typed Object, so focus() is a late-bound call on whichever control was
        ' active.
        ObjFocus.focus()
        Exit Sub
' Errors are reported with their text and number and then swallowed, so P_DataCheck continues
' checking after a failed move.
ERR_RTN:
        MsgBox(ErrorToString(Err.Number) & vbCrLf & Err.Number)
    End Sub
#End Region

End Class
