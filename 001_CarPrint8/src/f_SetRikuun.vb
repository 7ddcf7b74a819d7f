''' <summary>
''' A dialog edits a list of short names, each with a sort-order number, kept one name per line in
''' CarPrn10.dat under PubStrCurrentPath. At Load, S_GridInit1 builds two columns: name in column 0
''' and sort order in column 1. P_FormSetGridEx1 then reads the file and gives each line a sort
''' value of 10, 20, 30 and so on by position. While editing, column 1 takes only digits through a
''' KeyPress handler that EditingControlShowing attaches and CellEndEdit removes. Closing first
''' passes P_DataCheck in FormClosing, which can cancel the close. FormClosed then pads the sort
''' values, sorts the rows by them and writes only the names back, so line order in the file is the
''' only place the chosen order is kept.
''' </summary>
Public Class f_SetRikuun

    'DataGridView1の縦横の座標
    Private colNo As Integer
    ''' <summary>
    ''' colNo holds the column index of the cell last entered; CellEnter sets it and
    ''' TextEditCtrl_KeyPress reads it to decide whether to filter keys.
    ''' </summary>
    Private rowNo As Integer

    '入力時文字数最大値
    Private Const ObjCnMaxLength As Integer = 4

    ' DataGridView1のコントロールのハンドル
    Private TextEditCtrl As System.Windows.Forms.DataGridViewTextBoxEditingControl

    ' DataGridView1の設定項目
    Enum ObjDataGridViewEx1
        ''' <summary>
        ''' The enum values are column indices, because S_GridInit1 inserts the columns at these
        ''' positions; elsewhere the literals 0 and 1 stand for the same columns.
        ''' </summary>
        TXT_RIKUUN
        NUM_SORT
    End Enum

    ''' <summary>
    ''' Set in Load from the form's starting size; Resize keeps the form from being made smaller
    ''' than this.
    ''' </summary>
    Dim ObjIntMinWidth As Integer
    Dim ObjIntMinHeight As Integer

    '
    '機能      :FormClosedイベント
    '
    '返り値    :なし
    '
    '機能説明  :クローズ時に設定値をファイルへ書き込む
    '
    '備考      :
    '
    '
    Private Sub f_SetRikuun_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'エラー発生時の飛び先設定
        On Error Resume Next

        Dim s As String ' 文字列

        ' With no rows, the form closes without writing, so the file keeps its earlier contents.
        If Me.DataGridViewEx1.RowCount <= 0 Then
            Me.Dispose()
            Exit Sub
        End If
        With DataGridViewEx1
            .AutoGenerateColumns = False
            ' Turning off the new-row placeholder makes RowCount count only real rows, so the
            ' placeholder is neither formatted, sorted nor written below.
            .AllowUserToAddRows = False
            ' Makes sure a current cell exists, because CurrentCell.RowIndex is read right after.
            If IsNothing(DataGridViewEx1.CurrentCell) = True Then
                .CurrentCell = DataGridViewEx1(0, 0)
            End If
        End With

        ' 現在行の取得
        ' 現在列の取得
        Dim IntRow, i, IntCol As Integer '行数,カウンタ,カレント列

        IntRow = DataGridViewEx1.CurrentCell.RowIndex
        IntCol = DataGridViewEx1.CurrentCell.ColumnIndex

        DataGridViewEx1.Visible = False

        ' 編集モードに入る
        For i = 0 To DataGridViewEx1.ColumnCount - 1
            ' Walks the current cell across every visible column of the current row, so it ends on
            ' the last visible one before BeginEdit.
            If DataGridViewEx1.Columns.Item(i).Visible = True Then
                DataGridViewEx1.CurrentCell = DataGridViewEx1(i, IntRow)
            End If
        Next i

        DataGridViewEx1.BeginEdit(True)

        ' 項目設定
        For i = 0 To DataGridViewEx1.RowCount - 1
            ' Numeric sort values are padded through P_NumFormatVB with "00000", and anything else
            ' becomes "99999" so it sorts last. Equal-width padding makes a text comparison follow
            ' numeric order: "00020" comes before "00100", whereas "20" would sort after "100".
            If IsNumeric(DataGridViewEx1(1, i).Value) = True Then
                DataGridViewEx1(1, i).Value = MidaVoStringProc.P_NumFormatVB(DataGridViewEx1(1, i).Value, "00000")
            Else
                DataGridViewEx1(1, i).Value = "99999"
            End If
        Next i

        ' 編集モードの終了
        DataGridViewEx1.EndEdit()

        ' Returns the current cell to where the user left it.
        DataGridViewEx1.CurrentCell = DataGridViewEx1(IntCol, IntRow)

        DataGridViewEx1.Visible = True
        ' DoEvents lets the grid repaint after being made visible, before the sort runs.
        System.Windows.Forms.Application.DoEvents()

        '並び順にソート
        DataGridViewEx1.Sort(DataGridViewEx1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        '飛び先を設定
        On Error GoTo L_Write1

        ' ファイルオープン
        FileOpen(1, PubStrCurrentPath & "CarPrn10.dat", OpenMode.Output)

        ' ファイル書込み
        For i = 0 To DataGridViewEx1.RowCount - 1
            ' Appending a space before Trim turns an empty cell value into "" instead of failing.
            ' Rows with a blank name are dropped from the file, and only the encoded name from
            ' column 0 is written.
            If Trim(DataGridViewEx1(0, i).Value & Space(1)) <> "" Then
                PrintLine(1, MidaVoUnicode.P_StringEncode(Trim(DataGridViewEx1(0, i).Value & Space(1))))
            End If
        Next i

        ' ファイルクローズ
        FileClose(1)


        Me.Dispose()

        Exit Sub

' Shows the error text and number, closes the file while ignoring any further error, and disposes
' the form.
L_Write1:
        s = "設定値の書き込みに失敗しました。" & vbCr
        s = s & ErrorToString(Err.Number) & vbCr & CStr(Err.Number)

        S_MsgBox(s, "S", 1)

        'エラー発生時の飛び先設定
        On Error Resume Next

        'ファイルクローズ
        FileClose(1)

        Me.Dispose()
    End Sub
    '
    '機能      :キー操作処理
    '
    '返り値    :なし
    '
    '機能説明  :キー押下時の処理
    '
    '備考      :
    '
    '
    Private Sub f_SetRikuun_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim s_Kind As Short     'キー種別
        Dim s_Code As Short     'キーコード
        Dim s_Key As Short      'キー状態

        s_Code = e.KeyCode
        ' Integer division by 65536 moves the modifier bits of KeyData down: 0 means no modifier,
        ' 1 Shift, 2 Control, 4 Alt, 3 Shift+Control.
        s_Kind = e.KeyData \ 65536

        ' s_Key is 1 only when Control is the sole modifier.
        If e.Modifiers = Keys.Control Then
            s_Key = 1
        Else
            s_Key = 0
        End If

        If s_Key = 0 Then       'ｼﾌﾄ、Altキーが押下されていない場合
            Select Case s_Kind  'キーの種類を判定
                Case 0          'Windows Keys
                    Select Case s_Code
                        Case Keys.F1         '
                        Case Keys.F2         '
                        Case Keys.F3         '
                        Case Keys.F4         '
                        Case Keys.F5         '
                        Case Keys.F6         '
                        Case Keys.F7         '
                        Case Keys.F8         '
                        Case Keys.F9         '
                        Case Keys.F10        '
                        Case Keys.F11        '
                        Case Keys.F12        'F12
                            ' F12 with no modifier acts like the exit button, which goes through
                            ' the FormClosing check.
                            CmdExit_Click(CmdExit, e)
                        Case Else
                    End Select
                Case 3          '普通のキー
                    Select Case s_Code
                        Case Keys.F1         '
                        Case Keys.F2         '
                        Case Keys.F3         '
                        Case Keys.F4         '
                        Case Keys.F5         '
                        Case Keys.F6         '
                        Case Keys.F7         '
                        Case Keys.F8         '
                        Case Keys.F9         '
                        Case Keys.F10        '
                        Case Else
                    End Select
                Case Else
            End Select

        Else                    'ｼﾌﾄ、Altキーが押下されている場合

            Select Case s_Kind      'キーの種類を判定
                Case 0              'Windows Keys
                    Select Case s_Code
                        Case Keys.F1         '
                        Case Keys.F2         '
                        Case Keys.F3         '
                        Case Keys.F4         '
                        Case Keys.F5         '
                        Case Keys.F6         '
                        Case Keys.F7         '
                        Case Keys.F8         '
                        Case Keys.F9         '
                        Case Keys.F10        '
                        Case Keys.F11        '
                        Case Keys.F12        '
    
                        Case Else
                    End Select
    
                Case 3          '普通のキー
                    Select Case s_Code
                        Case Keys.F1         '
                        Case Keys.F2         '
                        Case Keys.F3         '
                        Case Keys.F4         '
                        Case Keys.F5         '
                        Case Keys.F6         '
                        Case Keys.F7         '
                        Case Keys.F8         '
                        Case Keys.F9         '
                        Case Keys.F10        '
    
                        Case Else
                    End Select
                Case Else
            End Select
        End If
    End Sub

    Private Sub f_SetRikuun_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'エラー発生時の飛び先設定
        On Error Resume Next

        ' Resize clamps each dimension up to the minimum captured in Load.
        If Me.Width < ObjIntMinWidth Then Me.Width = ObjIntMinWidth
        If Me.Height < ObjIntMinHeight Then Me.Height = ObjIntMinHeight

        'エラー発生時の飛び先設定
        On Error GoTo 0
    End Sub
    '
    '機能      :Loadイベント
    '
    '返り値    :なし
    '
    '機能説明  :ロード時
    '
    '備考      :
    '
    '
    Private Sub f_SetRikuun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "陸運局設定"

        ' KeyPreview lets the form's KeyDown see keys before the grid does, which F12 handling
        ' needs.
        Me.KeyPreview = True

        ObjIntMinWidth = Me.Width
        ObjIntMinHeight = Me.Height

        ' The columns must exist before P_FormSetGridEx1 writes cells by index; its False result
        ' on a read error is not checked here.
        S_GridInit1()
        P_FormSetGridEx1()
    End Sub

    Private Sub f_SetRikuun_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A failed check cancels the close, so the save in FormClosed runs only after every named
        ' row has a numeric sort value.
        If P_DataCheck() = False Then e.Cancel = True : Exit Sub
    End Sub


    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter
        colNo = e.ColumnIndex
        ' Column 0 uses Hiragana IME input, while the sort column disables the IME since it takes
        ' digits only.
        Select Case e.ColumnIndex
            Case ObjDataGridViewEx1.TXT_RIKUUN
                DataGridViewEx1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Case Else
                DataGridViewEx1.ImeMode = System.Windows.Forms.ImeMode.Disable
        End Select
    End Sub

    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewEx1.EditingControlShowing
        ' 編集中コントロールのハンドルを取得
        TextEditCtrl = e.Control
        ' 編集中コントロールにキー押下イベントハンドラを登録
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
    End Sub

    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' キー入力のチェック
        Select Case colNo
            Case ObjDataGridViewEx1.NUM_SORT
                Select Case e.KeyChar
                    ' In the sort column only Backspace and 0–9 pass; every other character is
                    ' discarded by setting Handled.
                    Case ChrW(Keys.Back) '←Back Space Key
                        'Do Nothing
                    Case "0" To "9"
                        'Do Nothing
                    Case Else
                        e.Handled = True
                End Select
            Case Else
                'Do Nothing
        End Select
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEndEdit
        ' 編集中コントロールにキー押下イベントハンドラを削除
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
    End Sub

    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded
        ' A new row starts with an empty name and sort value "99999", placing it last.
        e.Row.Cells(0).Value = ""
        e.Row.Cells(1).Value = "99999"
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating
        Dim dgv As System.Windows.Forms.DataGridView = CType(sender, System.Windows.Forms.DataGridView)

        ' 数字項目チェック
        If e.ColumnIndex = 1 Then
            ' A non-numeric sort entry sets the row error, shows a message, and cancels validation
            ' so focus stays in the cell.
            If Not IsNumeric(e.FormattedValue.ToString()) Then
                DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                S_MsgBox("数値を設定して下さい。", "S", 1)
                e.Cancel = True
            End If
        End If

        ' 必須項目チェック
        If dgv.Columns(e.ColumnIndex).Name = "Column1" Then
            If e.FormattedValue.ToString() = "" Then
                dgv.Rows(e.RowIndex).ErrorText = "値が入力されていません。"
                dgv.CancelEdit()
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated
        ' セルフォーマット
        If e.ColumnIndex = 1 Then
            ' Reformats the committed value, for example "42" becomes "00042"; a non-numeric value
            ' becomes "00000".
            If IsNumeric(DataGridViewEx1(1, e.RowIndex).Value) = True Then
                DataGridViewEx1(1, e.RowIndex).Value = MidaVoStringProc.P_NumFormatVB(DataGridViewEx1(1, e.RowIndex).Value, "00000")
            Else
                DataGridViewEx1(1, e.RowIndex).Value = "00000"
            End If
        End If

    End Sub
    '
    '機能      :終了ボタン処理
    '
    '返り値    :なし
    '
    '機能説明  :終了ボタン押下時の処理
    '
    '備考      :
    '
    '
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Close raises FormClosing (the check) and then FormClosed (the save).
        Me.Close()
    End Sub

    '
    '機能       :グリッドの表示セット１
    '
    '返り値    :True=正常、False=異常
    '
    '機能説明  :
    '
    '備考      :
    '
    Private Function P_FormSetGridEx1() As Boolean

        Dim i As Integer
        Dim s As String
        Dim s1 As String
        Dim s2 As String

        ' The result stays False unless the whole file is read; the L_Read1 path never sets it to
        ' True.
        P_FormSetGridEx1 = False

        'エラー発生時の飛び先設定
        On Error GoTo L_Read1

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        'エラー発生時の飛び先設定
        On Error GoTo L_Read1
        'ファイルオープン
        FileOpen(1, PubStrCurrentPath & "CarPrn10.dat", OpenMode.Input, OpenAccess.Read)
        i = 0
        While Not EOF(1)
            'ファイルからの読込み
            s1 = LineInput(1)
            If Trim(s1 & Space(1)) <> "" Then
                i = i + 1
                ' The grid grows one row per non-blank line, so row i-1 is the row just added.
                Me.DataGridViewEx1.RowCount = i
                s1 = MidaVoUnicode.P_StringDecode(Trim(s1 & Space(1)))
                ' After decoding, only the first four characters are kept, matching the name
                ' column's input limit.
                Me.DataGridViewEx1(0, i - 1).Value = MidaVoStringProc.P_GetStringLeft(s1, 4)

                ' The sort value comes from line position: the first name gets "00010" and the
                ' second "00020", so typing 15 places a row between them.
                s2 = i * 10
                Me.DataGridViewEx1(1, i - 1).Value = MidaVoStringProc.P_NumFormatVB(s2, "00000")
            End If
        End While
        DataGridViewEx1.AutoGenerateColumns = True
        ' Turning the placeholder row on lets the user add names; FormClosed turns it off again
        ' before processing.
        DataGridViewEx1.AllowUserToAddRows = True

        ' ファイルクローズ
        FileClose(1)
        P_FormSetGridEx1 = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Function
' Even after a read failure the file is closed and adding rows is enabled, so the user can build a
' list from empty.
L_Read1:
        s = "陸運局設定ファイルが不正です。" & vbCr
        s = s & "陸運局設定ファイルを設定するにはこの画面を一旦閉じて" & vbCr
        s = s & "各種設定－陸運局設定で設定を行った後に、" & vbCr
        s = s & "この画面を再度表示して下さい。" & vbCr
        S_MsgBox(s, "S", 1)
        'エラー発生時の飛び先設定
        On Error Resume Next
        'ファイルクローズ
        FileClose(1)
        DataGridViewEx1.AutoGenerateColumns = True
        DataGridViewEx1.AllowUserToAddRows = True
    End Function
    '
    '機能       :グリッドの表示セット１
    '
    '返り値    :なし
    '
    '機能説明  :
    '
    '備考      :
    '
    Private Sub S_GridInit1()

        ' 陸運名称
        Dim ObjTxtColumnName As New DataGridViewTextBoxColumn()
        With ObjTxtColumnName
            ' The name column is 100 pixels wide and cannot be shrunk below that.
            .HeaderText = "陸運名"                              'ヘッダーテキスト
            .Name = "TextColumn1"                               'カラム名
            .Width = 100                                        'カラム幅
            .MinimumWidth = .Width                              'カラム最小幅
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None       'カラム幅固定
            .ReadOnly = False                                   '編集可能
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft 'タイトルの表示位置
            .MaxInputLength = ObjCnMaxLength                    '入力可能文字数は４文字
        End With
        ' 並び順
        Dim ObjTxtColumnSort As New DataGridViewTextBoxColumn()
        With ObjTxtColumnSort
            .HeaderText = "並び"                                'ヘッダーテキスト
            ' Width is set to 50 here and to 65 later; MinimumWidth takes the earlier 50.
            .Width = 50                                         'カラム幅
            .MinimumWidth = .Width                              'カラム最小幅
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None       'カラム幅固定
            .ReadOnly = False                                   '編集可能
            ' Format "00000" pads numeric values for display only; stored text values are padded
            ' by the handlers.
            .DefaultCellStyle.Format = "00000"                  '5桁ゼロ埋め
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '右寄せ
            .Name = "TextColumn2"                               'カラム名
            .Width = 65                                         'カラム幅
            .MaxInputLength = ObjCnMaxLength + 1                '入力可能文字数は５文字
        End With


        With DataGridViewEx1
            .Columns.Clear()
            ' Columns.Clear first means calling this again rebuilds the columns rather than adding
            ' duplicates.
            .Columns.Insert(ObjDataGridViewEx1.TXT_RIKUUN, ObjTxtColumnName)
            .Columns.Insert(ObjDataGridViewEx1.NUM_SORT, ObjTxtColumnSort)
            .AutoGenerateColumns = False                                '自動作成はしない
            ' Editing begins on a keystroke or F2, not on a single click.
            .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2        '編集モードの設定
            .AllowUserToAddRows = False                                 '行の追加を禁止
            .MultiSelect = False                                        '一行のみ選択
            .RowCount = 0
            ' column header
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   'カラム高さ大きさ可変
            .ColumnHeadersHeight = 30                                   'カラム高さ
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter    'カラムタイトルスタイル
            ' X軸のカラム幅
            .RowHeadersVisible = False                                  '行番号は表示なし
            ' Y軸のスクロールバーの表示
            .ScrollBars = ScrollBars.Both                               'スクロールバー表示
        End With
    End Sub

    ''' <summary>
    ''' Returns True when every row with a non-blank name has a numeric sort value. Each pass resets
    ''' column 1 to white, paints each bad cell red, and moves the current cell to the last bad row
    ''' found.
    ''' </summary>
    Private Function P_DataCheck() As Boolean
        Dim IntRow, i As Integer
        Dim ErrCount As Integer
        P_DataCheck = False

        ' グリッド編集フォーカス表示
        S_GridMoveCurrentCell(Me.DataGridViewEx1)

        ErrCount = 0
        For IntRow = 0 To DataGridViewEx1.RowCount - 1
            DataGridViewEx1(1, IntRow).Style.BackColor = Color.White
            If Trim(DataGridViewEx1(0, IntRow).Value & Space(1)) = "" Then
                ' A row without a name gets sort value 0 so it never fails the check; FormClosed
                ' drops it from the file.
                DataGridViewEx1(1, IntRow).Value = 0
            ElseIf Not IsNumeric(Trim(DataGridViewEx1(1, IntRow).Value & Space(1))) Then
                DataGridViewEx1(1, IntRow).Style.BackColor = Color.Red
                DataGridViewEx1.CurrentCell = DataGridViewEx1(1, IntRow)
                ErrCount = ErrCount + 1
            End If
        Next

        If ErrCount = 0 Then                    'エラーがない場合
            P_DataCheck = True
        Else
            S_MsgBox("数値を設定して下さい。", "S", 1)
        End If

    End Function


    ''' <summary>
    ''' Saves the active control and current cell, focuses the grid, moves the current cell across
    ''' the row's visible columns and back, then refocuses the saved control. Errors after the
    ''' handler is set show the error text and number in a message box.
    ''' </summary>
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As System.Windows.Forms.DataGridView)
        Dim intColCount As Integer
        Dim intRowCount As Integer
        Dim intCol As Integer
        Dim intRow As Integer
        Dim objActiveCntrol As Object

        objActiveCntrol = Me.ActiveControl

        intRow = DataGridViewEx1.CurrentCell.RowIndex
        intCol = DataGridViewEx1.CurrentCell.ColumnIndex
        InObjName.Focus()

        'エラー発生時の飛び先設定
        On Error GoTo L_PErr

        For intColCount = 0 To DataGridViewEx1.ColumnCount - 1
            If DataGridViewEx1.Item(intColCount, intRow).Visible = True Then
                DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(intColCount, intRow)
            End If
        Next
        DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(intCol, intRow)
        objActiveCntrol.focus()
        Exit Sub
        '-----ERR処理-----------------------------------
L_PErr:
        MsgBox(ErrorToString(Err.Number) & vbCr & vbLf & CStr(Err.Number))

    End Sub
End Class
