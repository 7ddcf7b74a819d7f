' Lets the user view and edit the company's own address, phone, fax, bank account and invoice
' details, which are stored one value per line in CarPrn06.dat under PubStrCurrentPath. On load,
' the company names, postal code and prefecture/city come from the PubStr_ globals. The other
' fields are filled from the file's lines by position, each text passed through P_StringDecode.
' Closing first runs P_DataCheck in FormClosing, which can cancel the close, and only then does
' FormClosed rewrite all 17 lines in the same order through P_StringEncode. Key, IME and
' select-on-enter handlers let the form be used from the keyboard, with F12 closing it.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class f_SetJisha
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Width and height captured at load; the Resize handler keeps the form from shrinking below
    ''' them.
    ''' </summary>
    Dim ObjIntMinWidth As Integer
    Dim ObjIntMinHeight As Integer
    ''' <summary>
    ''' Set only when an existing settings file failed to load; FormClosed then skips writing so
    ''' partly loaded fields do not overwrite the file.
    ''' </summary>
    Dim ObjBlnLoadFailed As Boolean

    ''' <summary>
    ''' Close raises FormClosing, so both this button and F12 pass through the length checks before
    ''' anything is saved.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        '□機能：自社情報設定フォームをクローズする

        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancelling keeps the form open with focus on the first field P_DataCheck rejected;
    ''' FormClosed, and so the save, runs only after every check passes.
    ''' </summary>
    Private Sub f_SetJisha_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If P_DataCheck() = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub SetJisha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'SetJisha_KeyDown
        '機能：キー操作（全全全共通）
        Dim Shift As Short
        Dim KeyCode As Short = e.KeyCode
        ' KeyData carries the modifier flags above the low 16 bits, so dividing by &H10000 gives
        ' zero only when no Shift, Ctrl or Alt is held.
        Dim KeyIndex As Short = e.KeyData \ &H10000
        ' Shift becomes 1 only for Control alone; Ctrl together with Shift or Alt leaves it 0 and
        ' lands in the KeyIndex branch below.
        If e.Modifiers = System.Windows.Forms.Keys.Control Then
            Shift = 1
        Else
            Shift = 0
        End If
        If Shift = 0 Then
            If KeyIndex = 0 Then
                ' Select Case does not fall through, so F1 to F11 do nothing and only an
                ' unmodified F12 closes the form.
                Select Case KeyCode
                    Case CShort(System.Windows.Forms.Keys.F1)
                    Case CShort(System.Windows.Forms.Keys.F2)
                    Case CShort(System.Windows.Forms.Keys.F3)
                    Case CShort(System.Windows.Forms.Keys.F4)
                    Case CShort(System.Windows.Forms.Keys.F5)
                    Case CShort(System.Windows.Forms.Keys.F6)
                    Case CShort(System.Windows.Forms.Keys.F7)
                    Case CShort(System.Windows.Forms.Keys.F8)
                    Case CShort(System.Windows.Forms.Keys.F9)
                    Case CShort(System.Windows.Forms.Keys.F10)
                    Case CShort(System.Windows.Forms.Keys.F11)
                    Case CShort(System.Windows.Forms.Keys.F12)
                        Call CmdExit_Click(CmdExit, e)
                End Select
            Else
                ' Reached when a modifier other than Control alone is held; every case is empty,
                ' so no key acts here.
                Select Case KeyCode
                    Case CShort(System.Windows.Forms.Keys.F1)

                    Case CShort(System.Windows.Forms.Keys.F2)

                    Case CShort(System.Windows.Forms.Keys.F3)

                    Case CShort(System.Windows.Forms.Keys.F4)

                    Case CShort(System.Windows.Forms.Keys.F5)

                    Case CShort(System.Windows.Forms.Keys.F6)

                End Select
            End If
        Else
            ' Ctrl with a function key; all cases are empty, so nothing happens.
            Select Case KeyCode

                Case CShort(System.Windows.Forms.Keys.F11)

                Case CShort(System.Windows.Forms.Keys.F12)

                Case CShort(System.Windows.Forms.Keys.F1)

                Case CShort(System.Windows.Forms.Keys.F2)

                Case CShort(System.Windows.Forms.Keys.F3)

                Case CShort(System.Windows.Forms.Keys.F4)

                Case CShort(System.Windows.Forms.Keys.F5)

                Case CShort(System.Windows.Forms.Keys.F6)

                Case CShort(System.Windows.Forms.Keys.F7)

                Case CShort(System.Windows.Forms.Keys.F8)

                Case CShort(System.Windows.Forms.Keys.F9)

                Case CShort(System.Windows.Forms.Keys.F10)

            End Select
        End If
    End Sub

    Private Sub SetJisha_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '機能：フォームロード時の初期設定を行う
        On Error GoTo LoadError

        ' The size set at design time becomes the minimum enforced in f_SetJisha_Resize.
        ObjIntMinWidth = Me.Width
        ObjIntMinHeight = Me.Height

        Me.Text = "社名・住所設定"

        ' Lets the form's KeyDown see function keys before the focused control does.
        KeyPreview = True

        ' This tab order also drives the Enter-key movement in S_EnterKeyToNextControl.
        txtAdress1.TabIndex = 0
        txtAdress2.TabIndex = 1
        txtTel.TabIndex = 2
        txtFax.TabIndex = 3
        CkPrintKouza.TabIndex = 4
        txtBankName.TabIndex = 5
        txtBankBlanch.TabIndex = 6
        Frame1.TabIndex = 7
        Op_Yokintype0.TabIndex = 8
        Op_Yokintype1.TabIndex = 9
        txtKouzaNo.TabIndex = 10
        txtKouzaMeigi1.TabIndex = 11
        txtKouzaMeigi2.TabIndex = 12
        txtUserNmTopInfo.TabIndex = 13
        txtInvoice.TabIndex = 14

        ' Names, postal code and prefecture/city are shown from globals, not the file; file
        ' positions 0 to 2 and 14 are skipped on load but rewritten from these boxes on close.
        txtShamei1.Text = PubStr_UserName1
        txtShamei2.Text = PubStr_UserName2
        txtPostNo.Text = PubStr_PostNo
        txtPrefCity.Text = PubStr_Pref & PubStr_City
        ' These defaults remain if the file has fewer lines or loading stops early.
        txtAdress1.Text = ""
        txtAdress2.Text = ""
        txtTel.Text = ""
        txtFax.Text = ""
        CkPrintKouza.Checked = False
        txtBankName.Text = ""
        txtBankBlanch.Text = ""
        Op_Yokintype0.Checked = True
        txtKouzaNo.Text = ""
        txtKouzaMeigi1.Text = ""
        txtKouzaMeigi2.Text = ""
        txtUserNmTopInfo.Text = ""
        txtInvoice.Text = ""

        ' ファイルチェックを行う

        '設定ファイルチェック
        FileOpen(1, PubStrCurrentPath & "CarPrn06.dat", OpenMode.Input, OpenAccess.Read)
        ' LNGI is the zero-based line position, and each Case maps one position to one field: the
        ' fourth line read (LNGI 3) fills txtAdress1, and positions after 16 are ignored.
        Dim LNGI As Integer
        Dim JYOKEN As Boolean
        Dim Line_Renamed As String

        LNGI = 0
        JYOKEN = False

        Do Until EOF(1)

            Line_Renamed = LineInput(1)

            Select Case LNGI
                Case 3
                    ' Prefixing "" turns a Nothing into an empty string before decoding.
                    txtAdress1.Text = P_StringDecode("" & Line_Renamed)
                Case 4
                    txtAdress2.Text = P_StringDecode("" & Line_Renamed)
                Case 5
                    txtTel.Text = P_StringDecode("" & Line_Renamed)
                Case 6
                    txtFax.Text = P_StringDecode("" & Line_Renamed)
                Case 7
                    txtBankName.Text = P_StringDecode("" & Line_Renamed)
                Case 8
                    txtBankBlanch.Text = P_StringDecode("" & Line_Renamed)
                Case 9
                    txtKouzaNo.Text = P_StringDecode("" & Line_Renamed)
                Case 10
                    txtKouzaMeigi1.Text = P_StringDecode("" & Line_Renamed)
                Case 11
                    txtKouzaMeigi2.Text = P_StringDecode("" & Line_Renamed)
                Case 12
                    ' Only an exact "1" selects Op_Yokintype1; any other value, including an empty
                    ' line, selects Op_Yokintype0.
                    If Line_Renamed = "1" Then
                        Op_Yokintype1.Checked = True
                    Else
                        Op_Yokintype0.Checked = True
                    End If
                Case 13
                    ' Appending a space and trimming removes surrounding spaces, so " 1" or "1 "
                    ' also checks the box.
                    If Trim(Line_Renamed & Space(1)) = "1" Then
                        CkPrintKouza.Checked = True
                    Else
                        CkPrintKouza.Checked = False
                    End If
                Case 15
                    txtUserNmTopInfo.Text = P_StringDecode("" & Line_Renamed)
                Case 16
                    txtInvoice.Text = P_StringDecode("" & Line_Renamed)
            End Select

            If EOF(1) Then JYOKEN = True
            LNGI = LNGI + 1
        Loop
        ' File number 1 is released here so FormClosed can reuse it for writing.
        FileClose(1)

        txtAdress1.Focus()
        ToolTip1.SetToolTip(Me.txtUserNmTopInfo, "※文字制限はありませんが、実際に印刷して出力の可否を確認して下さい。")
        Exit Sub

' If the file cannot be opened or read, loading stops with whatever was filled so far. When the
' file exists, the error is shown and the fields are not written back on close.
' The focus call and the tooltip below are then skipped.
LoadError:
        ' A missing file is not reported: ObjBlnLoadFailed stays False, so closing creates the
        ' file from the current fields.
        If System.IO.File.Exists(PubStrCurrentPath & "CarPrn06.dat") Then
            ObjBlnLoadFailed = True
            Call S_MsgBox("設定値の読み込みに失敗しました。" & vbCrLf & _
                   ErrorToString(Err.Number) & vbCrLf & _
                   Err.Number, _
                   "S", _
                   1)
        End If
        ' Resume Next keeps FileClose from raising a second error when the file was never opened.
        On Error Resume Next
        FileClose(1)
        Exit Sub

    End Sub

    Private Sub SetJisha_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo SetError

        If ObjBlnLoadFailed Then
            Me.Dispose()
            Exit Sub
        End If

        ' OpenMode.Output empties the file first. The write order must match the positions read in
        ' SetJisha_Load: 0 and 1 names, 2 postal code, 3 to 11 text fields, 12 and 13 flags, 14
        ' prefecture/city, 15 txtUserNmTopInfo, 16 txtInvoice.
        FileOpen(1, PubStrCurrentPath & "CarPrn06.dat", OpenMode.Output)

        PrintLine(1, P_StringEncode(txtShamei1.Text & ""))
        PrintLine(1, P_StringEncode(txtShamei2.Text & ""))
        PrintLine(1, P_StringEncode(txtPostNo.Text & ""))
        PrintLine(1, P_StringEncode(txtAdress1.Text & ""))
        PrintLine(1, P_StringEncode(txtAdress2.Text & ""))
        PrintLine(1, P_StringEncode(txtTel.Text & ""))
        PrintLine(1, P_StringEncode(txtFax.Text & ""))
        PrintLine(1, P_StringEncode(txtBankName.Text & ""))
        PrintLine(1, P_StringEncode(txtBankBlanch.Text & ""))
        PrintLine(1, P_StringEncode(txtKouzaNo.Text & ""))
        PrintLine(1, P_StringEncode(txtKouzaMeigi1.Text & ""))
        PrintLine(1, P_StringEncode(txtKouzaMeigi2.Text & ""))
        ' The two flags are written as plain "0" or "1" without encoding, matching the unencoded
        ' comparisons on load.
        If Op_Yokintype0.Checked = True Then
            PrintLine(1, "0")
        Else
            PrintLine(1, "1")
        End If
        If CkPrintKouza.Checked = True Then
            PrintLine(1, "1")
        Else
            PrintLine(1, "0")
        End If
        PrintLine(1, P_StringEncode(txtPrefCity.Text & ""))
        PrintLine(1, P_StringEncode(txtUserNmTopInfo.Text & ""))
        PrintLine(1, P_StringEncode(txtInvoice.Text & ""))
        FileClose(1)
        Me.Dispose()
        Exit Sub

' After the message the form is still disposed; lines printed before the error remain, since
' Output mode had already emptied the file.
SetError:
        Dim MsgRtn As Short
        Call S_MsgBox("設定値の書き込みに失敗しました。" & vbCrLf & _
               ErrorToString(Err.Number) & vbCrLf & _
               Err.Number, _
               "S", _
               1)

        On Error Resume Next
        FileClose(1)
        Me.Dispose()
        Exit Sub

    End Sub

    Private Sub f_SetJisha_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Errors from assigning the size are ignored; for example, dragging the width to 300 when
        ' the load width was 450 snaps it back to 450.
        On Error Resume Next

        If Me.Width < ObjIntMinWidth Then
            Me.Width = ObjIntMinWidth
        End If

        If Me.Height < ObjIntMinHeight Then
            Me.Height = ObjIntMinHeight
        End If

        On Error GoTo 0
    End Sub

    Private Sub txtImeControl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
          txtAdress1.GotFocus _
          , txtAdress2.GotFocus _
          , txtBankName.GotFocus _
          , txtBankBlanch.GotFocus _
          , txtKouzaNo.GotFocus _
          , txtKouzaMeigi1.GotFocus _
          , txtKouzaMeigi2.GotFocus _
          , txtUserNmTopInfo.GotFocus _
          , txtFax.GotFocus _
          , txtInvoice.GotFocus _
          , txtTel.GotFocus

        Dim IMEC As System.Windows.Forms.TextBox
        ' The ComboBox branch only reads the name and changes nothing; all wired handlers here are
        ' TextBoxes.
        If sender.GetType.Name = "ComboBox" Then
            Dim CMB As String = DirectCast(sender, System.Windows.Forms.ComboBox).Name
        Else
            Select Case DirectCast(sender, System.Windows.Forms.TextBox).Name
                ' Free-text fields start in Hiragana input. The account number has the IME
                ' disabled so it cannot be turned on. Phone, fax and invoice start with the IME
                ' off but the user may still switch it on.
                Case txtAdress1.Name, txtAdress2.Name, txtBankName.Name, txtBankBlanch.Name, txtKouzaMeigi1.Name, _
                     txtKouzaMeigi2.Name, txtUserNmTopInfo.Name
                    IMEC = DirectCast(sender, System.Windows.Forms.TextBox)
                    IMEC.ImeMode = System.Windows.Forms.ImeMode.Hiragana
                Case txtKouzaNo.Name
                    IMEC = DirectCast(sender, System.Windows.Forms.TextBox)
                    IMEC.ImeMode = System.Windows.Forms.ImeMode.Disable
                Case txtTel.Name, txtFax.Name, txtInvoice.Name
                    IMEC = DirectCast(sender, System.Windows.Forms.TextBox)
                    IMEC.ImeMode = System.Windows.Forms.ImeMode.Off
            End Select
        End If
    End Sub

    Private Sub S_EnterKeyToNextControl(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles CkPrintKouza.KeyPress, txtBankName.KeyPress, txtBankBlanch.KeyPress, txtKouzaNo.KeyPress,
          txtKouzaMeigi1.KeyPress, txtKouzaMeigi2.KeyPress, txtFax.KeyPress, txtInvoice.KeyPress,
          txtTel.KeyPress, txtUserNmTopInfo.KeyPress, Op_Yokintype0.KeyPress, Op_Yokintype1.KeyPress,
          txtAdress2.KeyPress, txtAdress1.KeyPress

        ' Chr(13) is Enter. SelectNextControl follows TabIndex, skips non-tab-stop controls,
        ' enters nested ones such as those in Frame1, and wraps from the last control to the
        ' first. Handled keeps the key from reaching the control itself.
        If e.KeyChar = Chr(13) Then
            Me.SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
            e.Handled = True
        End If
    End Sub

    Private Sub S_SelectAllEnter _
         (ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txtBankName.Enter, txtBankBlanch.Enter, txtKouzaNo.Enter, _
          txtKouzaMeigi1.Enter, txtKouzaMeigi2.Enter, _
          txtFax.Enter, txtTel.Enter, txtUserNmTopInfo.Enter, _
          txtInvoice.Enter, txtAdress2.Enter, txtAdress1.Enter

        Dim IMEC As System.Windows.Forms.ComboBox
        Dim IMET As System.Windows.Forms.TextBox
        ' Selecting all text on entry lets typed input replace the current value instead of
        ' appending to it.
        If sender.GetType.Name = "ComboBox" Then
            IMEC = DirectCast(sender, System.Windows.Forms.ComboBox)
            IMEC.SelectAll()
        Else
            IMET = DirectCast(sender, System.Windows.Forms.TextBox)
            IMET.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Checks fields in screen order and stops at the first whose P_CheckLength result is nonzero,
    ''' focusing it and returning False. Limits passed are 100 for addresses, bank, branch and
    ''' holder names, 20 for phone, fax and account number, and 26 for invoice. txtUserNmTopInfo is
    ''' not checked, in line with its tooltip.
    ''' </summary>
    Private Function P_DataCheck() As Boolean
        P_DataCheck = False

        '****************************************
        '住所1
        '****************************************
        If P_CheckLength(txtAdress1.Text, 100, 1) <> 0 Then
            txtAdress1.Focus()
            Exit Function
        End If
        '****************************************
        '住所2
        '****************************************
        If P_CheckLength(txtAdress2.Text, 100, 1) <> 0 Then
            txtAdress2.Focus()
            Exit Function
        End If
        '****************************************
        'ＴＥＬ
        '****************************************
        If P_CheckLength(txtTel.Text, 20, 1) <> 0 Then
            txtTel.Focus()
            Exit Function
        End If
        '****************************************
        'ＦＡＸ
        '****************************************
        If P_CheckLength(txtFax.Text, 20, 1) <> 0 Then
            txtFax.Focus()
            Exit Function
        End If
        '****************************************
        '銀行名
        '****************************************
        If P_CheckLength(txtBankName.Text, 100, 1) <> 0 Then
            txtBankName.Focus()
            Exit Function
        End If
        '****************************************
        '支店名
        '****************************************
        If P_CheckLength(txtBankBlanch.Text, 100, 1) <> 0 Then
            txtBankBlanch.Focus()
            Exit Function
        End If

        '****************************************
        '口座番号
        '****************************************
        If P_CheckLength(txtKouzaNo.Text, 20, 1) <> 0 Then
            txtKouzaNo.Focus()
            Exit Function
        End If
        '****************************************
        '名義人１
        '****************************************
        If P_CheckLength(txtKouzaMeigi1.Text, 100, 1) <> 0 Then
            txtKouzaMeigi1.Focus()
            Exit Function
        End If
        '****************************************
        '名義人２
        '****************************************
        If P_CheckLength(txtKouzaMeigi2.Text, 100, 1) <> 0 Then
            txtKouzaMeigi2.Focus()
            Exit Function
        End If
        '****************************************
        'インボイス
        '****************************************
        If P_CheckLength(txtInvoice.Text, 26, 1) <> 0 Then
            txtInvoice.Focus()
            Exit Function
        End If

        ' Reached only when every check above returned zero.
        P_DataCheck = True

    End Function


End Class
