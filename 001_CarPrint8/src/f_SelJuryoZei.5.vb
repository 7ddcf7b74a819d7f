' Fills a grid with tab-separated records filtered by three combo boxes and, when PubIntControl1
' is not zero, lets the user pick an amount from it. Load sets the mode, fills CmbSelect and sets
' its index, which raises CmbSelect_SelectedIndexChanged; that refills CmbSelGenMenType from the
' matching table, and then S_FormSetFromValue rebuilds the grid from the combo texts. A cell
' click, or F5 on the current cell, goes to S_Selected, which writes a non-zero numeric cell text
' to PubStrArg0 and closes the form. ObjBlnMenteMode, set in Load, turns on numeric checks and
' formatting for columns 3 and up.
Partial Public Class f_SelJuryoZei
    Inherits System.Windows.Forms.Form

    ' *******************************
    '   メンバー変数の定義
    ' *******************************

    ' *******************************
    '   終了処理
    ' *******************************
    Private Sub f_SelJuryoZei_FormClosed(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.FormClosedEventArgs) _
       Handles Me.FormClosed

        ' Runs after closing has finished, whether it came from the exit button, F12 or
        ' S_Selected; once disposed, this instance can't be shown again.
        Me.Dispose()                                         ' フォーム終了

    End Sub
    ''' <summary>
    ''' フォームクロージング時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub f_SelJuryoZei_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The branch is empty and nothing here sets e.Cancel, so closing always goes ahead in both
        ' modes.
        If PubIntControl1 <> 0 Then
            ' 選択モードの場合　Enter-Keyによるグリッド移動が有効だとの 
            '  e.Handled = False  を有効にすると以下のエラーが出てフォームが閉じない・
            ' System.InvalidOperationException があらかじめ発生していました.
            '       Windows フォーム コントローラーの処理中は、イベントは許可されません。
        End If

    End Sub
    ' **********************************************
    '   キー処理
    ' **********************************************
    Private Sub f_SelJuryoZei_KeyDown(ByVal sender As Object, _
               ByVal e As System.Windows.Forms.KeyEventArgs) _
               Handles Me.KeyDown

        Dim IntKeyCode As Short
        Dim IntSftCtrlAlt As Short
        Dim IntKeyValue As Short           'キーコード
        ' KeyCode carries only the key itself, without modifier bits, so the Select Case blocks
        ' below compare against plain Keys.Fn values.
        IntKeyCode = e.KeyCode
        ' The modifier flags sit above the low 16 bits of KeyData, so integer division by &H10000
        ' keeps only them; e.g. Shift+F5 is &H10000 + 116 = 65652, and 65652 \ 65536 = 1, while a
        ' bare F5 gives 0.
        IntKeyValue = e.KeyData \ &H10000   'シフトビット
        ' This equality holds only for Ctrl alone; Ctrl+Shift leaves IntSftCtrlAlt at 0 and falls
        ' into the branch for non-zero IntKeyValue.
        If e.Modifiers = Keys.Control Then
            IntSftCtrlAlt = 1
        Else
            IntSftCtrlAlt = 0
        End If
        ' Any key press clears the warning left by S_Selected or by an empty grid.
        lblInfo2.Text = ""

        ' Only unmodified keys do anything: F5 selects and F12 exits, while every other listed key
        ' is an empty case.
        If IntSftCtrlAlt = 0 Then
            If IntKeyValue = 0 Then
                Select Case IntKeyCode

                    Case Keys.F1
                    Case Keys.F2
                    Case Keys.F3
                    Case Keys.F4
                    Case Keys.F5                    '選択（右下の隠しボタン)
                        ' In maintenance mode F5 does nothing, matching the hidden F5 button.
                        If PubIntControl1 = 0 Then   ' 無条件に０
                        Else
                            ' Both checks are needed before reading the current cell, because
                            ' S_FormSetFromValue can leave the grid with no rows.
                            If DataGridViewEx1.RowCount > 0 Then
                                If DataGridViewEx1.CurrentCell.RowIndex >= 0 Then   '
                                    ' The key args are passed as the click args;
                                    ' CmdF5KeySelect_Click ignores them and reads only the grid's
                                    ' current cell.
                                    Call CmdF5KeySelect_Click(CmdF5KeySelect, e)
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
                        ' F12 closes the form by the same path as the exit button, so PubStrArg0
                        ' is left unchanged.
                        Call CmdExit_Click(CmdExit, e)
                    Case Else
                End Select
            Else
                ' Reached for Shift, Alt or any mix of modifiers; every case is empty, so these
                ' keys fall through to the focused control.
                Select Case IntKeyCode
                    Case Keys.F1
                    Case Keys.F2
                    Case Keys.F3
                    Case Keys.F4
                    Case Keys.F5
                    Case Keys.F6
                    Case Else
                End Select
            End If
        Else
            ' Reached only with Ctrl alone held; every case is empty.
            Select Case IntKeyCode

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
                Case Else

            End Select

        End If

    End Sub

    ' **********************************************
    '   フォームロード時処理
    ' **********************************************
    Private Sub f_SelJuryoZei_Load(ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles MyBase.Load

        ' With KeyPreview on, the form's KeyDown sees F5 and F12 even while the grid has focus;
        ' without it, those keys would reach only the grid.
        Me.KeyPreview = True                        ' キーイベントをフォームで取得
        ObjBlnFirstFlg = True                   ' 初回起動フラグを設定 

        '  0       メンテナンスメニューからコール
        '  0以外   選択用画面
        If PubIntControl1 = 0 Then
            ' Maintenance mode: ObjBlnMenteMode turns on the numeric checks in the two grid
            ' validation handlers.
            Me.Text = "重量税 設定"
            lblInfo.Text = "金額設定しない項目は０をセットして下さい。"
            ObjBlnMenteMode = True                  ' メンテナンスモード  
            ' The hidden button is the only visible trigger for selection, so hiding it leaves F5
            ' inert in this mode as well.
            CmdF5KeySelect.Visible = False
        Else
            ' Selection mode: a click or F5 on a non-zero amount ends the form through S_Selected.
            Me.Text = "重量税 選択"
            lblInfo.Text = "選択方法：選択したい金額をクリックして下さい。"
            ObjBlnMenteMode = False                 ' クリックによる選択モード  
        End If
        lblInfo2.Text = "" ' 警告用ラベル

        Me.KeyPreview = True                        ' キーイベントをフォームで取得

        ' リサイズ時に使用 【注意】必要なサイズは実行時のサイズより手で入力した数値
        ObjIntMinWidth = Width
        ' The size at load becomes the floor that the Resize handler restores when the user drags
        ' the form smaller.
        ObjIntMinHeight = Height

        '---------------------------------
        ' タブオーダー 
        '---------------------------------
        CmbSelGenMenType.TabIndex = 0
        ' CmbSelect gets the last tab stop even though it is the combo whose choice drives the
        ' other two.
        CmbSelCarType.TabIndex = 1
        CmbSelect.TabIndex = 2

        '◆ 車両基本情報
        txtSaleCarInfo.Text = "車名車種:" & PubStr車名(1) & Space(1) & PubStr車種(1)
        ' The four summary lines are joined with vbCrLf and all read element 1 of the shared Pub
        ' arrays; the era value goes through P_TransComboConst_Gengo with argument 2 before the
        ' year text.
        txtSaleCarInfo.Text = txtSaleCarInfo.Text & vbCrLf & "型　　式:" & PubStr型式(1)
        txtSaleCarInfo.Text = txtSaleCarInfo.Text & vbCrLf & "排 気 量:" & PubStr排気量(1) & Space(1) & PubStr排気量単位(1)
        txtSaleCarInfo.Text = txtSaleCarInfo.Text & vbCrLf & "年　　式:" & _
                              P_TransComboConst_Gengo(PubStr元号(1), 2) & Space(1) & _
                              PubStrNenshiki_Keishiki(1)

        ' These calls come before CmbSelect gets an index, because setting it below triggers
        ' S_FormSetFromValue, which reads ObjStrOldDatTbl, ObjStrNewDatTblA and ObjStrNewDatTblB.
        Call S_SetObjcectDataTableNewA()        ' 重量税新制度，一般・エコ（2017/4/1）
        Call S_SetObjcectDataTableNewB()        ' 重量税新制度，特定期間限定１
        Call S_SetObjcectDataTableOld()         ' 重量税旧制度
        '
        '   新旧情報
        CmbSelect.Items.Clear()
        ' Item order is a contract: index 0 picks the old tables, 1 the A tables, and any other
        ' index the B tables, both here and in S_SetComboPrivateGenmen.
        CmbSelect.Items.Add("旧:2016/04/01")
        CmbSelect.Items.Add("新/新規登録:2017/05/01")
        CmbSelect.Items.Add("新/継続検査:2017/05/01")
        ' Moving from -1 to 1 raises SelectedIndexChanged, so the reduction combo and the grid are
        ' already built when this line returns.
        CmbSelect.SelectedIndex = 1
        '   減免種別
        Call S_SetComboPrivateGenmen()

        ' Both the label and the combo stay visible in either mode.
        lblSelOldNew.Visible = True
        CmbSelect.Visible = True

    End Sub

    ' **********************************************
    '   リサイズ時処理
    ' **********************************************
    Private Sub f_SelJuryoZei_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Any error in the layout lines is skipped and the next line runs; On Error GoTo 0 at the
        ' end restores normal error handling.
        On Error Resume Next
        'リサイズ後の大きさがFormの許容した最小Ｗｉｄｔｈより小さい場合 
        If Me.Width < ObjIntMinWidth Then
            ' Setting Width raises Resize again; that nested pass finds the width at the floor and
            ' only repeats the layout.
            Me.Width = ObjIntMinWidth
        End If
        '  Formの許容した最小Ｈｅｉｇｈｔより小さい場合 
        If Me.Height < ObjIntMinHeight Then
            Me.Height = ObjIntMinHeight
        End If
        ' Fixed offsets leave room for the labels and buttons below the grid; e.g. an 800×600 form
        ' gives a 780×460 grid, lblInfo at 545, lblInfo2 at 530 and both buttons at 532.
        DataGridViewEx1.Width = Me.Width - 20
        DataGridViewEx1.Height = Me.Height - 140
        lblInfo.Top = Me.Height - 55
        lblInfo2.Top = Me.Height - 70
        CmdExit.Top = Me.Height - 68
        CmdF5KeySelect.Top = Me.Height - 68

        On Error GoTo 0
    End Sub

    Private Sub CmbSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSelect.SelectedIndexChanged
        ' The reduction combo is refilled before the grid is rebuilt, because S_FormSetFromValue
        ' filters on that combo's current text.
        Call S_SetComboPrivateGenmen()
        Call S_FormSetFromValue()

    End Sub

    Private Sub CmbSelGenMenType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSelGenMenType.SelectedIndexChanged
        ' This handler does not rebuild the grid itself; in the code shown, S_FormSetFromValue is
        ' called only from the CmbSelCarType and CmbSelect handlers.
        Call S_SetComboPrivateCarType()

    End Sub

    Private Sub CmbSelCarType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSelCarType.SelectedIndexChanged
        ' Rebuilds the grid from the current text of all three combos.
        Call S_FormSetFromValue()
    End Sub

    ''' <summary>
    ''' 選択と移動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridViewEx1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellClick

        ' Header cells report RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub           ' ヘッダークリックの場合終了
        ' Appending a space before Trim turns a Nothing value into an empty string, so empty and
        ' null cells both stop here; there is no mode check, so in either mode a click on a
        ' non-empty cell goes on to S_Selected.
        If Trim(DataGridViewEx1(e.ColumnIndex, e.RowIndex).Value & Space(1)) = ("") Then Exit Sub   ' データなしは終了
        Call S_Selected(e.ColumnIndex, e.RowIndex)

    End Sub
    ''' <summary>
    ''' バリデート時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewEx1.CellValidating
        Dim DGV As DataGridView = CType(sender, DataGridView)
        ' Only maintenance mode validates; columns 0 to 2 hold text, and only the amount columns 3
        ' to 5 must be numeric.
        If ObjBlnMenteMode = True Then
            If e.ColumnIndex < 3 Then Exit Sub
            If IsNumeric(e.FormattedValue.ToString) Then Exit Sub
            DataGridViewEx1.Rows(e.RowIndex).ErrorText = "数値を設定して下さい。"
            Call S_MsgBox("数値を設定して下さい。", "S", 1)
            ' Cancelling keeps the user in the cell until a numeric value is entered, so
            ' CellValidated below never runs for that rejected text.
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' 金額印字用変換
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridViewEx1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEx1.CellValidated

        ' After a valid amount is committed, it is rewritten with the "#,##0" pattern through
        ' P_NumFormatVB so the grid shows amounts the same way S_FormSetFromValue does.
        If ObjBlnMenteMode = True Then
            If e.ColumnIndex < 3 Then Exit Sub
            If IsNumeric(DataGridViewEx1(e.ColumnIndex, e.RowIndex).Value) Then
                DataGridViewEx1(e.ColumnIndex, e.RowIndex).Value = _
                        P_NumFormatVB(DataGridViewEx1(e.ColumnIndex, e.RowIndex).Value, "#,##0")
            Else
                ' A non-numeric value is stored as the text "0", which S_Selected later refuses
                ' with message (*2).
                DataGridViewEx1(e.ColumnIndex, e.RowIndex).Value = "0"
            End If
        End If

    End Sub


    ' **********************************************
    '   終了ボタン
    ' **********************************************
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Close raises FormClosing and then FormClosed, which disposes the form.
        Me.Close()
    End Sub
    ' ******************************************
    '   選択
    ' ******************************************
    Private Sub CmdF5KeySelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdF5KeySelect.Click
        ' Uses the current cell, while a click passes the clicked cell; both routes share
        ' S_Selected's checks.
        Call S_Selected(DataGridViewEx1.CurrentCell.ColumnIndex, DataGridViewEx1.CurrentCell.RowIndex)
    End Sub
    ' **********************************************
    '   表示グリッド初期化サブルーチン
    ' **********************************************
    Private Sub S_GridInit1()

        ' Only columns 0 to 5 are inserted, and S_FormSetFromValue fills and formats exactly those
        ' indexes.
        Dim ObjTextBoxColumn0 As New DataGridViewTextBoxColumn                     ' クラスの宣言 
        Dim ObjTextBoxColumn1 As New DataGridViewTextBoxColumn                     ' クラスの宣言 
        Dim ObjTextBoxColumn2 As New DataGridViewTextBoxColumn                     ' クラスの宣言 
        Dim ObjTextBoxColumn3 As New DataGridViewTextBoxColumn                     ' クラスの宣言 
        Dim ObjTextBoxColumn4 As New DataGridViewTextBoxColumn                     ' クラスの宣言 
        Dim ObjTextBoxColumn5 As New DataGridViewTextBoxColumn                     ' クラスの宣言 
        Dim ObjTextBoxColumn6 As New DataGridViewTextBoxColumn                     ' クラスの宣言 

        ' Clearing the columns also drops the rows of the previous build, so each combo change
        ' starts from an empty grid.
        DataGridViewEx1.Columns.Clear()

        ObjTextBoxColumn0.Name = "TextColumn00"
        DataGridViewEx1.Columns.Insert(0, ObjTextBoxColumn0)
        DataGridViewEx1.Columns.Insert(1, ObjTextBoxColumn1)
        DataGridViewEx1.Columns.Insert(2, ObjTextBoxColumn2)
        DataGridViewEx1.Columns.Insert(3, ObjTextBoxColumn3)
        DataGridViewEx1.Columns.Insert(4, ObjTextBoxColumn4)
        DataGridViewEx1.Columns.Insert(5, ObjTextBoxColumn5)

        DataGridViewEx1.AutoGenerateColumns = False             'データグリッドの列の自動生成を禁止する
        DataGridViewEx1.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2   ' 編集方法
        DataGridViewEx1.AllowUserToAddRows = False                            ' 行の追加禁止
        DataGridViewEx1.MultiSelect = False                                   ' 複数行選択不能
        ' The rebuild starts at zero rows; S_FormSetFromValue then raises RowCount by one for each
        ' matching record.
        DataGridViewEx1.RowCount = 0
        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' S_FormSetFromValue sets the header height to 40 after this, so 40 is the height that is
        ' shown.
        DataGridViewEx1.ColumnHeadersHeight = 50
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' ヘッダーのセンタリング
        DataGridViewEx1.RowHeadersVisible = False '行のヘッダー（選択用ボタン）を非表示
        DataGridViewEx1.ScrollBars = ScrollBars.Both  ' スクロールバー

    End Sub

    ' **********************************************
    '   データグリッドビュー設定初期値用サブルーチン
    ' **********************************************
    Private Sub S_FormSetFromValue()
        ' Rebuilds the grid: it walks the table chosen by CmbSelect from index 1, so element 0 is
        ' never read, and adds a row for each record whose fields 2 and 3 equal the two combo
        ' texts and whose amount fields 5 to 7 are not all "0".
        Dim IntLoopCnt As Integer             ' ループカウンター
        Dim IntDataGrid As Integer            ' DataGridカウンター
        Dim StrArgType2 As String            ' 型式
        Dim StrArgType3 As String            ' 車種

        Dim ObjStrSplit() As String

        Cursor.Current = Cursors.WaitCursor

        ' **************************************************
        '   データグリッド依存初期化部分
        ' **************************************************
        Call S_GridInit1()  ' 初期化メソッド

        ' **************************************************
        'パラメータ取得
        ' **************************************************
        StrArgType2 = (Trim(CmbSelGenMenType.Text & ""))   ' 減免種類パラメーター
        ' Appending "" turns a missing Text into an empty string; both values are compared
        ' exactly, case and width included, with trimmed record fields 2 and 3.
        StrArgType3 = (Trim(CmbSelCarType.Text & ""))       ' 車種パラメーター

        ' **************************************************
        '   データグリッドのセット
        ' **************************************************
        Select Case CmbSelect.SelectedIndex
            ' Index 0 reads ObjStrOldDatTbl, 1 reads ObjStrNewDatTblA, and any other value,
            ' including -1 with nothing selected, reads ObjStrNewDatTblB.
            Case 0       ' 旧 
                IntDataGrid = 0
                For IntLoopCnt = 1 To UBound(ObjStrOldDatTbl)
                    ObjStrSplit = Split(ObjStrOldDatTbl(IntLoopCnt), vbTab)
                    ' Records with fewer than eight tab-separated fields are skipped, since fields
                    ' 5 to 7 are read below.
                    If UBound(ObjStrSplit) < 7 Then
                    Else
                        ' 型式、車種、値段はカンマ付き出力に変換
                        If Trim(ObjStrSplit(2) & "") = StrArgType2 Then
                            If Trim(ObjStrSplit(3) & "") = StrArgType3 Then
                                ' The zero test is on text, so only an exact "0" counts as zero;
                                ' e.g. amounts "0","0","0" skip the record, while "0","0","5000"
                                ' add a row showing 0, 0 and the formatted 5000.
                                If Trim(ObjStrSplit(5) & "") <> "0" Or _
                                   Trim(ObjStrSplit(6) & "") <> "0" Or _
                                   Trim(ObjStrSplit(7) & "") <> "0" Then
                                    IntDataGrid = IntDataGrid + 1
                                    ' The row count grows with each match; e.g. the third match
                                    ' sets RowCount to 3 and fills row index 2.
                                    DataGridViewEx1.RowCount = IntDataGrid
                                    DataGridViewEx1.Rows.Item(IntDataGrid - 1).Height = 30
                                    ' Columns 0 and 1 take the combo texts, which match the
                                    ' trimmed record fields 2 and 3 at this point.
                                    DataGridViewEx1.Item(0, IntDataGrid - 1).Value = StrArgType2
                                    DataGridViewEx1.Item(1, IntDataGrid - 1).Value = StrArgType3
                                    ' Field 4 goes to column 2 as plain text; fields 5, 6 and 7 go
                                    ' to columns 3, 4 and 5, headed 3-year, 2-year and 1-year.
                                    DataGridViewEx1.Item(2, IntDataGrid - 1).Value = Trim(ObjStrSplit(4) & "")
                                    DataGridViewEx1.Item(3, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(5) & ""), "#,##0")
                                    DataGridViewEx1.Item(4, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(6) & ""), "#,##0")
                                    DataGridViewEx1.Item(5, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(7) & ""), "#,##0")
                                End If
                            End If
                        End If
                    End If
                Next
            Case 1        ' 新/新規登録
                IntDataGrid = 0
                ' Same filter and column mapping as the Case 0 loop, applied to ObjStrNewDatTblA.
                For IntLoopCnt = 1 To UBound(ObjStrNewDatTblA)
                    ObjStrSplit = Split(ObjStrNewDatTblA(IntLoopCnt), vbTab)
                    If UBound(ObjStrSplit) < 7 Then
                    Else
                        ' 型式、車種、値段はカンマ付き出力に変換
                        If Trim(ObjStrSplit(2) & "") = StrArgType2 Then         ' 
                            If Trim(ObjStrSplit(3) & "") = StrArgType3 Then
                                If Trim(ObjStrSplit(5) & "") <> "0" Or _
                                   Trim(ObjStrSplit(6) & "") <> "0" Or _
                                   Trim(ObjStrSplit(7) & "") <> "0" Then
                                    IntDataGrid = IntDataGrid + 1
                                    DataGridViewEx1.RowCount = IntDataGrid
                                    DataGridViewEx1.Rows.Item(IntDataGrid - 1).Height = 30

                                    DataGridViewEx1.Item(0, IntDataGrid - 1).Value = StrArgType2
                                    DataGridViewEx1.Item(1, IntDataGrid - 1).Value = StrArgType3
                                    DataGridViewEx1.Item(2, IntDataGrid - 1).Value = Trim(ObjStrSplit(4) & "")
                                    DataGridViewEx1.Item(3, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(5) & ""), "#,##0")
                                    DataGridViewEx1.Item(4, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(6) & ""), "#,##0")
                                    DataGridViewEx1.Item(5, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(7) & ""), "#,##0")
                                End If
                            End If
                        End If
                    End If
                Next
            Case Else      ' 新/継続検査
                IntDataGrid = 0
                ' Same filter and column mapping again, applied to ObjStrNewDatTblB.
                For IntLoopCnt = 1 To UBound(ObjStrNewDatTblB)
                    ObjStrSplit = Split(ObjStrNewDatTblB(IntLoopCnt), vbTab)
                    If UBound(ObjStrSplit) < 7 Then
                    Else
                        ' 型式、車種、値段はカンマ付き出力に変換
                        If Trim(ObjStrSplit(2) & "") = StrArgType2 Then
                            If Trim(ObjStrSplit(3) & "") = StrArgType3 Then
                                If Trim(ObjStrSplit(5) & "") <> "0" Or _
                                   Trim(ObjStrSplit(6) & "") <> "0" Or _
                                   Trim(ObjStrSplit(7) & "") <> "0" Then
                                    IntDataGrid = IntDataGrid + 1
                                    DataGridViewEx1.RowCount = IntDataGrid
                                    DataGridViewEx1.Rows.Item(IntDataGrid - 1).Height = 30
                                    DataGridViewEx1.Item(0, IntDataGrid - 1).Value = StrArgType2
                                    DataGridViewEx1.Item(1, IntDataGrid - 1).Value = StrArgType3
                                    DataGridViewEx1.Item(2, IntDataGrid - 1).Value = Trim(ObjStrSplit(4) & "")
                                    DataGridViewEx1.Item(3, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(5) & ""), "#,##0")
                                    DataGridViewEx1.Item(4, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(6) & ""), "#,##0")
                                    DataGridViewEx1.Item(5, IntDataGrid - 1).Value = P_NumFormatVB(Trim(ObjStrSplit(7) & ""), "#,##0")
                                End If
                            End If
                        End If
                    End If
                Next
        End Select
        ' The font is set on the whole grid after the rows are filled; row height stays at the 30
        ' set per row.
        DataGridViewEx1.Font = New Font("ＭＳ ゴシック", 11, FontStyle.Regular, GraphicsUnit.Point)
        ' ヘッダー設定
        For IntLoopCnt = 0 To 5
            ' Every column is read-only, including the amount columns, whatever the mode.
            DataGridViewEx1.Columns.Item(IntLoopCnt).ReadOnly() = True
            Select Case IntLoopCnt
                Case 0
                    DataGridViewEx1.Columns.Item(IntLoopCnt).HeaderText = "減免種類"
                    DataGridViewEx1.Columns.Item(IntLoopCnt).Width = 160
                    DataGridViewEx1.Columns.Item(IntLoopCnt).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    DataGridViewEx1.Columns.Item(IntLoopCnt).ReadOnly() = True
                Case 1
                    DataGridViewEx1.Columns.Item(IntLoopCnt).HeaderText = "車種"
                    DataGridViewEx1.Columns.Item(IntLoopCnt).Width = 180
                    DataGridViewEx1.Columns.Item(IntLoopCnt).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    DataGridViewEx1.Columns.Item(IntLoopCnt).ReadOnly() = True
                Case 2
                    DataGridViewEx1.Columns.Item(IntLoopCnt).HeaderText = "重量等"
                    DataGridViewEx1.Columns.Item(IntLoopCnt).Width = 200
                    DataGridViewEx1.Columns.Item(IntLoopCnt).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    DataGridViewEx1.Columns.Item(IntLoopCnt).ReadOnly() = True
                ' Amount columns are narrow and right-aligned so the formatted values line up.
                Case 3, 4, 5
                    Select Case IntLoopCnt
                        Case 3
                            DataGridViewEx1.Columns.Item(IntLoopCnt).HeaderText = "３年"
                        Case 4
                            DataGridViewEx1.Columns.Item(IntLoopCnt).HeaderText = "２年"
                        Case 5
                            DataGridViewEx1.Columns.Item(IntLoopCnt).HeaderText = "１年"
                    End Select
                    DataGridViewEx1.Columns.Item(IntLoopCnt).Width = 70
                    DataGridViewEx1.Columns.Item(IntLoopCnt).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridViewEx1.Columns.Item(IntLoopCnt).ReadOnly() = True
            End Select
        Next
        DataGridViewEx1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing ' ヘッダーの高さ設定変更可
        DataGridViewEx1.ColumnHeadersHeight = 40
        DataGridViewEx1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' ヘッダーのセンタリング
        DataGridViewEx1.RowHeadersVisible = False '行のヘッダー（選択用ボタン）を非表示
        DataGridViewEx1.ScrollBars = ScrollBars.Both  ' スクロールバー

        Cursor.Current = Cursors.Default

        ' With rows present, the current cell goes to column 3 of row 0, the first amount, so
        ' pressing F5 at once selects that value.
        If DataGridViewEx1.RowCount > 0 Then
            Try
                DataGridViewEx1.Focus()
                DataGridViewEx1.CurrentCell = DataGridViewEx1(3, 0)
            Catch Ex As Exception
                ' A failure to focus the grid or set the cell is only written to debug output, and
                ' the method carries on.
                Debug.Print(Ex.Message.ToString)
            End Try
            lblInfo2.Text = ""
        Else
            '   データなしの場合
            lblInfo2.Text = "対象データが有りません。"
            lblInfo2.ForeColor = Color.Red
        End If

    End Sub


    ''' <summary>
    ''' Returns a result only by side effect: the trimmed cell text goes to PubStrArg0 and the form
    ''' closes; on refusal the form stays open, shows a red message and beeps.
    ''' </summary>
    Private Sub S_Selected(ByVal InIntColumn As Integer, ByVal InIntRow As Integer)
        Dim StrTemp As String
        lblInfo2.Text = ""
        ' Appending "" turns a Nothing value into an empty string, which is then refused as
        ' non-numeric with message (*1).
        StrTemp = Trim(DataGridViewEx1(InIntColumn, InIntRow).Value & "")
        If Not (IsNumeric(StrTemp)) Then
            lblInfo2.Text = "選択できません。 (*1)"
            lblInfo2.ForeColor = Color.Red
            Beep()
            Exit Sub
        End If
        ' A numeric zero, such as "0" written by CellValidated, is refused with message (*2).
        If CDbl(StrTemp) = 0 Then
            lblInfo2.Text = "選択できません。 (*2)"
            lblInfo2.ForeColor = Color.Red
            Beep()
            Exit Sub
        End If
        ' The text is stored as shown in the cell, with any formatting it carries, not as a
        ' number.
        PubStrArg0 = StrTemp
        Me.Close()
    End Sub

    ''' <summary>
    ''' InitializeComponent creates the designer controls that every handler here relies on, so it
    ''' must run before the form loads.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' グリッドの１行下へ移動 Ver1
    ''' </summary>
    ''' <param name="InObjName"></param>
    ''' <remarks></remarks>
    Private Sub S_GridMoveCurrentCell(ByVal InObjName As DataGridView)
        ' Despite its summary, the row index never changes: it walks the visible cells of the
        ' current row, then restores the original cell and refocuses the control that was active
        ' before.
        Dim IntLoopCnt As Integer
        Dim IntColumnIndex As Integer
        Dim IntRowIndex As Integer
        Dim objTargetTextBox As Object
        '
        If DataGridViewEx1.RowCount <= 0 Then Exit Sub
        '
        objTargetTextBox = Me.ActiveControl    ' 現在セットしているテキストボックスを退避する 
        '
        Try
            ' If reading the current cell fails, both indexes stay at 0, so row 0, column 0 is
            ' used below.
            IntRowIndex = InObjName.CurrentCell.RowIndex
            IntColumnIndex = InObjName.CurrentCell.ColumnIndex
        Catch ex As Exception
        End Try

        InObjName.Focus()

        Try
            ' Each visible cell in the row becomes current in turn, so the loop ends on the last
            ' visible column before the original cell is restored.
            For IntLoopCnt = 0 To InObjName.ColumnCount - 1
                If InObjName.Item(IntLoopCnt, IntRowIndex).Visible = True Then
                    InObjName.CurrentCell = InObjName.Item(IntLoopCnt, IntRowIndex)
                End If
            Next
        Catch ex As Exception

        End Try
        Try
            InObjName.CurrentCell = InObjName.Item(IntColumnIndex, IntRowIndex)
            ' The call is late-bound through Object; if ActiveControl was Nothing, the resulting
            ' exception is swallowed by the empty Catch.
            objTargetTextBox.focus()               '　テキストボックスをセット
        Catch ex As Exception

        End Try
    End Sub
    ' **************************************************
    '   減免種別コンボボックスのセット
    ' **************************************************
    Private Sub S_SetComboPrivateGenmen()
        ' Refills the reduction combo from one of three tables picked by CmbSelect's index; each
        ' element is split on tabs and field 1 is shown.
        Dim IntLoopCnt As Integer
        Dim StrSplit() As String
        ' DropDownList restricts Text to list items, so the grid filter always compares against a
        ' table value.
        CmbSelGenMenType.DropDownStyle = ComboBoxStyle.DropDownList
        ' Clearing the items resets the selection, so the SelectedIndex set below always counts as
        ' a change and raises CmbSelGenMenType_SelectedIndexChanged.
        CmbSelGenMenType.Items.Clear()
        Select Case CmbSelect.SelectedIndex
            Case 0      ' 旧制度
                ' Unlike the data tables, these loops start at element 0; elements without a tab
                ' yield no field 1 and are skipped.
                For IntLoopCnt = 0 To UBound(ObjStrOldGenmenTypeTbl)
                    StrSplit = Split(ObjStrOldGenmenTypeTbl(IntLoopCnt), vbTab)
                    If UBound(StrSplit) >= 1 Then
                        CmbSelGenMenType.Items.Add(StrSplit(1))
                    End If
                Next
                ' Defaults differ by table: 0 here, 3 for the A table and 1 for the B table; each
                ' table must yield more items than its default index, or setting it throws.
                CmbSelGenMenType.SelectedIndex = 0
            Case 1     ' 新/新規登録
                For IntLoopCnt = 0 To UBound(ObjStrNewGenmenTypeTblA)
                    StrSplit = Split(ObjStrNewGenmenTypeTblA(IntLoopCnt), vbTab)
                    If UBound(StrSplit) >= 1 Then
                        CmbSelGenMenType.Items.Add(StrSplit(1))
                    End If
                Next
                CmbSelGenMenType.SelectedIndex = 3
            Case Else   ' 新/継続検査
                For IntLoopCnt = 0 To UBound(ObjStrNewGenmenTypeTblB)
                    StrSplit = Split(ObjStrNewGenmenTypeTblB(IntLoopCnt), vbTab)
                    If UBound(StrSplit) >= 1 Then
                        CmbSelGenMenType.Items.Add(StrSplit(1))
                    End If
                Next
                CmbSelGenMenType.SelectedIndex = 1

        End Select

    End Sub
End Class
