''' <summary>
''' Lets the user edit or pick vehicle kinds stored in CarPrn16.dat, a tab-separated file with a car
''' name, a kind name and a sort number on each line, all in one form whose behaviour is set by the
''' shared flag PubIntControl1 (0 = edit, anything else = pick). On load, P_GetCarKindDataToWork
''' reads the file into parallel arrays indexed from 1. S_GridInit1 then builds the column layout
''' for the mode, and P_FormSetGridEx1 fills the grid from the arrays, filtered by the car-name
''' combo. In edit mode, filter changes and the close run P_DataCheck and S_GridToWork so that grid
''' edits reach the arrays before the grid is rebuilt, and a close that passes validation then
''' rewrites the whole file through P_Update. In pick mode, F5 or a row's select button returns the
''' chosen car and kind names through PubStrArg0 and PubStrArg1 and closes the form. The hidden
''' TBL_INDEX column ties each edit-mode row to its array slot, with 0 meaning a row not yet stored.
''' </summary>
Public Class f_SetCarKind

    '/*------------------------------------------------------------------------------------*/
    '/*	DataGridView隠し変数の名称定義
    '/*------------------------------------------------------------------------------------*/
    Enum ObjDataGridViewEx1
        ''' <summary>
        ''' Column positions of the edit layout; S_GridInit1 inserts each column at its value here,
        ''' so these numbers are the grid column indexes, and the literal 2 used in CellValidating,
        ''' CellValidated and the KeyPress filter is NUM_SORT.
        ''' </summary>
        CMB_CARNAME     '   0（改修ver.1.5  車名の追加のため）
        TXT_NAME        '   1
        NUM_SORT        '   2
        TBL_INDEX       '   3
        MIX_SORT        '   4
    End Enum

    ''' <summary>
    ''' Column positions of the pick layout, also used as insert positions by S_GridInit1; SEL_BTN
    ''' is the button column named SELECT_BTN that CellContentClick looks for.
    ''' </summary>
    Enum ObjDataGridViewEx2
        SEL_BTN         '   0
        TXT_CARNAME     '   1
        TXT_NAME        '   2
        NUM_SORT        '   3
        MIX_SORT        '   4
    End Enum


    '/*------------------------------------------------------------------------------------*/
    '/*	名称定数定義
    '/*------------------------------------------------------------------------------------*/
    '   新車両追加0号対応のため、桁数を１つ増やす
    Const ObjCnMaxLength As Integer = 50
    ''' <summary>
    ''' Largest sort number, eight nines to match the eight-character sort input; it is also the
    ''' sort value given to new rows and to rows whose sort text is not numeric, which places them
    ''' after every valid entry.
    ''' </summary>
    Const ObjCnMaxNumSort As Integer = 99999999

    '   スクリーン操作対応
    Dim colNo As Integer    'テキストエディトコントロールに対する処理継続のため
    Dim rowNo As Integer    'テキストエディトコントロールに対する処理継続のため


    '   テキストエディットコントロール用
    Dim TextEditCtrl As DataGridViewTextBoxEditingControl   'エディットコントロールに使用するコントロール

    '   フォームサイズ関係
    Dim ObjIntMinWidth As Integer
    ''' <summary>
    ''' ObjIntMinWidth and ObjIntMinHeight are captured from the designer size in Load and enforced
    ''' by the Resize handler, so the form can grow but is pushed back whenever it is made smaller
    ''' than its opening size.
    ''' </summary>
    Dim ObjIntMinHeight As Integer

    '   各種メッセージタイトル（メッセージは同一なれど）
    Const ObjCnTarget As String = "車種"

    '   Gridの前回車種名記録
    Dim ObjOldHeadCarName As String

    ' 車種名配列
    Dim ObjStrCarName() As String

    ' 車種配列
    Dim ObjStrCarKindName() As String

    ' 並び順配列
    Dim ObjIntNumSort() As Integer

    ' 車種名配列
    Dim ObjIntTblMax As Integer
    ''' <summary>
    ''' Car names from P_SetComboBox_CAR_NAME_GridCombo(1), split on tabs and refreshed by each
    ''' S_GridInit1; it supplies the grid combo's items and lets P_FormSetGridEx1 show a stored car
    ''' name only when that name appears in this list.
    ''' </summary>
    Dim ObjStrCarNameTbl() As String


    '/************************************************************************/
    '/* 処理名　　　：FORM CLOSE時　　　　　　		　　　　　　　　　　　　　　　　　　　*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：                                                                   */
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：                                                       */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub f_SetCarKind_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：設定値保存ボタン押下処理 == FORM CLOSING時　　　　　　　　　　　　　　　　　　	*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：入力データチェック　後、車種リストへ追加書込み                                                                 */
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：データチェックを行い、エラーなければ車種リストへ追加書込み                                                       */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub f_SetCarKind_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Edit mode saves on every close, whether it comes from the close box, CmdExit or F12:
        ' validate, copy the grid into the arrays, reset the filter to show all records, then
        ' rewrite the file. In pick mode nothing is saved and the form simply closes.
        If PubIntControl1 = 0 Then
            '   車種設定処理

            '   入力データチェック
            If P_DataCheck() = False Then
                ' Cancelling keeps the form open with the offending cells painted red by
                ' P_DataCheck, so nothing is copied or written until the input passes.
                e.Cancel = True
                Exit Sub
            End If

            '関連変数への書き込み
            Call S_GridToWork()

            ' グリッドの内容を放棄
            CmbCarName.SelectedIndex = 0
            ' With the combo back at index 0, the rebuilt grid shows every record held in the
            ' arrays, including those the filter had hidden; P_Update repeats this reset before it
            ' writes.
            Call S_GridInit1()

            ' メモリ上で再表示
            P_FormSetGridEx1()

            ' 変更内容を保存
            If P_Update() = False Then
                ' e.Cancel is left unset here, so the form still closes after the failure message.
                Call S_MsgBox("設定値保存失敗", "S", 1)
                Exit Sub
            End If

        Else
            '   車種取得処理（メニュー表示）

        End If

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：ファンクションキー操作処理　　　　　　	　　　　　　　　　　　　　　　　	*/
    '/* 機能        ：画面操作キー操作処理                                                                */
    '/* 返り値      ：なし                  　　                                          */
    '/* 機能説明    ：＜通常操作　　入力中のデータは反映されないので注意＞                                */
    '/*                   ＜入力中のデータにも適用させたい場合は各キー内ごとに処理を記述する＞           */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/* 改造        ：平成18年02月01日                                       */ 
    '/************************************************************************/
    Private Sub f_SetCarKind_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Dim chk As Short
        Dim KeyCode As Short        '機能：キーコード Intager
        Dim Shift As Short          '機能：Shift,Ctrl,Alt キー
        Dim KeyData As Integer
        Dim zavigateErr As Integer

        '----- キーコード解析

        KeyCode = CType(e.KeyCode, Short)
        KeyData = e.KeyData
        ' Modifier flags sit above the low 16 bits of KeyData, so dividing by 65536 gives 0 with
        ' no modifier, 1 for Shift, 2 for Ctrl and 4 for Alt; for Shift+F5, KeyData is 116 + 65536
        ' = 65652, which gives 1.
        Shift = CType(KeyData \ 65536, Short)       'キーデータの上位ワードを取得

        ' chk is 1 only when Ctrl alone is held; Ctrl combined with Shift or Alt leaves chk at 0
        ' but makes Shift nonzero, so those key combinations fall into the Shift branch.
        If e.Modifiers = Keys.Control Then
            chk = 1
        Else
            chk = 0
        End If

        If (chk = 0) Then
            '----- 通常操作
            If Shift = 0 Then
                '----- 通常キー
                Select Case KeyCode
                    ' Most function keys are listed without an action; only F5 and F12 do
                    ' anything, and only when no modifier is held.
                    Case Keys.F1    '
                    Case Keys.F2    '
                    Case Keys.F3    '
                    Case Keys.F4    '
                    Case Keys.F5    '選択
                        ' F5 selects the row holding the current cell, and only in pick mode; in
                        ' edit mode the key has no effect.
                        If PubIntControl1 <> 0 Then
                            If DataGridViewEx1.RowCount > 0 Then
                                If DataGridViewEx1.CurrentCell.RowIndex >= 0 Then
                                    Call S_Selected(DataGridViewEx1.CurrentCell.RowIndex)
                                End If
                            End If
                        End If
                    Case Keys.F6
                    Case Keys.F7
                    Case Keys.F8
                    Case Keys.F9
                    Case Keys.F10
                    Case Keys.F11
                    Case Keys.F12
                        ' F12 goes through the same close as the exit button, so in edit mode it
                        ' triggers the full validate-and-save sequence in FormClosing.
                        Call CmdExit_Click(CmdExit, e)
                    Case Else
                End Select
            Else
                '----- SHIFTキー
                Select Case KeyCode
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
                    Case Else
                End Select
            End If
        Else
            '----- 処理中チェック（CTRL,ALTキー入力保留）
        End If




    End Sub

    '/************************************************************************/
    '/* 処理名　　　：FORM LOAD時　　　　　　	　　　　　　　　　　　　　　　　	*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：                                                                */
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：                                                       */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub f_SetCarKind_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The title and help line show which mode is active; in edit mode a kind is deleted by
        ' clearing its name, which S_GridToWork turns into an emptied array slot.
        If PubIntControl1 = 0 Then
            Me.Text = "車種 設定"
            lblInfo.Text = "削除：車種名称を空白にする"
        Else
            Me.Text = "車種 選択・設定"
            lblInfo.Text = "選択方法：選択ボタンをクリックする"
        End If
        ' スクリーン操作対応設定
        Me.KeyPreview = True

        ' フォームの大きさを変更されないようにサイズを保持
        ObjIntMinWidth = Me.Width
        ' The designer size becomes the minimum enforced by f_SetCarKind_Resize.
        ObjIntMinHeight = Me.Height

        Dim forInc As Integer

        ' メーカーはテーブルにない
        Call S_SetComboBox_CAR_NAME(CmbCarName, 0)

        ' Edit mode starts unfiltered; pick mode preselects the car name passed in PubStrArg2 when
        ' the combo contains it.
        If PubIntControl1 = 0 Then
            CmbCarName.SelectedIndex = 0
        Else
            ' Appending a space before Trim turns a Nothing string into a blank one, so the test
            ' works whether or not the caller set PubStrArg2; the same idiom is used on grid cell
            ' values throughout. A result of -1 from P_SearchComboText means no match, and the
            ' list falls back to index 0.
            If Trim(PubStrArg2 + Space(1)) <> "" Then
                forInc = P_SearchComboText(CmbCarName, PubStrArg2)
                If forInc = -1 Then
                    CmbCarName.SelectedIndex = 0
                Else
                    CmbCarName.SelectedIndex = forInc
                End If
            Else
                CmbCarName.SelectedIndex = 0
            End If
        End If
        '	車種テーブルからデータ読み込み
        If P_GetCarKindDataToWork() = 0 Then
            ' データなし処理
            '   車種設定
            If PubIntControl1 = 0 Then
                ' With no records, edit mode continues to an empty grid so the user can add kinds
                ' from scratch.
                Call S_MsgBox("表示対照データは０件です。", "I", 1)
            Else
                ' Pick mode has nothing to choose from, so it closes right after the message; Exit
                ' Sub keeps the grid from being built for a closing form.
                Call S_MsgBox("表示対照データは０件です。" & Chr(13) & Chr(10) & _
                                "処理を中止します。", "I", 1)
                '   車種選択
                Me.Close()
                Exit Sub
            End If
        End If
        ' S_GridInit1 must run before P_FormSetGridEx1: it creates the columns the fill writes
        ' into and leaves AllowUserToAddRows off, so the RowCount values set during the fill count
        ' only data rows.
        Call S_GridInit1()
        Call P_FormSetGridEx1()

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：FORM RESIZE時　　　　　　		　　　　　　　　　　　　　　　　　*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：サイズを元に戻す                                                                */
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：                                                       */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub f_SetCarKind_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        '"On Error Resume Next" 初期化ができない場合 1 が返されるが処理は停止しない（最小化されている場合等）
        On Error Resume Next
        ' Each dimension is pushed back to its load-time size on its own, so a form widened but
        ' made shorter keeps its width and regains its height. Errors are ignored while adjusting,
        ' for cases such as a minimized window where the size cannot be set.
        If Me.Width < ObjIntMinWidth Then
            Me.Width = ObjIntMinWidth
        End If
        If Me.Height < ObjIntMinHeight Then
            Me.Height = ObjIntMinHeight
        End If
        On Error GoTo 0

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：車名コンボボックス選択処理(共通)　　　　　　		　　　　　　　　　　　　　　　　　　　*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：入力値チェック後、グリッドリストデータ変更　データ再設定　			　*/
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：入力データチェックを行う。									       	　*/
    '/*                                                                      */
    '/* 備考        ：なし 　　                                               */
    '/*                                                                      */
    '/* 作成　      ：2011/12/20                                              */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub CmbCarName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCarName.SelectedIndexChanged

        ' The handler returns early when the new selection equals the car name recorded in
        ' ObjOldHeadCarName, with the value "0" standing for index 0, so reselecting the current
        ' filter does not rebuild the grid.
        If ObjOldHeadCarName = "0" And CmbCarName.SelectedIndex = 0 Then
            Exit Sub
        ElseIf CmbCarName.SelectedIndex <> 0 Then
            If ObjOldHeadCarName = Trim(CmbCarName.Text + Space(1)) Then
                Exit Sub
            End If
        End If

        '   車種設定処理
        If PubIntControl1 = 0 Then
            '   共通入力データチェック（未入力チェック、コンボボックスチェック）
            If P_DataCheck() = False Then
                ' If validation fails, the combo already shows the new name while the grid still
                ' lists the previous filter's rows, with the bad cells marked red.
                Exit Sub
            End If
            ' Moving the current cell commits any edit in progress, and S_GridToWork then copies
            ' the visible rows into the arrays; the rebuild below discards the grid rows, so
            ' without this copy, edits made under the old filter would be lost.
            Call S_GridMoveCurrentCell(DataGridViewEx1)

            '関連変数への書き込み
            Call S_GridToWork()
        End If

        ' 変更に合わせた表示データクリア
        Call S_GridInit1()
        ' データ読み込み後の改行表示
        Call P_FormSetGridEx1()

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：現在のグリッドのセルポジションに更新(共通)　　　	　　　　	*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：現在のグリッドのセルポジションに更新                                                                */
    '/*      　                                                                */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：                                                       */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub DataGridViewEx1_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewEx1.CellEnter

        ' The kind-name column switches the IME to Hiragana for Japanese text entry, and every
        ' other column disables it so that sort digits and combo choices take plain keystrokes.
        ' The name column is index 1 in the edit layout and index 2 in the pick layout.
        If PubIntControl1 = 0 Then
            Select Case e.ColumnIndex
                Case ObjDataGridViewEx1.TXT_NAME
                    DataGridViewEx1.ImeMode = ImeMode.Hiragana
                Case Else
                    DataGridViewEx1.ImeMode = ImeMode.Disable
            End Select
        Else
            Select Case e.ColumnIndex
                Case ObjDataGridViewEx2.TXT_NAME
                    DataGridViewEx1.ImeMode = ImeMode.Hiragana
                Case Else
                    DataGridViewEx1.ImeMode = ImeMode.Disable
            End Select
        End If

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：グリッドの編集コントロールにイベント設定処理(共通)　　　　*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：グリッドの編集コントロールにイベント設定 （並び数 入力値制御）                                                               */
    '/*      　                                                                */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：                                                       */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles DataGridViewEx1.EditingControlShowing

        If PubIntControl1 = 0 Then
            ' Column 0 of the edit layout is the car-name combo, whose editing control is not a
            ' text box, so the CType below would fail on it; the KeyPress filter is attached only
            ' to text cells.
            If DataGridViewEx1.CurrentCell.ColumnIndex = 0 Then
                Exit Sub
            End If
        End If

        ' colNo records which column is being edited, so TextEditCtrl_KeyPress, which receives no
        ' column information, can tell whether to filter.
        colNo = DataGridViewEx1.CurrentCell.ColumnIndex
        TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)
        ' The grid reuses one editing control for all text cells, so removing before adding keeps
        ' exactly one KeyPress handler attached however many times editing starts.
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：キー入力値制御（共通）　　	　　　　　　　　　　　　      	*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：            　　                                                    　*/
    '/*      　                                                                */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：                                                       */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 作成　      ：2011/12/20                                             */ 
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        ' The filter acts only while colNo is 2 in edit mode or 3 in pick mode, the sort column of
        ' each layout. Backspace and the digits pass; every other character is dropped.
        If PubIntControl1 = 0 Then
            Select Case colNo
                ' 数値のみ
                Case 2
                    Select Case e.KeyChar
                        Case ChrW(8)
                            ' バックスペースは例外
                        Case "0"c To "9"c
                            ' 0~9まで
                        Case Else

                            e.Handled = True
                    End Select
            End Select
        Else
            Select Case colNo
                ' 数値のみ
                Case 3
                    Select Case e.KeyChar
                        Case ChrW(8)
                            ' バックスペースは例外
                        Case "0"c To "9"c
                            ' 0~9まで
                        Case Else

                            e.Handled = True
                    End Select
            End Select
        End If

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：新規行デフォルト値設定（共通 自動） 	　　　　         	*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：新規行にデフォルト値を設定                                                               */
    '/*      　                                                                */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：車名、並び数にはデフォルト値をあらかじめ設定しておく。   */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs) Handles DataGridViewEx1.DefaultValuesNeeded

        ' Fills the row the user starts in the grid's new-row line. In edit mode, the empty name
        ' and the zero TBL_INDEX mark the row as new for S_GridToWork, and the maximum sort value
        ' keeps it last until the user types a number.
        If PubIntControl1 = 0 Then
            e.Row.Cells(ObjDataGridViewEx1.TXT_NAME).Value() = ""
            e.Row.Cells(ObjDataGridViewEx1.NUM_SORT).Value() = ObjCnMaxNumSort
            e.Row.Cells(ObjDataGridViewEx1.TBL_INDEX).Value() = 0

            ' コンボボックス以外に未入力があった場合にメーカー名を入れておく
            If Trim(e.Row.Cells(ObjDataGridViewEx1.CMB_CARNAME).Value & Space(1)) = "" Then
                If CmbCarName.SelectedIndex <= 1 Then
                    e.Row.Cells(ObjDataGridViewEx1.CMB_CARNAME).Value() = "　未設定　"
                Else
                    e.Row.Cells(ObjDataGridViewEx1.CMB_CARNAME).Value() = CmbCarName.Text
                End If
            End If
        Else
            ' テキストにして明示的整数変換はこの時点ではできない
            e.Row.Cells(ObjDataGridViewEx1.NUM_SORT).Value() = ""
            e.Row.Cells(ObjDataGridViewEx1.TBL_INDEX).Value() = P_NumFormatVB(ObjCnMaxNumSort, "00000000")
        End If
    End Sub

    '/************************************************************************/
    '/* 処理名    ：グリッドボタンイベント                                   */
    '/* 機能      ：***************************   　　　　　　　　　　　　　　*/
    '/* 返り値    ：なし                                                     */
    '/* 機能説明  ：								                            */
    '/*            ：                                                        */
    '/* 備考      ：なし                                                     */
    '/* 改造      ：                                                         */
    '/************************************************************************/
    Private Sub DataGridViewEx1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellContentClick
        Dim senderGrid As DataGridView

        senderGrid = CType(sender, DataGridView)

        ' 行が編集中のデータの場合は処理しない
        If e.RowIndex < 0 Then
            ' A negative row index is a click on the column header, which carries no record.
            Exit Sub
        End If

        ' クリックされたボタンが選択ボタンの場合
        If senderGrid.Columns(e.ColumnIndex).Name = "SELECT_BTN" Then
            ' 車種が空欄でない場合　本来はあり得ないが
            If Trim(DataGridViewEx1.Item(ObjDataGridViewEx2.TXT_NAME, e.RowIndex).Value & Space(1)) <> "" Then
                ' Only the pick layout has a column named SELECT_BTN, so clicks in edit mode never
                ' reach S_Selected; rows with a blank kind name are ignored as well.
                Call S_Selected(e.RowIndex)
            End If
        End If

    End Sub

    '/************************************************************************/
    '/* 処理名    ：グリッドデータバリデートイベント　　　　　      　　　　　*/
    '/* 機能      ：データ入力完了時のデータチェック 　　　　　		    　 */
    '/* 返り値    ：なし                                                     */
    '/* 機能説明  ：								                            */
    '/*            ：                                                        */
    '/* 備考      ：なし                                                     */
    '/* 改造      ：                                                         */
    '/************************************************************************/
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating

        Dim senderGrid As DataGridView
        senderGrid = CType(sender, DataGridView)

        ' Checks run only in edit mode, where column 2 is the sort number. IsNumeric rejects empty
        ' text as well as letters, so a cleared sort cell cannot be left, and e.Cancel keeps the
        ' focus in the cell until a number is entered.
        If PubIntControl1 = 0 Then
            ' 列index を使用している
            If (e.ColumnIndex = 2) Then
                ' 空欄でない
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    ' 数値以外入力チェック
                    DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
                    Call S_MsgBox("数値を設定して下さい。", "S", 1)
                    e.Cancel = True
                End If
            End If
            If senderGrid.Columns(e.ColumnIndex).Name = "Column1" Then
                '   入力データ存在チェック
                If e.FormattedValue.ToString() = "" Then
                    senderGrid.Rows(e.RowIndex).ErrorText = "値が入力されていません。"

                    ' Gridからのスタック解除
                    senderGrid.CancelEdit()
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：数値formatboxフォーカスアウト処理　 （数値フォーマット適用）	　　　	　　　　　　		　　　　　　　*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：データ入力時のデータ変換（並び数のみ）                                               */
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：										       	　*/
    '/*                                                                      */
    '/* 備考        ：なし　             　　                                */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated

        If PubIntControl1 = 0 Then
            ' After a sort cell is accepted, its value is rewritten as eight zero-padded digits
            ' (for example, 25 becomes 00000025) so the text forms sort in numeric order; a
            ' non-numeric value becomes 00000000.
            If e.ColumnIndex = 2 Then
                If IsNumeric(DataGridViewEx1(2, e.RowIndex).Value) Then
                    DataGridViewEx1(2, e.RowIndex).Value = P_NumFormatVB(DataGridViewEx1(2, e.RowIndex).Value, "00000000")
                Else
                    DataGridViewEx1(2, e.RowIndex).Value = "00000000"
                End If
            End If
        End If

    End Sub

    '/************************************************************************/
    '/* 処理名　　　：終了ボタン押下時の処理	　　　　　　　　　　　　　　　　　　　　　　		　　　　　　　*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：入力中のデータは適用されない。                                                                 */
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：										       	　*/
    '/*                                                                      */
    '/* 備考        ：なし　             　　                                */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click

        ' Closing raises FormClosing, which in edit mode validates and saves before the form goes
        ' away.
        Me.Close()

    End Sub


#Region "グリッドに車種テーブル読込処理群"
    '/************************************************************************************/
    '/*　関数名    ：P_GetCarKindDataToWork 　　		　　　　　　　　　　　　　　　	*/
    '/*　機能      ：車種ファイルのデータを作業用テーブルに読み込む　	　　　　	*/
    '/*　返り値  　：0=該当データ無し 0>=件数指定  :       　　　　　                  */
    '/*　機能説明　：								                                                  */
    '/*　備考　　　：                                                                  */
    '/*　作成　    ：                                                */
    '/*　改造      ：                                                                  */
    '/************************************************************************************/
    Private Function P_GetCarKindDataToWork() As Integer

        ' Returns the number of records read, which is 0 when the file is empty, missing or
        ' unreadable. Records go into ObjStrCarName, ObjStrCarKindName and ObjIntNumSort at
        ' indexes 1 to ObjIntTblMax; slot 0 is left unused so that a TBL_INDEX of 0 in the grid
        ' can mean a row with no stored record.
        P_GetCarKindDataToWork = 0

        ' テーブル初期化
        ObjIntTblMax = 0
        ' Each ReDim with upper bound 0 discards earlier records and leaves one empty slot 0.
        ReDim ObjStrCarName(ObjIntTblMax)
        ReDim ObjStrCarKindName(ObjIntTblMax)
        ReDim ObjIntNumSort(ObjIntTblMax)

        Dim strWork() As String
        Dim strReadBuff As String


        ' マウスポインタをビジー状態に変更
        Cursor.Current = Cursors.WaitCursor

        ' 改修ver.1.5　車名の追加
        Try

        Catch ex As Exception
            Call S_MsgBox(ex.Message & " SetAttr1=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
        End Try

        Try
            ' File number 1 is also used by P_Update. If the open fails, the message is shown, the
            ' loop's first EOF(1) call raises, and the WorkSet message follows; ObjIntTblMax then
            ' stays 0.
            FileOpen(1, PubStrCurrentPath & "CarPrn16.dat", OpenMode.Input, OpenAccess.Read)
        Catch ex As Exception
            Call S_MsgBox(ex.Message & " FileOpen=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
        End Try
        Try
            Do While EOF(1) = False         ' ファイルの終わりになるまで繰り返します。

                strReadBuff = LineInput(1)  ' データを 1 行読み込みます。
                If Trim(strReadBuff & Space(1)) <> "" Then
                    ' Fields are tab-separated: car name, kind name, then an optional sort number;
                    ' blank lines are skipped.
                    strWork = strReadBuff.Split(Chr(9))
                    ' サブデータは不正をチェックする必要なし

                    If UBound(strWork) >= 1 Then
                        ' Lines with fewer than two fields are dropped, so every stored record has
                        ' a kind-name field, though that field may be blank.
                        ObjIntTblMax = ObjIntTblMax + 1
                        ReDim Preserve ObjStrCarName(ObjIntTblMax)
                        ReDim Preserve ObjStrCarKindName(ObjIntTblMax)
                        ' 並び順配列
                        ReDim Preserve ObjIntNumSort(ObjIntTblMax)

                        ' P_StringDecode reverses the P_StringEncode that P_Update applies when
                        ' writing.
                        strWork(0) = P_StringDecode(Trim(strWork(0) + Space(1)))
                        strWork(1) = P_StringDecode(Trim(strWork(1) + Space(1)))
                        If Trim(strWork(0) + Space(1)) = "" Then
                            ObjStrCarName(ObjIntTblMax) = "　未設定　"
                        Else
                            ' Names longer than ObjCnMaxLength are cut to that length by
                            ' P_GetStringLeft.
                            ObjStrCarName(ObjIntTblMax) = P_GetStringLeft(strWork(0), ObjCnMaxLength)
                        End If
                        ' 車種は少なくとも１つは設定される
                        ObjStrCarKindName(ObjIntTblMax) = P_GetStringLeft(strWork(1), ObjCnMaxLength)

                        If UBound(strWork) >= 2 Then
                            strWork(2) = P_StringDecode(Trim(strWork(2) + Space(1)))
                            ' A missing or non-numeric sort field falls back to ten times the
                            ' record's position: the third record read gets 30, which keeps file
                            ' order among such records.
                            If IsNumeric(strWork(2)) Then
                                ObjIntNumSort(ObjIntTblMax) = strWork(2)
                            Else
                                ObjIntNumSort(ObjIntTblMax) = ObjIntTblMax * 10
                            End If
                        Else
                            ObjIntNumSort(ObjIntTblMax) = ObjIntTblMax * 10
                        End If
                    End If
                Else

                End If

            Loop

        Catch ex As Exception
            Call S_MsgBox(ex.Message & " WorkSet=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
        End Try

        Try
            ' The close runs whether or not reading succeeded, which leaves file number 1 free for
            ' P_Update.
            FileClose(1)
        Catch ex As Exception
            Call S_MsgBox(ex.Message & " FileClose=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
        End Try

        Try

        Catch ex As Exception
            Call S_MsgBox(ex.Message & " SetAttr2=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
        End Try

        ' The record count is the return value, which Load tests against 0.
        P_GetCarKindDataToWork = ObjIntTblMax

        ' マウスポインタを通常に戻す
        Cursor.Current = Cursors.Default

    End Function

    '/************************************************************************/
    '/* 処理名　　　：データGrid用 車種データセットリスト作成処理			  	　　　　	*/
    '/* 							    【汎用】　　　　　　　　　　　　　　　　　　　　	*/
    '/* 機能        ：グリッドリスト作成　                               　　　　　　　*/
    '/*                                                                      */
    '/* 返り値      ：All Success = True                                     */
    '/*                    :     　　                                          */
    '/* 機能説明    ：条件に一致するものだけリストに書き込む                 */
    '/*                                                                      */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Function P_FormSetGridEx1() As Boolean

        Dim ClickArea As Boolean
        Dim ForInc As Integer
        Dim RowCnt As Integer
        Dim WorkString As String
        Dim ForInc2 As Integer
        Dim ValueWork As String

        ' Returns True once the grid is filled; sort failures are swallowed, so the result does
        ' not report them.
        P_FormSetGridEx1 = False

        ' マウスポインタをビジー状態に変更
        Cursor.Current = Cursors.WaitCursor

        ' デフォルト行の削除...と数行消えるので更新中は非表示に...
        DataGridViewEx1.RowCount = 0

        ' Rows are rebuilt from the arrays rather than edited in place: the grid is emptied and
        ' each record that passes the filter gets the next row.
        RowCnt = 0
        For ForInc = 1 To ObjIntTblMax
            ' A record is shown when its kind name is not blank, which excludes slots emptied by
            ' S_GridToWork as deleted, and when the combo is at index 0 or its text equals the
            ' record's car name.
            ClickArea = False
            If Trim(ObjStrCarKindName(ForInc) + Space(1)) <> "" Then
                If CmbCarName.SelectedIndex = 0 Then
                    ClickArea = True
                Else
                    If ObjStrCarName(ForInc) = Trim(CmbCarName.Text + Space(1)) Then
                        ClickArea = True
                    End If
                End If
            End If
            If ClickArea Then
                RowCnt = RowCnt + 1
                ' Growing RowCount by one adds the row about to be filled, at index RowCnt - 1.
                DataGridViewEx1.RowCount = RowCnt

                If PubIntControl1 = 0 Then
                    ' 表示用メーカー検索
                    WorkString = "　未設定　"
                    ' A car name missing from ObjStrCarNameTbl is shown as the placeholder, so the
                    ' combo cell receives only a listed name or the placeholder.
                    For ForInc2 = 0 To UBound(ObjStrCarNameTbl)
                        If ObjStrCarName(ForInc) = ObjStrCarNameTbl(ForInc2) Then
                            ' 一致するものがあった場合は設定して検索を終了する
                            WorkString = ObjStrCarName(ForInc)
                            ' Setting the counter past the upper bound ends the For loop after
                            ' this pass, so the search stops at the first match.
                            ForInc2 = UBound(ObjStrCarNameTbl) + 1
                        End If
                    Next

                    DataGridViewEx1(ObjDataGridViewEx1.CMB_CARNAME, RowCnt - 1).Value = WorkString
                    DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, RowCnt - 1).Value = ObjStrCarKindName(ForInc)
                    DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, RowCnt - 1).Value = P_NumFormatVB(ObjIntNumSort(ForInc), "00000000")
                    ' TBL_INDEX stores the record's array slot, which S_GridToWork uses to write
                    ' edits back to the same record.
                    DataGridViewEx1(ObjDataGridViewEx1.TBL_INDEX, RowCnt - 1).Value = ForInc
                    ' MIX_SORT joins the sort number, padded to nine digits, with the kind name:
                    ' for example, 30 and a kind named AB give 000000030AB. One ascending text
                    ' sort on it orders rows by number and then by name, because the fixed width
                    ' keeps the digit positions aligned.
                    DataGridViewEx1(ObjDataGridViewEx1.MIX_SORT, RowCnt - 1).Value = P_NumFormatVB(ObjIntNumSort(ForInc), "000000000") + ObjStrCarKindName(ForInc)
                Else
                    ' The pick layout has no TBL_INDEX column; its records are only shown, never
                    ' written back from the grid.
                    DataGridViewEx1(ObjDataGridViewEx2.TXT_CARNAME, RowCnt - 1).Value = ObjStrCarName(ForInc)
                    DataGridViewEx1(ObjDataGridViewEx2.TXT_NAME, RowCnt - 1).Value = ObjStrCarKindName(ForInc)
                    DataGridViewEx1(ObjDataGridViewEx2.NUM_SORT, RowCnt - 1).Value = P_NumFormatVB(ObjIntNumSort(ForInc), "00000000")
                    DataGridViewEx1(ObjDataGridViewEx2.MIX_SORT, RowCnt - 1).Value = P_NumFormatVB(ObjIntNumSort(ForInc), "000000000") + ObjStrCarKindName(ForInc)
                End If
            End If
        Next ForInc


        If PubIntControl1 = 0 Then
            DataGridViewEx1.AutoGenerateColumns = True
            ' Edit mode turns on the new-row line only after the fill so the user can add kinds,
            ' while pick mode keeps it off.
            DataGridViewEx1.AllowUserToAddRows = True
            Try
                ' Sort errors are ignored, which leaves the rows in array order.
                DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.MIX_SORT), System.ComponentModel.ListSortDirection.Ascending)
            Catch ex As Exception

            End Try
        Else
            DataGridViewEx1.AutoGenerateColumns = False
            DataGridViewEx1.AllowUserToAddRows = False
            Try
                DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx2.MIX_SORT), System.ComponentModel.ListSortDirection.Ascending)
            Catch ex As Exception

            End Try

        End If

        P_FormSetGridEx1 = True

        Cursor.Current = Cursors.Default

    End Function



    '/************************************************************************/
    '/* 処理名　　　：グリッド消去処理			  	　　　　　　　　　　　　　　　　　　    　　　*/
    '/***************************** 【汎用】　　　　　　　*/
    '/* 機能        ：グリッド初期化                　                  　　　　　　*/
    '/*                                                                      */
    '/* 返り値      ：なし                　　     	                                      */
    '/*                      :     　　                                  　　　　　*/
    '/* 機能説明    ：改行後のグリッド初期化処理                 */
    '/*                                                                      */
    '/* 備考        ：なし                                              　　　 */
    '/*                                                                  　　　　*/
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub S_GridInit1()

        Dim CarNameCol As DataGridViewComboBoxColumn
        Dim TextCol As DataGridViewTextBoxColumn
        Dim ForInc As Integer
        Dim Col1 As DataGridViewTextBoxColumn
        Dim Col2 As DataGridViewTextBoxColumn
        Dim Col3 As DataGridViewTextBoxColumn
        Dim Col4 As DataGridViewTextBoxColumn

        Dim ColBtn As DataGridViewButtonColumn
        Dim Col5 As DataGridViewTextBoxColumn
        Dim Col6 As DataGridViewTextBoxColumn
        Dim Col7 As DataGridViewTextBoxColumn
        Dim Col8 As DataGridViewTextBoxColumn

        ' コンボボックスメーカー配列初期化
        ObjStrCarNameTbl = P_SetComboBox_CAR_NAME_GridCombo(1).Split(Chr(9))

        ' Rebuilding the columns from scratch lets the same grid switch between the edit and pick
        ' layouts, and drops all existing rows.
        DataGridViewEx1.Columns.Clear()

        If PubIntControl1 = 0 Then
            ' 車名コンボボックス
            CarNameCol = New System.Windows.Forms.DataGridViewComboBoxColumn
            CarNameCol.HeaderText = "車名"
            CarNameCol.Name = "TextColumn1"
            CarNameCol.Width = 150
            CarNameCol.MinimumWidth = CarNameCol.Width
            CarNameCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            CarNameCol.ReadOnly = False
            CarNameCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' The combo column offers exactly the names in ObjStrCarNameTbl, in that order.
            For ForInc = 0 To UBound(ObjStrCarNameTbl)
                CarNameCol.Items.Add(ObjStrCarNameTbl(ForInc))
            Next ForInc

            ' Each column is inserted at its enum position, which keeps the enum values equal to
            ' the column indexes the handlers use.
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.CMB_CARNAME, CarNameCol)
            Col1 = New DataGridViewTextBoxColumn
            Col1.HeaderText = "" + ObjCnTarget + ""
            Col1.Name = "TextColumn1"
            Col1.Width = 250
            Col1.MinimumWidth = Col1.Width
            Col1.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col1.ReadOnly = False
            Col1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Kind names are limited to ObjCnMaxLength characters at entry, the same length
            ' P_GetCarKindDataToWork cuts names to when reading.
            Col1.MaxInputLength = ObjCnMaxLength
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.TXT_NAME, Col1)

            ' 編集可能数値入力項目
            Col2 = New DataGridViewTextBoxColumn
            Col2.HeaderText = "並び"
            Col2.Width = ObjCnMaxLength
            Col2.MinimumWidth = Col2.Width
            Col2.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col2.ReadOnly = False
            Col2.DefaultCellStyle.Format = "00000000"
            Col2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Col2.Name = "TextColumn2"
            Col2.Width = 65
            ' Eight characters matches ObjCnMaxNumSort, the largest eight-digit number, and the
            ' 00000000 display format.
            Col2.MaxInputLength = 8
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.NUM_SORT, Col2)
            ' 非表示項目配列index数の格納
            Col3 = New DataGridViewTextBoxColumn
            Col3.HeaderText = "TBL_INDEX"
            Col3.MinimumWidth = Col3.Width
            Col3.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col3.ReadOnly = True
            Col3.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Col3.Name = "TextColumn3"
            Col3.Width = Col3.MinimumWidth
            ' TBL_INDEX is hidden; it holds the array slot of the row's record, or 0 for a row
            ' added in the grid.
            Col3.Visible = False
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.TBL_INDEX, Col3)
            ' 並び順のための組み合わせデータ格納項目
            Col4 = New DataGridViewTextBoxColumn
            Col4.HeaderText = "MIX_SORT"
            Col4.Name = "TextColumn4"
            Col4.Width = Col4.MinimumWidth
            Col4.MinimumWidth = Col4.Width
            Col4.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col4.ReadOnly = True
            ' MIX_SORT is hidden and exists only as the sort key filled by P_FormSetGridEx1.
            Col4.Visible = False
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx1.MIX_SORT, Col4)
        Else
            ' 選択ボタン
            ColBtn = New DataGridViewButtonColumn()
            ' The name SELECT_BTN is what CellContentClick matches to recognise a select click.
            ColBtn.Name = "SELECT_BTN"
            ColBtn.HeaderText = "選択"
            ColBtn.Text = "F5:選択"
            ColBtn.Width = 70
            ColBtn.MinimumWidth = ColBtn.Width
            ' UseColumnTextForButtonValue shows the column Text on every button, so the F5 key
            ' hint appears on each row.
            ColBtn.UseColumnTextForButtonValue = True
            ColBtn.DefaultCellStyle.BackColor = Color.LightGray
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx2.SEL_BTN, ColBtn)


            Col5 = New DataGridViewTextBoxColumn()

            ' ラベル項目
            Col5.HeaderText = "車名"
            Col5.Name = "TextColumn0"
            Col5.Width = 150
            Col5.MinimumWidth = Col5.Width
            Col5.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col5.ReadOnly = True
            Col5.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx2.TXT_CARNAME, Col5)

            ' ラベル項目
            Col6 = New DataGridViewTextBoxColumn()
            Col6.HeaderText = "" + ObjCnTarget + ""
            Col6.Name = "TextColumn1"
            Col6.Width = 150
            Col6.MinimumWidth = Col6.Width
            Col6.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col6.ReadOnly = True
            Col6.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Col6.MaxInputLength = ObjCnMaxLength
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx2.TXT_NAME, Col6)

            ' ラベル項目
            Col7 = New DataGridViewTextBoxColumn()
            Col7.HeaderText = "並び"
            Col7.Width = ObjCnMaxLength
            Col7.MinimumWidth = Col7.Width
            Col7.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col7.ReadOnly = False
            Col7.DefaultCellStyle.Format = "00000000"
            Col7.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Col7.Name = "TextColumn2"
            Col7.Width = 65
            ' This later ReadOnly setting overrides the earlier False, so the pick layout's sort
            ' column is display-only, like its name columns.
            Col7.ReadOnly = True
            Col7.MaxInputLength = 9
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx2.NUM_SORT, Col7)

            ' 並び順のための組み合わせデータ格納項目
            Col8 = New DataGridViewTextBoxColumn()
            Col8.HeaderText = "MIX_SORT"
            Col8.Name = "TextColumn4"
            Col8.Width = Col8.MinimumWidth
            Col8.MinimumWidth = Col8.Width
            Col8.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Col8.ReadOnly = True
            Col8.Visible = False
            DataGridViewEx1.Columns.Insert(ObjDataGridViewEx2.MIX_SORT, Col8)
        End If


        DataGridViewEx1.AutoGenerateColumns = False
        DataGridViewEx1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystrokeOrF2
        ' The column set ends with no rows and no new-row line; P_FormSetGridEx1 fills the rows
        ' and, in edit mode, re-enables adding.
        DataGridViewEx1.AllowUserToAddRows = False
        DataGridViewEx1.MultiSelect = False
        DataGridViewEx1.RowCount = 0

        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' ヘッダーの高さを設定する
        DataGridViewEx1.ColumnHeadersHeight = 30
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridViewEx1.RowHeadersVisible = False

        DataGridViewEx1.ScrollBars = ScrollBars.Both

    End Sub

#End Region

#Region "選択ボタン押下処理（共通)"
    '/************************************************************************/
    '/* 処理名　　　：選択ボタン処理　　　　　　          　　　　　　　　　　　　　　*/
    '/* 										    　　　　       　　　　　　　 */
    '/* 機能        ：選択データ取得後フォームクローズ　         */
    '/*                                                                      */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：選択データ前後の空白を取り除く。 *               */
    '/*                                                                      */
    '/* 備考        ：なし                       　                             */
    '/*                                                                     */
    '/* 改造        ：                                                        */
    '/***********************************************************************/
    Private Sub S_Selected(ByVal InIntRow As Integer)

        ' A row with a blank kind name leaves PubStrArg0 and PubStrArg1 unchanged, and the form
        ' closes either way.
        If Trim(DataGridViewEx1(ObjDataGridViewEx2.TXT_NAME, InIntRow).Value & Space(1)) <> "" Then

            PubStrArg0 = Trim(DataGridViewEx1(ObjDataGridViewEx2.TXT_CARNAME, InIntRow).Value & Space(1))
            ' 未設定の場合は空欄とする（登録しない為）
            If Trim(PubStrArg0 + Space(1)) = Trim("　未設定　") Then
                PubStrArg0 = ""
            End If
            PubStrArg1 = Trim(DataGridViewEx1(ObjDataGridViewEx2.TXT_NAME, InIntRow).Value & Space(1))
        End If

        ' Closing here runs FormClosing, which saves nothing in pick mode.
        Me.Close()

    End Sub
#End Region


    '/************************************************************************/
    '/* 処理名　　　：データチェック              　　　　　　　　　　　　　　　　　　　　*/
    '/* 										    　　　　       　　　　　　　 */
    '/* 機能        ：入力データチェック　         */
    '/*                                                                      */
    '/* 返り値      ：FALSE=入力エラー　OK=True                 　　                                         */
    '/*                                                                      */
    '/* 機能説明    ：車種名の長さと並び数をチェックする。               */
    '/*                                                                      */
    '/* 備考        ：なし                       　                             */
    '/*                                                                     */
    '/* 作成　      ：                                             */ 
    '/* 改造        ：                                                        */
    '/***********************************************************************/
    Private Function P_DataCheck() As Boolean
        Dim forInc As Integer
        Dim errLine As Integer
        Dim errCnt As Integer
        Dim strWork As String
        Dim strMsg As String

        ' The result stays False unless the loop finds no errors; the current-cell move below also
        ' commits a pending edit, so the value still being typed is checked too.
        P_DataCheck = False

        ' 表示上のカレントセルは最終入力セルではない為移動しておく
        Call S_GridMoveCurrentCell(DataGridViewEx1)
        errLine = 0
        errCnt = 0
        strWork = ""

        ' Every row is checked against the edit layout. Backgrounds are reset to white first so
        ' marks from an earlier failed check disappear once a cell is corrected. Rows with a blank
        ' kind name skip the checks and get sort 0; S_GridToWork treats them as deletions of
        ' stored records.
        For forInc = 0 To DataGridViewEx1.RowCount - 1
            DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, forInc).Style.BackColor = Color.White
            DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Style.BackColor = Color.White
            ' 車種名が入っていない場合は無効レコードはスルー
            If Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, forInc).Value & Space(1)) = "" Then
                ' 有効と判断しデータは登録される（＝入力データなしの時は未設定で登録）
                DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Value = 0
            Else
                ' 名称長チェック
                If P_CheckLengthOutMsg(Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, forInc).Value & Space(1)), ObjCnMaxLength, strWork) = False Then
                    ' P_CheckLengthOutMsg judges the name against ObjCnMaxLength and, when it
                    ' returns False, leaves its message text in strWork; with several bad names,
                    ' only the last message is kept for the dialog.
                    DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, forInc).Style.BackColor = Color.Red
                    ' Each error moves the current cell to the bad cell, so after the loop the
                    ' last error found is the current cell.
                    DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjDataGridViewEx1.TXT_NAME, forInc)
                    errCnt = errCnt + 1
                End If

                ' 数字文字チェック
                '   車種設定処理
                If Microsoft.VisualBasic.IsNumeric(Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Value & Space(1))) Then
                    ' A numeric sort text is normalized to a Long before the range test; for
                    ' example, "00000030" becomes 30.
                    DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Value = CLng(Trim(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Value & Space(1)))
                    ' 並び数は８桁制限
                    If CLng(DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Value) > ObjCnMaxNumSort Then
                        ' Values above 99999999, that is, nine digits or more, are rejected.
                        DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Style.BackColor = Color.Red
                        DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc)
                        errLine = errLine + 1
                    End If
                Else
                    ' Non-numeric or empty sort text is an error on a row that has a name.
                    DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc).Style.BackColor = Color.Red
                    DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjDataGridViewEx1.NUM_SORT, forInc)
                    errLine = errLine + 1
                End If
            End If
        Next forInc

        strMsg = ""
        ' The dialog lists the sort error first and the name-length message second, on separate
        ' lines.
        If errLine = 0 And errCnt = 0 Then
            P_DataCheck = True
        Else
            ' 数字エラー見つかった時
            If errLine > 0 Then
                strMsg = "並びは8桁以下の数値を設定して下さい。"
            End If
            ' 名称長エラーの時
            If errCnt > 0 Then
                If strMsg = "" Then
                    strMsg = "車名の " + CStr(strWork) + ""
                Else
                    strMsg = strMsg + Chr(13) + Chr(10) + "車名の " + CStr(strWork) + ""
                End If
            End If
            Call S_MsgBox(strMsg, "S", 1)
        End If

        Return P_DataCheck

    End Function

    '/************************************************************************/
    '/* 処理名　　　：グリッドオブジェクトの最終項目へカーソル移動処理  　　　*/
    '/* 									    　　　　     	　　　　　　　         */
    '/*                 　                                                   */
    '/* 機能        ：グリッドオブジェクトの最終項目へカーソル移動                   */
    '/*                                                                      */
    '/* 返り値      ：なし            */
    '/*                                                                      */
    '/* 機能説明    ：戻った後元の位置にカーソルを戻す,				       */
    '/*                      :　　                                          */
    '/* 備考        ：なし                      		      　　                 　*/
    '/*                                                                      */
    '/* 作成　      ：                                               */ 
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        Dim forInc As Integer
        Dim CurColumnNo, CurRowNo As Integer
        Dim InActiveName As Object


        ' There is nothing to commit when the grid has no rows.
        If DataGridViewEx1.RowCount <= 0 Then
            Exit Sub
        End If

        ' The active control is saved so focus can return to it after the grid has taken focus.
        InActiveName = Me.ActiveControl

        Try
            ' With no current cell, these reads fail and the row and column stay 0, so row 0 is
            ' used.
            CurRowNo = InObjName.CurrentCell.RowIndex
            CurColumnNo = InObjName.CurrentCell.ColumnIndex
        Catch ex As Exception

        End Try

        InObjName.Focus()

        Try
            ' そのまま.ColumnCountだと見えない時にエラーになる
            For forInc = 0 To InObjName.ColumnCount - 1
                ' Assigning CurrentCell to another cell ends an edit in progress and commits its
                ' value. The loop visits every visible cell of the row, and hidden columns are
                ' skipped because a hidden cell cannot become current.
                If InObjName.Item(forInc, CurRowNo).Visible = True Then
                    InObjName.CurrentCell = InObjName.Item(forInc, CurRowNo)
                End If
            Next forInc
        Catch ex As Exception

        End Try

        Try
            ' The original cell and the saved control are restored, so the user sees no change; a
            ' failure here is ignored.
            InObjName.CurrentCell = InObjName.Item(CurColumnNo, CurRowNo)
            InActiveName.focus()
        Catch ex As Exception

        End Try

    End Sub


    '/************************************************************************/
    '/* 処理名　　　：グリッドから作業用テーブルへの設定　　　　　　　　　　　　　　　　　　　　*/
    '/* 									    　　　　        	　　　　　　　          */
    '/* 機能        ：　                                                                */
    '/*                                                          　　　　　         */
    '/* 返り値      ：なし                  　　                                          */
    '/*                                                                      */
    '/* 機能説明    ：                                                       */
    '/*                                                                      */
    '/* 備考        ：なし。　                                             */
    '/*                                                                      */
    '/* 作成　      ：2011/12/20                                             */ 
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Sub S_GridToWork()

        Dim ForInc As Integer
        Dim IntTblIndex As Integer
        ' Copies the rows shown in the grid into the arrays. Records hidden by the car-name filter
        ' are not touched, which lets callers switch filters without losing them. The current-cell
        ' move first commits a pending edit.
        Call S_GridMoveCurrentCell(DataGridViewEx1)
        For ForInc = 0 To DataGridViewEx1.RowCount - 1
            ' A missing or non-numeric TBL_INDEX counts as 0, meaning a row not yet stored; Fix
            ' drops any fraction.
            If IsNumeric(DataGridViewEx1(ObjDataGridViewEx1.TBL_INDEX, ForInc).Value) Then
                IntTblIndex = Fix(DataGridViewEx1(ObjDataGridViewEx1.TBL_INDEX, ForInc).Value)
            Else
                IntTblIndex = 0
            End If
            ' もし車種名が空欄ならば
            If Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, ForInc).Value & Space(1)) = "" Then
                ' 既存行の場合削除の対象となる
                If IntTblIndex <> 0 Then
                    ' Clearing the slot deletes the record: P_FormSetGridEx1 no longer shows it,
                    ' and P_Update writes only rows that have a kind name. A blank new row needs
                    ' no action.
                    ObjStrCarName(IntTblIndex) = ""
                    ObjStrCarKindName(IntTblIndex) = ""
                    ObjIntNumSort(IntTblIndex) = 0
                End If
            Else
                ' A new named row gets a slot appended at ObjIntTblMax + 1.
                If IntTblIndex = 0 Then
                    ' 新規行の場合     追加の対象となる
                    ObjIntTblMax = ObjIntTblMax + 1
                    ReDim Preserve ObjStrCarName(ObjIntTblMax)
                    ReDim Preserve ObjStrCarKindName(ObjIntTblMax)
                    ReDim Preserve ObjIntNumSort(ObjIntTblMax)

                    ' 車種テーブルは単に追加されるだけでOK
                    IntTblIndex = ObjIntTblMax

                    ' The new slot number is written back into the row, so a later call (from a
                    ' second filter change or from the close, for example) updates this slot
                    ' instead of appending a duplicate.
                    DataGridViewEx1.BeginEdit(True)
                    DataGridViewEx1.Item(ObjDataGridViewEx1.TBL_INDEX, ForInc).Value = ObjIntTblMax
                    DataGridViewEx1.EndEdit()

                End If
                ' 車種と車名は空白を取り除いた値とする
                ObjStrCarName(IntTblIndex) = Trim(DataGridViewEx1(ObjDataGridViewEx1.CMB_CARNAME, ForInc).Value & Space(1))
                ObjStrCarKindName(IntTblIndex) = Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, ForInc).Value & Space(1))
                ' 数字列は空白を取り除き、数字なら数字に変換、なんかしらなら定数とする
                If IsNumeric(Trim(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ForInc).Value & Space(1))) Then
                    ' The trimmed text is converted to Integer on assignment, so "00000030" gives
                    ' 30; anything non-numeric gets ObjCnMaxNumSort and therefore sorts last.
                    ObjIntNumSort(IntTblIndex) = Trim(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ForInc).Value & Space(1))
                Else
                    ObjIntNumSort(IntTblIndex) = ObjCnMaxNumSort
                End If

            End If
        Next ForInc
    End Sub

#Region "ユーザー定義関数"

    '/************************************************************************/
    '/* 機能　　　：フォームの更新　												　　　　	*/
    '/* 								    【共通】　　　           　　　　　　　　*/
    '/* 機能        ：更新処理実行　　　                                                       */
    '/*                                                                      */
    '/* 返り値      ：All Success = True                                                          */
    '/*                      :　　　                                           */
    '/* 機能説明    ：更新処理実行（一行毎に更新）　　　　　	　　　　 */
    '/*                             */
    '/* 備考        ：なし                                                   */
    '/*                                                                      */
    '/* 作成　      ：                                              */ 
    '/* 改造        ：                                                        */
    '/************************************************************************/
    Private Function P_Update() As Boolean
        Dim ObjIntForColmn, ObjIntForRowCnt As Integer
        Dim FileBuffer As String
        Dim ForInc As Integer
        Dim ForeIndx As Integer
        Dim HozonCode As Integer
        Dim HozonFlg As Boolean

        ' Pick mode has nothing to save and reports success without touching the file.
        If PubIntControl1 <> 0 Then
            ' 車種選択
            P_Update = True
            Exit Function
        End If
        ' False is the result for an empty grid and for the error path; only a completed write
        ' reaches True.
        P_Update = False

        '１行ごとにゼロ埋めしたデータを作成しファイルに書き込む
        CmbCarName.SelectedIndex = 0
        ' Resetting the filter and rebuilding from the arrays puts every stored record in the
        ' grid, so the rewrite below covers all records, not just the filtered ones.
        Call S_GridInit1()
        Call P_FormSetGridEx1()

        ' With no records left, nothing is written and False is returned, so FormClosing shows its
        ' failure message and the file keeps its earlier contents.
        If DataGridViewEx1.RowCount <= 0 Then
            Exit Function
        End If
        ' Errors in the display steps up to the file open are skipped rather than stopping the
        ' save.
        On Error Resume Next
        DataGridViewEx1.AutoGenerateColumns = False
        DataGridViewEx1.AllowUserToAddRows = False
        ' The column walk below needs a current cell; row 0, column 0 is used when none exists.
        If IsNothing(DataGridViewEx1.CurrentCell) Then
            DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(0, 0)
        End If
        ObjIntForRowCnt = DataGridViewEx1.CurrentCell.RowIndex
        ObjIntForColmn = DataGridViewEx1.CurrentCell.ColumnIndex
        ' The grid is hidden while the current cell is walked across the row and the sort texts
        ' are rewritten, so the user does not see the intermediate steps.
        DataGridViewEx1.Visible = False

        For ForInc = 0 To DataGridViewEx1.ColumnCount - 1
            If DataGridViewEx1.Columns(ForInc).Visible = True Then
                DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ForInc, ObjIntForRowCnt)
            End If
        Next ForInc

        DataGridViewEx1.BeginEdit(True)
        ' V1.4並び順処理変更
        ' フォーム再表示（非表示データ更新）
        For ForInc = 0 To DataGridViewEx1.RowCount - 1
            ' 新規の数字でのダメチェック
            If PubIntControl1 = 0 Then
                ' Each sort cell is rewritten as eight zero-padded digits, and non-numeric ones as
                ' 99999999, so the text sort below matches numeric order and the file gets the
                ' padded form.
                If IsNumeric(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ForInc).Value) Then
                    DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ForInc).Value = P_NumFormatVB(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ForInc).Value, "00000000")
                Else
                    DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ForInc).Value = P_NumFormatVB(ObjCnMaxNumSort, "00000000")
                End If
            Else
                If IsNumeric(DataGridViewEx1(ObjDataGridViewEx1.TBL_INDEX, ForInc).Value) Then
                    DataGridViewEx1(ObjDataGridViewEx1.TBL_INDEX, ForInc).Value = P_NumFormatVB(DataGridViewEx1(ObjDataGridViewEx1.TBL_INDEX, ForInc).Value, "00000000")
                Else
                    DataGridViewEx1(ObjDataGridViewEx1.TBL_INDEX, ForInc).Value = P_NumFormatVB(ObjCnMaxNumSort, "00000000")
                End If
            End If
        Next ForInc

        DataGridViewEx1.EndEdit()

        ' Restores the cell that was current before the walk.
        DataGridViewEx1.CurrentCell = DataGridViewEx1.Item(ObjIntForColmn, ObjIntForRowCnt)
        DataGridViewEx1.Visible = True

        '   車種設定
        DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)

        ' In edit mode, the only mode that reaches this point, the rows are sorted by the padded
        ' sort text, so the file lists records in ascending sort order.
        If PubIntControl1 = 0 Then
            '   設定時
            DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.NUM_SORT), System.ComponentModel.ListSortDirection.Ascending)
        Else
            '   選択時
            DataGridViewEx1.Sort(DataGridViewEx1.Columns(ObjDataGridViewEx1.TBL_INDEX), System.ComponentModel.ListSortDirection.Ascending)
        End If

        ' From here on, an error jumps to L_P_P_Update_Err, which reports it, closes the file and
        ' disposes the form.
        On Error GoTo L_P_P_Update_Err

        ' Output mode replaces the whole file; every line comes from the grid, so a line from the
        ' old file survives only if it was loaded as a record.
        FileOpen(1, PubStrCurrentPath & "CarPrn16.dat", OpenMode.Output)

        ' Rows with a blank kind name are skipped, which is how deletions reach the file.
        For ForeIndx = 0 To DataGridViewEx1.RowCount - 1
            If Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, ForeIndx).Value & Space(1)) <> "" Then
                If PubIntControl1 = 0 Then
                    ' 車種設定
                    If Trim(DataGridViewEx1(ObjDataGridViewEx1.CMB_CARNAME, ForeIndx).Value & Space(1)) = Trim("　未設定　") Then
                        ' The placeholder car name is written as an empty first field, which
                        ' P_GetCarKindDataToWork turns back into the placeholder when reading.
                        FileBuffer = ""
                    Else
                        FileBuffer = P_StringEncode(Trim(DataGridViewEx1(ObjDataGridViewEx1.CMB_CARNAME, ForeIndx).Value & Space(1)))
                    End If
                    ' Each line holds the encoded car name, kind name and padded sort number
                    ' separated by tabs, the format P_GetCarKindDataToWork reads; a record with
                    ' sort 30, for example, ends with the encoded form of 00000030.
                    PrintLine(1, FileBuffer + vbTab + P_StringEncode(Trim(DataGridViewEx1(ObjDataGridViewEx1.TXT_NAME, ForeIndx).Value & Space(1))) + vbTab + P_StringEncode(Trim(DataGridViewEx1(ObjDataGridViewEx1.NUM_SORT, ForeIndx).Value & Space(1))))
                Else
                    ' 車種選択時の場合は元並び数字の左0をとり表示のみ8で表示（レコードは8,9とる）
                    PrintLine(1, P_StringEncode(Trim(DataGridViewEx1(ObjDataGridViewEx2.TXT_CARNAME, ForeIndx).Value & Space(1))) + vbTab + P_StringEncode(Trim(DataGridViewEx1(ObjDataGridViewEx2.TXT_NAME, ForeIndx).Value & Space(1))) + vbTab + P_StringEncode(Trim(DataGridViewEx1(ObjDataGridViewEx2.NUM_SORT, ForeIndx).Value & Space(1))))
                End If
            End If
        Next ForeIndx

        FileClose(1)


' The normal path sets True here and exits before the error block.
L_P_P_Update_Exit:
        '  マウスポインタを通常に戻す | スクリーン操作対応
        P_Update = True

        Exit Function

' The message holds the error text and number. The file is closed with errors ignored, in case it
' was never opened, and P_Update returns the False it was given earlier.
L_P_P_Update_Err:
        Dim MsgString As String
        MsgString = "設定値の書き込みに失敗しました。" & vbCr
        MsgString = MsgString & ErrorToString(Err.Number) & vbCr
        MsgString = MsgString & CStr(Err.Number)
        Call S_MsgBox(MsgString, "S", 1)
        On Error Resume Next
        FileClose(1)
        ' Disposing the form here ends the edit session after a failed write.
        Me.Dispose()
        Exit Function

    End Function
#End Region

End Class
