' Drives the trade-in and other-expenses entry form. S_KiteiSet fills the taxable and non-taxable
' amount and name boxes with stored defaults from CarPrn04.ini, chosen by a type number. It then
' asks before keeping or replacing the three trade-in fee boxes, and recalculates totals. Shared
' handlers give every listed text box the same behaviour: select all on entry, an IME mode that
' depends on the field kind, Enter moving to the next field, and number formatting plus S_Recalc
' on leave. Option Compare Text makes the Select Case name matches case-insensitive. Option Strict
' Off permits the late-bound sender.name call and the implicit Object-to-TextBox conversions.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Friend Class fShokeihi
    Inherits System.Windows.Forms.Form
#Region "変数宣言"

#End Region

    ''' <summary>
    ''' These boxes are declared WithEvents so the Handles clauses of the shared handlers below can
    ''' attach to their events; removing WithEvents breaks those clauses at compile time.
    ''' </summary>
    Public WithEvents txtKazeiYobiKn1 As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarSateiRyo As System.Windows.Forms.TextBox
    Public WithEvents txtShitadoriCarTetudukiHiyo As System.Windows.Forms.TextBox
    Public WithEvents txtNoshaHiyo As System.Windows.Forms.TextBox
    Public WithEvents txtShakoShomeiDaikoHiyo As System.Windows.Forms.TextBox
    Public WithEvents txtKensaDaikoHiyo As System.Windows.Forms.TextBox
    Public WithEvents txtKazeiYobiNm2 As System.Windows.Forms.TextBox
    Public WithEvents txtKazeiYobiNm3 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Before the settings menu drops down, the focused control's IME is disabled. On Error Resume
    ''' Next absorbs the error when ActiveControl is Nothing, and On Error GoTo 0 then restores
    ''' normal error raising.
    ''' </summary>
    Private Sub ToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSetEtc.DropDownOpening
        On Error Resume Next
        Me.ActiveControl.ImeMode = System.Windows.Forms.ImeMode.Disable
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' One handler serves every maintenance menu item; the items differ only in the Name they pass
    ''' on.
    ''' </summary>
    Private Sub MenuToolBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSetEtcLoan.Click,
        mSetEtcStaff.Click,
        mSetEtcFuzoku.Click,
        mSetEtcShokeihi.Click,
        mSetEtcJibaiSet.Click,
        mSetEtcSetRikuunkyoku.Click,
        mSetEtcSetHensokuki.Click,
        mSetEtcSetNiniShurui.Click,
        mSetEtcSetNiniNenrei.Click,
        mSetEtcSetSobihin.Click,
        mSetEtcSetHaikiryoUnit.Click,
        mSetEtcSetCarName.Click,
        mSetEtcSetCarKindName.Click

        ' The menu item's Name, read late-bound through Option Strict Off, is the only thing that
        ' tells P_MentenanceStart which maintenance screen is wanted, so renaming an item changes
        ' what is requested.
        P_MentenanceStart(sender.name.ToString)

    End Sub

    ''' <summary>
    ''' Loads defaults for the expense section named by InIntType, then resolves the trade-in fee
    ''' boxes with a prompt, then calls S_Recalc. Any runtime error after the handler is armed skips
    ''' straight to a single failure message, so boxes already filled before the error keep their
    ''' new values.
    ''' </summary>
    Public Sub S_KiteiSet(ByVal InIntType As Integer)
        Dim PiIntLoop As Integer
        Dim PsKazeiGakuKey As String
        Dim PsKazeiGaku As String
        Dim SKaiteicar1 As String
        Dim SKaiteicar2 As Object
        Dim SKaiteicar3 As String

        ' The three trade-in cost texts are captured before the loops below can overwrite them.
        ' The prompts further down compare against these captured values, and a No answer writes
        ' them back.
        SKaiteicar1 = Me.txtShitadoriCarTetudukiHiyo.Text & ""
        ' SKaiteicar2 is an Object while its two siblings are Strings; with Option Strict Off the
        ' later comparisons against "0" still work on the string it holds.
        SKaiteicar2 = Me.txtShitadoriCarSateiRyo.Text & ""
        SKaiteicar3 = Me.txtShitadoriCarAzukariHoteiHiyo.Text & ""
        On Error GoTo Err_KiteiSet
        ' Keys K_MONEY0 to K_MONEY8 map to array slots 1 to 9. For example, K_MONEY3=2000 in
        ' section "2" sets ObjTextBoxKazeiMoeny(4).Text to "2000" when InIntType is 2.
        For PiIntLoop = 0 To 8
            PsKazeiGakuKey = "K_MONEY" & CStr(PiIntLoop)
            ' The ini path is a plain concatenation, so PubStrCurrentPath must already end with a
            ' path separator. A missing key returns the default "".
            PsKazeiGaku = P_IniRead(PubStrCurrentPath & "CarPrn04.ini", CStr(InIntType), PsKazeiGakuKey, "")
            ' Appending a space before Trim turns a Nothing result into "" without error. "" is
            ' not numeric, and a numeric 0 fails the next test, so neither a missing key nor a
            ' stored zero changes the box.
            If IsNumeric(Trim(PsKazeiGaku & Space(1))) Then
                If Not CDbl(Trim(PsKazeiGaku & Space(1))) = 0 Then
                    ObjTextBoxKazeiMoeny(PiIntLoop + 1).Text = PsKazeiGaku
                End If
            End If
        Next
        ' Same scheme for the non-taxable amounts, with eight keys H_MONEY0 to H_MONEY7 filling
        ' slots 1 to 8.
        For PiIntLoop = 0 To 7
            PsKazeiGakuKey = "H_MONEY" & CStr(PiIntLoop)
            PsKazeiGaku = P_IniRead(PubStrCurrentPath & "CarPrn04.ini", CStr(InIntType), PsKazeiGakuKey, "")
            If IsNumeric(Trim(PsKazeiGaku & Space(1))) Then
                If Not CDbl(Trim(PsKazeiGaku & Space(1))) = 0 Then
                    ObjTextBoxHiKazeiMoeny(PiIntLoop + 1).Text = PsKazeiGaku
                End If
            End If
        Next
        ' Taxable spare-item names have four keys each. Stored names pass through P_StringDecode
        ' before the blank test, so only a name that decodes to non-blank text replaces the box.
        For PiIntLoop = 0 To 3
            PsKazeiGakuKey = "K_NAME" & CStr(PiIntLoop)
            PsKazeiGaku = P_IniRead(PubStrCurrentPath & "CarPrn04.ini", CStr(InIntType), PsKazeiGakuKey, "")
            PsKazeiGaku = P_StringDecode(Trim(PsKazeiGaku & Space(1)))
            If Not Trim(PsKazeiGaku & Space(1)) = "" Then
                ObjTextBoxKazeiYobiNm(PiIntLoop + 1).Text = PsKazeiGaku
            End If
        Next
        ' Non-taxable spare-item names follow the same decode-then-test rule, with keys H_NAME0 to
        ' H_NAME3 filling ObjTextBoxHiKazeiYobiNm(1) to (4).
        For PiIntLoop = 0 To 3
            PsKazeiGakuKey = "H_NAME" & CStr(PiIntLoop)
            PsKazeiGaku = P_IniRead(PubStrCurrentPath & "CarPrn04.ini", CStr(InIntType), PsKazeiGakuKey, "")
            PsKazeiGaku = P_StringDecode(Trim(PsKazeiGaku & Space(1)))
            If Not Trim(PsKazeiGaku & Space(1)) = "" Then
                ObjTextBoxHiKazeiYobiNm(PiIntLoop + 1).Text = PsKazeiGaku
            End If
        Next
        On Error GoTo Err_KiteiSet
        ' Blank or non-numeric captured texts become "0". Numeric text is kept exactly as typed,
        ' so a captured "0.0" stays "0.0" and, as a string, counts as not "0" in the tests below.
        If Not IsNumeric(SKaiteicar1) Then SKaiteicar1 = "0"
        If Not IsNumeric(SKaiteicar2) Then SKaiteicar2 = "0"
        If Not IsNumeric(SKaiteicar3) Then SKaiteicar3 = "0"
        ' VB And/Or do not short-circuit, so all three texts are converted to numbers on every
        ' call. Val reads a blank or non-numeric trade-in box as zero, so no error is raised.
        ' This branch also needs the trade-in car name and type to be
        ' blank and both normalized captured values to be "0".
        If Trim(PubStr下取車名(1) & Space(1)) = "" And Trim(PubStr下取車種(1) & Space(1)) = "" And SKaiteicar1 = "0" And _
            SKaiteicar2 = "0" And SKaiteicar3 = "0" And _
            (Val(Me.txtShitadoriCarTetudukiHiyo.Text & "") <> 0 Or Val(Me.txtShitadoriCarSateiRyo.Text & "") <> 0 Or Val(Me.txtShitadoriCarAzukariHoteiHiyo.Text & "") <> 0) Then
            ' This prompt fires only when no trade-in car is set, the boxes were effectively empty
            ' before the call, and the ini load put a non-zero value into at least one of them.
            ' When it returns True, the captured "0" values go back into all three boxes, undoing
            ' the loaded fees. When it returns False, the loaded fees stay.
            If P_MsgYorN("下取車が未設定です。" & vbCrLf & _
                            "下取車代行費用・下取車査定料・下取車預り法定費用の規定値を設定して宜しいですか？", 1, 1, 1) Then
                ' In this branch the captured values are all "0", so each box is set to the text
                ' "0".
                Me.txtShitadoriCarTetudukiHiyo.Text = SKaiteicar1 & ""
                Me.txtShitadoriCarSateiRyo.Text = SKaiteicar2 & ""
                Me.txtShitadoriCarAzukariHoteiHiyo.Text = SKaiteicar3 & ""
            End If
        ElseIf SKaiteicar1 <> "0" Or SKaiteicar2 <> "0" Or SKaiteicar3 <> "0" Then
            ' This branch is reached whenever any fee box held a non-zero number before the call,
            ' whether or not the ini load changed it. A True result restores the captured texts,
            ' and a False result keeps whatever the loops left. When a trade-in car is set and all
            ' captured values are "0", neither prompt appears and the loaded values stand.
            If P_MsgYorN("下取車代行費用・下取車査定料・下取車預り法定費用に既に値が設定されています。" & vbCrLf & _
                            "下取車代行費用・下取車査定料・下取車預り法定費用の規定値を設定して宜しいですか？", 1, 1, 1) Then
                Me.txtShitadoriCarTetudukiHiyo.Text = SKaiteicar1 & ""
                Me.txtShitadoriCarSateiRyo.Text = SKaiteicar2 & ""
                Me.txtShitadoriCarAzukariHoteiHiyo.Text = SKaiteicar3 & ""
            End If
        End If
        ' S_Recalc runs after the prompts so totals reflect the final box contents, whichever
        ' answer was given.
        Call S_Recalc()
        ' Exit Sub keeps the normal path from falling into the error block below.
        Exit Sub
Err_KiteiSet:
        ' Resume Next keeps a failure in the message box itself from raising a second error out of
        ' the handler.
        On Error Resume Next
        S_MsgBox("既定値セットに失敗しました。" & vbCrLf & "各種設定－諸経費既定値設定で設定値を確認して下さい。", "S", 1)
    End Sub

#Region "テキストボックスイベント"

    ''' <summary>
    ''' Selecting all text on entry lets a typed value replace the old one instead of being inserted
    ''' into it.
    ''' </summary>
    Private Sub S_TextBoxSelectAll(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles txtKazeiYobiNm1.Enter,
         txtKazeiYobiNm4.Enter,
         txtKazeiYobiKn4.Enter,
         txtJidoshaJibaisekiHokenKin.Enter,
         txtJAF_Kanyuryo.Enter,
         txtShitadoriCarMinouJidoushaZeiGaku.Enter,
         txtJidoshaJuryoZeiGaku.Enter,
         txtJidoshaShutokuZeiGaku.Enter,
         txtJidoshaZeigaku.Enter,
         txtShitadoriCarAzukariHoteiHiyo.Enter,
         txtShakoShomeiRyo.Enter,
         txtKensaTorokuHiyou.Enter,
         txtHikazeiYobiKin4.Enter,
         txtHikazeiYobiKin3.Enter,
         txtHikazeiYobiKin2.Enter,
         txtHikazeiYobiKin1.Enter,
         txtNiniHokenKin.Enter,
         txtHikazeiYobiNm4.Enter,
         txtHikazeiYobiNm3.Enter,
         txtHikazeiYobiNm2.Enter,
         txtHikazeiYobiNm1.Enter,
         txtJibaisekiHokenMonths.Enter,
         txtJidoshaZeiStaMM.Enter,
         txtShohiyoTaxRitsu.Enter,
         txtKazeiYobiKn3.Enter,
         txtKazeiYobiKn2.Enter,
         txtKazeiYobiKn1.Enter,
         txtShitadoriCarSateiRyo.Enter,
         txtShitadoriCarTetudukiHiyo.Enter,
         txtNoshaHiyo.Enter,
         txtShakoShomeiDaikoHiyo.Enter,
         txtKensaDaikoHiyo.Enter,
         txtKazeiYobiNm2.Enter,
         txtKazeiYobiNm3.Enter
        ' Every control in the Handles list is a TextBox, so the implicit conversion from Object
        ' succeeds. Adding a non-TextBox to the list would make it throw.
        Dim eventTextBox As System.Windows.Forms.TextBox = eventSender
        eventTextBox.SelectAll()
    End Sub

    Private Sub TextBox_IME_CONTROL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKazeiYobiNm1.GotFocus,
         txtKazeiYobiNm4.GotFocus,
         txtKazeiYobiKn4.GotFocus,
         txtJidoshaJibaisekiHokenKin.GotFocus,
         txtJAF_Kanyuryo.GotFocus,
         txtShitadoriCarMinouJidoushaZeiGaku.GotFocus,
         txtJidoshaJuryoZeiGaku.GotFocus,
         txtJidoshaShutokuZeiGaku.GotFocus,
         txtJidoshaZeigaku.GotFocus,
         txtShitadoriCarAzukariHoteiHiyo.GotFocus,
         txtShakoShomeiRyo.GotFocus,
         txtKensaTorokuHiyou.GotFocus,
         txtHikazeiYobiKin4.GotFocus,
         txtHikazeiYobiKin3.GotFocus,
         txtHikazeiYobiKin2.GotFocus,
         txtHikazeiYobiKin1.GotFocus,
         txtNiniHokenKin.GotFocus,
         txtHikazeiYobiNm4.GotFocus,
         txtHikazeiYobiNm3.GotFocus,
         txtHikazeiYobiNm2.GotFocus,
         txtHikazeiYobiNm1.GotFocus,
         txtJibaisekiHokenMonths.GotFocus,
         txtJidoshaZeiStaMM.GotFocus,
         txtShohiyoTaxRitsu.GotFocus,
         txtKazeiYobiKn3.GotFocus,
         txtKazeiYobiKn2.GotFocus,
         txtKazeiYobiKn1.GotFocus,
         txtShitadoriCarSateiRyo.GotFocus,
         txtShitadoriCarTetudukiHiyo.GotFocus,
         txtNoshaHiyo.GotFocus,
         txtShakoShomeiDaikoHiyo.GotFocus,
         txtKensaDaikoHiyo.GotFocus,
         txtKazeiYobiNm2.GotFocus,
         txtKazeiYobiNm3.GotFocus
        ' The IME mode is chosen by control Name on each focus, so a box's mode depends on which
        ' case list names it.
        Dim eventTextBox As System.Windows.Forms.TextBox = sender
        Dim ctrName As String
        ctrName = CType(sender, System.Windows.Forms.TextBox).Name
        Select Case ctrName
            ' Amount, month and rate fields get the IME disabled so only direct numeric input is
            ' typed. Select Case stops at the first matching list, so a name placed in both lists
            ' would get this mode.
            Case Me.txtKensaDaikoHiyo.Name,
                Me.txtShakoShomeiDaikoHiyo.Name,
                 Me.txtNoshaHiyo.Name,
                 Me.txtShitadoriCarTetudukiHiyo.Name,
                 Me.txtShitadoriCarSateiRyo.Name,
                 Me.txtKazeiYobiKn1.Name,
                 Me.txtKazeiYobiKn2.Name,
                 Me.txtKazeiYobiKn3.Name,
                 Me.txtKazeiYobiKn4.Name,
                 Me.txtShohiyoTaxRitsu.Name,
                 Me.txtKensaTorokuHiyou.Name,
                 Me.txtShakoShomeiRyo.Name,
                 Me.txtShitadoriCarAzukariHoteiHiyo.Name,
                 Me.txtJidoshaZeiStaMM.Name,
                 Me.txtJidoshaZeigaku.Name,
                 Me.txtJidoshaShutokuZeiGaku.Name,
                 Me.txtJidoshaJuryoZeiGaku.Name,
                 Me.txtShitadoriCarMinouJidoushaZeiGaku.Name,
                 Me.txtJAF_Kanyuryo.Name,
                 Me.txtJibaisekiHokenMonths.Name,
                 Me.txtJidoshaJibaisekiHokenKin.Name,
                 Me.txtNiniHokenKin.Name,
                 Me.txtHikazeiYobiKin1.Name,
                 Me.txtHikazeiYobiKin2.Name,
                 Me.txtHikazeiYobiKin3.Name,
                 Me.txtHikazeiYobiKin4.Name
                eventTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
            Case Me.txtKazeiYobiNm1.Name,
                Me.txtKazeiYobiNm2.Name,
                Me.txtKazeiYobiNm3.Name,
                Me.txtKazeiYobiNm4.Name,
                Me.txtHikazeiYobiNm1.Name,
                Me.txtHikazeiYobiNm2.Name,
                Me.txtHikazeiYobiNm3.Name,
                Me.txtHikazeiYobiNm4.Name
                ' Free-text name fields switch the IME to Hiragana for Japanese entry.
                eventTextBox.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Case Else
                ' Every control currently in the Handles list is named in one of the two cases
                ' above. A box added to the list without a case entry gets the IME switched off.
                eventTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        End Select
    End Sub

    Private Sub S_EnterKeyToNextControl(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKazeiYobiNm1.KeyPress,
                txtKazeiYobiNm4.KeyPress,
                txtKazeiYobiKn4.KeyPress,
                txtJidoshaJibaisekiHokenKin.KeyPress,
                txtJAF_Kanyuryo.KeyPress,
                txtShitadoriCarMinouJidoushaZeiGaku.KeyPress,
                txtJidoshaJuryoZeiGaku.KeyPress,
                txtJidoshaShutokuZeiGaku.KeyPress,
                txtJidoshaZeigaku.KeyPress,
                txtShitadoriCarAzukariHoteiHiyo.KeyPress,
                txtShakoShomeiRyo.KeyPress,
                txtKensaTorokuHiyou.KeyPress,
                txtHikazeiYobiKin4.KeyPress,
                txtHikazeiYobiKin3.KeyPress,
                txtHikazeiYobiKin2.KeyPress,
                txtHikazeiYobiKin1.KeyPress,
                txtNiniHokenKin.KeyPress,
                txtHikazeiYobiNm4.KeyPress,
                txtHikazeiYobiNm3.KeyPress,
                txtHikazeiYobiNm2.KeyPress,
                txtHikazeiYobiNm1.KeyPress,
                txtJibaisekiHokenMonths.KeyPress,
                txtJidoshaZeiStaMM.KeyPress,
                txtShohiyoTaxRitsu.KeyPress,
                txtKazeiYobiKn3.KeyPress,
                txtKazeiYobiKn2.KeyPress,
                txtKazeiYobiKn1.KeyPress,
                txtShitadoriCarSateiRyo.KeyPress,
                txtShitadoriCarTetudukiHiyo.KeyPress,
                txtNoshaHiyo.KeyPress,
                txtShakoShomeiDaikoHiyo.KeyPress,
                txtKensaDaikoHiyo.KeyPress,
                txtKazeiYobiNm2.KeyPress,
                txtKazeiYobiNm3.KeyPress

        ' Chr(13) is the Enter key. Focus moves forward through tab-stop controls, including
        ' nested ones, and wraps from the last to the first. Setting Handled stops the key from
        ' reaching the box.
        If e.KeyChar = Chr(13) Then
            Me.SelectNextControl(DirectCast(sender, System.Windows.Forms.Control), True, True, True, True)
            e.Handled = True
        End If
    End Sub

    Private Sub Control_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKazeiYobiNm1.Leave,
                txtKazeiYobiNm4.Leave,
                txtKazeiYobiKn4.Leave,
                txtJidoshaJibaisekiHokenKin.Leave,
                txtJAF_Kanyuryo.Leave,
                txtShitadoriCarMinouJidoushaZeiGaku.Leave,
                txtJidoshaJuryoZeiGaku.Leave,
                txtJidoshaShutokuZeiGaku.Leave,
                txtJidoshaZeigaku.Leave,
                txtShitadoriCarAzukariHoteiHiyo.Leave,
                txtShakoShomeiRyo.Leave,
                txtKensaTorokuHiyou.Leave,
                txtHikazeiYobiKin4.Leave,
                txtHikazeiYobiKin3.Leave,
                txtHikazeiYobiKin2.Leave,
                txtHikazeiYobiKin1.Leave,
                txtNiniHokenKin.Leave,
                txtHikazeiYobiNm4.Leave,
                txtHikazeiYobiNm3.Leave,
                txtHikazeiYobiNm2.Leave,
                txtHikazeiYobiNm1.Leave,
                txtJibaisekiHokenMonths.Leave,
                txtJidoshaZeiStaMM.Leave,
                txtShohiyoTaxRitsu.Leave,
                txtKazeiYobiKn3.Leave,
                txtKazeiYobiKn2.Leave,
                txtKazeiYobiKn1.Leave,
                txtShitadoriCarSateiRyo.Leave,
                txtShitadoriCarTetudukiHiyo.Leave,
                txtNoshaHiyo.Leave,
                txtShakoShomeiDaikoHiyo.Leave,
                txtKensaDaikoHiyo.Leave,
                txtKazeiYobiNm2.Leave,
                txtKazeiYobiNm3.Leave
        ' Dispatch is on the runtime type name. A ComboBox does nothing, and any other type falls
        ' through silently.
        Select Case sender.GetType().Name
            Case "ComboBox"
            Case "TextBox"
                Dim eventTextBox As System.Windows.Forms.TextBox
                eventTextBox = CType(sender, System.Windows.Forms.TextBox)
                Dim ctrName As String = CType(sender, System.Windows.Forms.TextBox).Name
                Select Case ctrName
                    Case Me.txtKensaDaikoHiyo.Name,
                         Me.txtShakoShomeiDaikoHiyo.Name,
                         Me.txtNoshaHiyo.Name,
                         Me.txtShitadoriCarTetudukiHiyo.Name,
                         Me.txtShitadoriCarSateiRyo.Name,
                         Me.txtKazeiYobiKn1.Name,
                         Me.txtKazeiYobiKn2.Name,
                         Me.txtKazeiYobiKn3.Name,
                         Me.txtKazeiYobiKn4.Name,
                         Me.txtKensaTorokuHiyou.Name,
                         Me.txtShakoShomeiRyo.Name,
                         Me.txtShitadoriCarAzukariHoteiHiyo.Name,
                         Me.txtJidoshaZeiStaMM.Name,
                         Me.txtJidoshaZeigaku.Name,
                         Me.txtJidoshaShutokuZeiGaku.Name,
                         Me.txtJidoshaJuryoZeiGaku.Name,
                         Me.txtShitadoriCarMinouJidoushaZeiGaku.Name,
                         Me.txtJAF_Kanyuryo.Name,
                         Me.txtJibaisekiHokenMonths.Name,
                         Me.txtJidoshaJibaisekiHokenKin.Name,
                         Me.txtNiniHokenKin.Name,
                         Me.txtHikazeiYobiKin1.Name,
                         Me.txtHikazeiYobiKin2.Name,
                         Me.txtHikazeiYobiKin3.Name,
                         Me.txtHikazeiYobiKin4.Name
                        ' Numeric text is rewritten with the "#,##0" pattern, and S_Recalc then
                        ' runs even when the text was not numeric, so totals always reflect the
                        ' box as left. Name boxes match no case here and are left untouched
                        ' without a recalculation.
                        If IsNumeric(Trim(eventTextBox.Text & Space(1))) Then eventTextBox.Text = P_NumFormatVB(Trim(eventTextBox.Text & Space(1)), "#,##0")
                        Call S_Recalc()
                    ' The tax rate is kept out of the amount list above so it reaches this case,
                    ' where the "##0.0" pattern gives it one decimal place instead of thousands
                    ' grouping.
                    Case Me.txtShohiyoTaxRitsu.Name
                        If IsNumeric(Trim(eventTextBox.Text & Space(1))) Then eventTextBox.Text = P_NumFormatVB(Trim(eventTextBox.Text & Space(1)), "##0.0")
                        Call S_Recalc()
                End Select
        End Select
    End Sub

#End Region

End Class
