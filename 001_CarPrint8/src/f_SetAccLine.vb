' Lists accessory entries read from CarPrn03.ini in a five-column grid and passes a chosen row
' back to the caller through the shared PubStrArg0 to PubStrArg4 values. PubIntControl1 picks the
' mode: when it is 1, only named entries are shown, sorted by name, and picking a row sets
' PubStrArg0 to "1" and closes the form. In the other mode all 100 slots are shown, and picking a
' row opens f_SetAccessorie as a dialog; the grid is reloaded if PubStrArg0 is "1" when that
' dialog returns. Load builds the columns with S_GridInit1 before P_FormSet fills them, and the
' same pair runs again after an edit. A row is picked by its button, or by F5 while the current
' cell is in the button column.
Option Compare Text
Option Strict Off
Option Explicit On
Friend Class f_SetAccLine
    Inherits System.Windows.Forms.Form

    Dim ObjIntFirstFlg As Integer
    ''' <summary>
    ''' Holds the application's major version number, set on Load.
    ''' </summary>
    Dim ObjStrMajor As String
    Dim ObjStrOS As String
    Dim ObjBlnFirstFlg As Boolean
    ''' <summary>
    ''' Set on Load from the designer size; Resize uses these two values to stop the form shrinking
    ''' below that size.
    ''' </summary>
    Dim ObjIntMinWidth As Integer
    Dim ObjIntMinHeight As Integer

    'Grid column indexes
    Enum ObjDataGridView1
        ''' <summary>
        ''' These values must match the positions at which S_GridInit1 inserts its columns, because
        ''' P_FormSet and P_Selected address cells by these numbers.
        ''' </summary>
        SEL_BTN = 0
        ACC_CODE
        ACC_NAME
        ACC_SURYO
        ACC_TANKA
    End Enum

    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub SetAccLine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As Short = e.KeyCode
        ' Integer division moves the modifier bits down, so Shift+F5 gives 1 and an unmodified key
        ' gives 0.
        Dim Shift As Short = e.KeyData \ &H10000

        Dim ShiftValue As Short
        ' ShiftValue is 1 only when Control is the sole modifier; Ctrl+Shift does not equal
        ' Keys.Control, so it takes the 0 branch with a nonzero Shift and reaches the inner branch
        ' that does nothing.
        If e.Modifiers = System.Windows.Forms.Keys.Control Then
            ShiftValue = 1
        Else
            ShiftValue = 0
        End If

        Select Case ShiftValue
            Case 0
                ' Shift is 0 only with no modifier, so F5 and F12 act only when pressed alone;
                ' Shift+F12, for example, gives Shift = 1 and does nothing.
                Select Case Shift
                    Case 0
                        Select Case KeyCode
                            Case System.Windows.Forms.Keys.F1
                            Case System.Windows.Forms.Keys.F2
                            Case System.Windows.Forms.Keys.F3
                            Case System.Windows.Forms.Keys.F4
                            Case System.Windows.Forms.Keys.F5
                                ' F5 acts only when the grid has focus and its current cell is a
                                ' select button, which mirrors a click on that button.
                                If Me.ActiveControl.Name = DataGridView1.Name Then
                                    If DataGridView1.CurrentCell IsNot Nothing AndAlso DataGridView1.CurrentCell.ColumnIndex = ObjDataGridView1.SEL_BTN Then
                                        Call P_Selected(DataGridView1.CurrentCell.RowIndex)
                                    End If
                                End If
                            Case System.Windows.Forms.Keys.F6
                            Case System.Windows.Forms.Keys.F7
                            Case System.Windows.Forms.Keys.F8
                            Case System.Windows.Forms.Keys.F9
                            Case System.Windows.Forms.Keys.F10
                            Case System.Windows.Forms.Keys.F11
                            Case System.Windows.Forms.Keys.F12
                                ' F12 goes through the same handler as the exit button.
                                Call CmdExit_Click(CmdExit, e)
                        End Select
                    Case Else
                        Select Case KeyCode
                            Case System.Windows.Forms.Keys.F1
                            Case System.Windows.Forms.Keys.F2
                            Case System.Windows.Forms.Keys.F3
                            Case System.Windows.Forms.Keys.F4
                            Case System.Windows.Forms.Keys.F5
                            Case System.Windows.Forms.Keys.F6
                        End Select
                End Select

            Case Else
                Select Case KeyCode
                    Case System.Windows.Forms.Keys.F11
                    Case System.Windows.Forms.Keys.F12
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

    Private Sub SetAccLine_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ObjStrMajor = My.Application.Info.Version.Major

        ' Lets the form's KeyDown see function keys before the focused grid does, which the F5 and
        ' F12 handling depends on.
        KeyPreview = True

        'Remember the minimum form size
        ObjIntMinWidth = Me.Width
        ObjIntMinHeight = Me.Height

        ' The title and instruction text depend on the mode that P_Selected also branches on.
        If PubIntControl1 = 1 Then
            Me.Text = "設定済付属品一覧"
            lblInfo.Text = "選択方法：選択するデータ選択ボタンをクリックして下さい。"
        Else
            Me.Text = "付属品設定対象データ一覧"
            lblInfo.Text = "選択方法：変更するデータの選択ボタンをクリックして下さい。"
        End If

        'Grid initialization
        Call S_GridInit1()

        ' If the grid cannot be filled, the form closes while it is still loading.
        If Not P_FormSet() Then
            Me.Close()
            Exit Sub
        End If

        Exit Sub


    End Sub

    Private Sub SetAccLine_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form as soon as it is closed.
        Dispose()

    End Sub

    Private Sub f_SetAccLine_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Errors from setting the size are ignored; setting Width or Height raises Resize again,
        ' but the size is then at the minimum, so the second pass changes nothing.
        On Error Resume Next

        'Do not allow the form to become smaller than its initial size
        If (Me.Width < Me.ObjIntMinWidth) Then
            Me.Width = Me.ObjIntMinWidth
        End If

        If (Me.Height < Me.ObjIntMinHeight) Then
            Me.Height = Me.ObjIntMinHeight
        End If

        On Error GoTo 0


    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim strBuf(3) As String
        Dim myGridView As DataGridView = CType(sender, DataGridView)
        ' A click on the header row arrives with RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Matches the column name set in S_GridInit1, so clicks in text cells do nothing.
        Select Case myGridView.Columns(e.ColumnIndex).Name
            Case "Button"
                Call P_Selected(e.RowIndex)
        End Select

    End Sub

    Private Function P_Selected(ByVal InIntRow As Integer) As Boolean

        Dim Retn As Boolean

        Retn = False

        ' Mode 1 hands the row to the caller and closes; PubStrArg0 = "1" marks that a row was
        ' chosen.
        If PubIntControl1 = 1 Then
            PubStrArg0 = "1"
            ' P_FormSet writes a string into every cell of each row it adds, so each of these four
            ' reads returns the displayed text.
            PubStrArg1 = DataGridView1.Item(ObjDataGridView1.ACC_CODE, InIntRow).Value.ToString
            PubStrArg2 = DataGridView1.Item(ObjDataGridView1.ACC_NAME, InIntRow).Value.ToString
            PubStrArg3 = DataGridView1.Item(ObjDataGridView1.ACC_SURYO, InIntRow).Value.ToString
            PubStrArg4 = DataGridView1.Item(ObjDataGridView1.ACC_TANKA, InIntRow).Value.ToString
            Me.Close()
        Else
            ' The row is copied into the shared values before the modal dialog opens, so the
            ' dialog can read them.
            PubStrArg0 = "0"
            PubStrArg1 = DataGridView1.Item(ObjDataGridView1.ACC_CODE, InIntRow).Value.ToString
            PubStrArg2 = DataGridView1.Item(ObjDataGridView1.ACC_NAME, InIntRow).Value.ToString
            PubStrArg3 = DataGridView1.Item(ObjDataGridView1.ACC_SURYO, InIntRow).Value.ToString
            PubStrArg4 = DataGridView1.Item(ObjDataGridView1.ACC_TANKA, InIntRow).Value.ToString

            f_SetAccessorie.ShowDialog()

            ' A "1" left in PubStrArg0 after the dialog triggers a full rebuild, so edited values
            ' appear in the grid.
            If PubStrArg0 = "1" Then
                'Grid initialization
                Call S_GridInit1()

                ' If the reload fails, the form closes and the function returns False.
                If Not P_FormSet() Then
                    Me.Close()
                    Exit Function
                End If

            End If
        End If

            Retn = True

            Return Retn

    End Function

    Private Function P_FormSet() As Boolean

        Dim retn As Boolean
        Dim Index As Integer
        Dim cnt As Integer
        Dim acckey As String
        Dim acc_name As String
        Dim acc_suryo As String
        Dim acc_tanka As String
        Dim setFlg As Boolean


        Dim Mikan As String
        Dim ErrMsg As String
        Dim ErMod As Integer

        retn = False
        ' The cursor is restored only on the path that reaches the end; the jumps to
        ' P_FormSet_EXIT skip that reset.
        Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ErrMsg = "付属品ファイルが不正です。" & vbCr
        ErrMsg = ErrMsg & "付属品ファイルを設定するにはこの画面を一旦閉じて" & vbCr
        ErrMsg = ErrMsg & "各種設定－付属品設定で設定を行った後に、" & vbCr
        ErrMsg = ErrMsg & "この画面を再度表示して下さい。" & vbCr

        Try

        Catch ex As Exception
            Mikan = "S"
            ErMod = 1
            S_MsgBox(ErrMsg, Mikan, ErMod)

            GoTo P_FormSet_EXIT
        End Try

        cnt = 0

        ' Every one of the 100 numbered slots is read, whether or not it has data.
        For Index = 1 To 100

            ' The section key is the index formatted with the pattern "000", and it is also shown
            ' in the code column.
            acckey = P_NumFormatVB(Index, "000")

            ' A missing name defaults to an empty string, while quantity and price default to "0".
            acc_name = P_StringDecode(P_IniRead(PubStrCurrentPath & "CarPrn03.ini", acckey, "ACC_NAME", ""))
            acc_suryo = P_IniRead(PubStrCurrentPath & "CarPrn03.ini", acckey, "SURYO", "0")
            acc_tanka = P_IniRead(PubStrCurrentPath & "CarPrn03.ini", acckey, "TANKA", "0")

            setFlg = False
            If PubIntControl1 = 1 Then
                'Only entries that have a name
                If Trim(acc_name & Space(1)) <> "" Then
                    setFlg = True
                End If
            Else
                ' In the other mode every slot becomes a row, so the grid holds 100 rows, and
                ' blank slots can be picked for setting.
                setFlg = True
            End If

            If (setFlg = True) Then
                cnt = cnt + 1
                ' Growing RowCount by one per kept row makes cnt - 1 the index of the row just
                ' added.
                DataGridView1.RowCount = cnt

                DataGridView1.Item(ObjDataGridView1.ACC_CODE, cnt - 1).Value = acckey
                DataGridView1.Item(ObjDataGridView1.ACC_NAME, cnt - 1).Value = acc_name & ""
                ' Quantity text that is not numeric is shown as "0"; for example "abc" becomes
                ' "0", and so does an empty value, because IsNumeric("") is False.
                If Not IsNumeric(Trim(acc_suryo & Space(1))) Then
                    DataGridView1.Item(ObjDataGridView1.ACC_SURYO, cnt - 1).Value = "0"
                Else
                    DataGridView1.Item(ObjDataGridView1.ACC_SURYO, cnt - 1).Value = acc_suryo & ""
                End If
                If Not IsNumeric(Trim(acc_tanka & Space(1))) Then
                    DataGridView1.Item(ObjDataGridView1.ACC_TANKA, cnt - 1).Value = "0"
                Else
                    DataGridView1.Item(ObjDataGridView1.ACC_TANKA, cnt - 1).Value = acc_tanka & ""
                End If
            End If
        Next Index

        Try

        Catch ex As Exception
            Mikan = "S"
            ErMod = 1
            S_MsgBox(ErrMsg, Mikan, ErMod)

            GoTo P_FormSet_EXIT
        End Try
        ' The load counts as successful once the loop has finished, whether or not the sort below
        ' succeeds.
        retn = True

        If PubIntControl1 = 1 Then
            ' Sorting happens only in mode 1; a sort error is shown in a message but does not make
            ' the load fail.
            Try
                'Sort by accessory name
                DataGridView1.Sort(DataGridView1.Columns(ObjDataGridView1.ACC_NAME), System.ComponentModel.ListSortDirection.Ascending)

            Catch ex As Exception
                ErrMsg = ex.Message.ToString

                Mikan = "S"
                ErMod = 1
                S_MsgBox(ErrMsg, Mikan, ErMod)

            End Try
        End If

        Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

P_FormSet_EXIT:
        Return retn
    End Function



    Private Sub S_GridInit1()

        ' Clearing the columns also drops every row, so a rebuild after an edit starts from an
        ' empty grid.
        DataGridView1.Columns.Clear()

        DataGridView1.Font = New Font("ＭＳ 明朝", 10, FontStyle.Regular, GraphicsUnit.Point)

        'Select button column
        Dim Buttoncol As New DataGridViewButtonColumn()
        ' CellContentClick recognises the select button by this name.
        Buttoncol.Name = "Button"
        Buttoncol.HeaderText = "選択"
        Buttoncol.HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular, GraphicsUnit.Point)
        Buttoncol.Text = "F5:選択"
        Buttoncol.Width = 60
        Buttoncol.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular, GraphicsUnit.Point)
        ' Shows the same caption on every button instead of a per-cell value.
        Buttoncol.UseColumnTextForButtonValue = True
        Buttoncol.DefaultCellStyle.BackColor = Color.LightGray

        ' The insertion positions 0 to 4 must stay in line with the ObjDataGridView1 values.
        Me.DataGridView1.Columns.Insert(0, Buttoncol)

        'Code column
        Dim TextCol1 As New DataGridViewTextBoxColumn
        TextCol1.HeaderText = "CD"
        TextCol1.Name = "TextColumn1"
        TextCol1.HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular, GraphicsUnit.Point)
        TextCol1.Width = 40
        TextCol1.MinimumWidth = TextCol1.Width
        TextCol1.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        TextCol1.ReadOnly = True
        TextCol1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView1.Columns.Insert(1, TextCol1)

        'Name column
        Dim TextCol2 As New DataGridViewTextBoxColumn
        TextCol2.HeaderText = "付 属 品 等 名 称"
        TextCol2.Name = "TextColumn2"
        TextCol2.Width = 220
        TextCol2.MinimumWidth = TextCol2.Width
        TextCol2.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        TextCol2.ReadOnly = True
        TextCol2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        DataGridView1.Columns.Insert(2, TextCol2)

        'Quantity column
        Dim TextCol3 As New DataGridViewTextBoxColumn
        TextCol3.HeaderText = "　数"
        TextCol3.HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular, GraphicsUnit.Point)
        TextCol3.Width = 50
        TextCol3.MinimumWidth = TextCol3.Width
        TextCol3.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        ' Quantity and unit price are marked editable, but the edit mode set below lets cells be
        ' edited only from code.
        TextCol3.ReadOnly = False
        TextCol3.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        TextCol3.Name = "TextColumn3"

        DataGridView1.Columns.Insert(3, TextCol3)

        'Unit price column
        Dim TextCol4 As New DataGridViewTextBoxColumn
        TextCol4.HeaderText = " 単　価"
        TextCol4.HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular, GraphicsUnit.Point)
        TextCol4.Width = 80
        TextCol4.MinimumWidth = TextCol4.Width
        TextCol4.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        TextCol4.ReadOnly = False
        TextCol4.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        TextCol4.Name = "TextColumn4"

        DataGridView1.Columns.Insert(4, TextCol4)


        'Grid settings
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystrokeOrF2
        ' This assignment replaces the previous one, so typing or F2 does not start an edit.
        DataGridView1.EditMode = DataGridViewEditMode.EditProgrammatically
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.MultiSelect = False
        ' Starting from zero rows lets P_FormSet grow the grid one row at a time.
        DataGridView1.RowCount = 0

        'Header settings
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 30

        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        DataGridView1.RowHeadersVisible = False
        DataGridView1.ScrollBars = ScrollBars.Both

    End Sub

End Class
