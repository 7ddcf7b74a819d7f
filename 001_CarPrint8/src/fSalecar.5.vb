' Lets the user fill three car fields from modal picker dialogs, and reports whether any field on
' the sale form differs from stored values. A middle click, or S_SetFromNrkHojoPre using the
' focused control, sets a target code from 1 to 3 in PubIntControl2. S_SetFromNrkHojo then opens
' the matching dialog and reads the results left in PubStrArg0 and PubStrArg1. P_CheckChenge
' compares element 1 of the Pub arrays with the current controls. Option Compare Text makes the
' string comparisons and Select Case matches ignore letter case, so an edit that only changes case
' does not count as a change.
Option Compare Text

Partial Friend Class fSalecar
    Inherits System.Windows.Forms.Form

#Region "On Format Change"
    ''' <summary>
    ''' Only the middle button sets a target. Left, right and extra buttons leave PubIntControl2 at
    ''' 0, so no dialog opens. The sender's Name is matched against the three handled boxes.
    ''' </summary>
    Private Sub TextBox_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSobihin.MouseUp, txtCarShamei.MouseUp, txtCarShashu.MouseUp
        PubIntControl2 = 0
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.Middle
                Select Case CType(sender, TextBox).Name
                    Case txtSobihin.Name : PubIntControl2 = 1
                    Case txtCarShamei.Name : PubIntControl2 = 2
                    Case txtCarShashu.Name : PubIntControl2 = 3
                End Select
            Case Windows.Forms.MouseButtons.XButton1
            Case Windows.Forms.MouseButtons.XButton2
        End Select
        If PubIntControl2 <> 0 Then S_SetFromNrkHojo()
    End Sub
    ''' <summary>
    ''' Works like the mouse handler, but the target comes from ActiveControl's name, matched
    ''' without regard to case because of Option Compare Text. Any other focused control does
    ''' nothing.
    ''' </summary>
    Private Sub S_SetFromNrkHojoPre()
        PubIntControl2 = 0
        Select Case ActiveControl.Name
            Case "txtSobihin" : PubIntControl2 = 1
            Case "txtCarShamei" : PubIntControl2 = 2
            Case "txtCarShashu" : PubIntControl2 = 3
        End Select
        If PubIntControl2 <> 0 Then S_SetFromNrkHojo()
    End Sub
    Private Sub S_SetFromNrkHojo()
        ' Cleared first, so an empty PubStrArg0 after the dialog closes means nothing was chosen
        ' and no field is touched.
        PubStrArg0 = ""
        Select Case PubIntControl2
            Case 1
                PubIntControl1 = 1
                f_SetSobihin.ShowDialog()
            Case 2
                PubIntControl1 = 1
                f_SetCarName.ShowDialog()
            Case 3
                PubIntControl1 = 1
                ' The car kind picker receives the current car name, trimmed. Appending a space
                ' before Trim keeps the expression a string even when Text is empty.
                PubStrArg2 = Trim(txtCarShamei.Text & Space(1))
                f_SetCarKind.ShowDialog()
        End Select
        If PubStrArg0 = "" Then
        Else
            Select Case PubIntControl2
                Case 1
                    ' A blank equipment box simply takes the picked value at the caret, with no
                    ' separators added.
                    If Trim(txtSobihin.Text & Space(1)) = "" Then
                        txtSobihin.SelectedText = PubStrArg0
                    Else
                        ' Commas keep the equipment list delimited. A leading comma is added when
                        ' the caret is past the start and P_GetStringMid at position
                        ' SelectionStart is not a comma. A trailing comma is added when the
                        ' position after the selection is neither a comma nor empty. For example,
                        ' SelectionStart 3 with SelectionLength 0 checks positions 3 and 4.
                        If txtSobihin.SelectionStart > 0 And txtSobihin.Text.Length >= txtSobihin.SelectionStart Then
                            If P_GetStringMid(txtSobihin.Text, txtSobihin.SelectionStart, 1) <> "," Then
                                PubStrArg0 = "," & PubStrArg0
                            End If
                        End If
                        If txtSobihin.SelectionStart + txtSobihin.Text.Length >= txtSobihin.SelectionStart Then
                            If P_GetStringMid(txtSobihin.Text, txtSobihin.SelectionStart + txtSobihin.SelectionLength + 1, 1) = "," Or P_GetStringMid(txtSobihin.Text, txtSobihin.SelectionStart + txtSobihin.SelectionLength + 1, 1) = "" Then
                            Else
                                PubStrArg0 = PubStrArg0 & ","
                            End If
                        End If
                        ' Replaces the selection, or inserts at the caret when nothing is
                        ' selected, so the existing entries around it remain.
                        txtSobihin.SelectedText = PubStrArg0
                    End If
                Case 2
                    txtCarShamei.Text = PubStrArg0
                Case 3
                    ' A blank returned name keeps the current car name, but the kind field is
                    ' always overwritten with PubStrArg1.
                    If Trim(PubStrArg0 & Space(1)) = "" Then
                    Else
                        txtCarShamei.Text = PubStrArg0
                    End If
                    txtCarShashu.Text = PubStrArg1
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Returns True at the first field whose value differs from element 1 of its Pub array, by
    ''' jumping to the label. It returns False only when every compared field matches.
    ''' </summary>
    Private Function P_CheckChenge() As Boolean
        Dim bytGetDate As Boolean = True
        If PubStr新中区分(1) = CmbShinChuKbn.SelectedIndex Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr車名(1) = txtCarShamei.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr車種(1) = txtCarShashu.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStrグレード(1) = txtGrade.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr塗色(1) = txtColor.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr排気量(1) = txtHaikiryo.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr排気量単位(1) = CmbHaikiryoUnit.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If CStr(PubIntドア(1)) = txtDoor.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr変速器(1) = CmbHensokuki.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr型式(1) = txtKatashiki.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        ' The stored equipment value is matched against the box text after it passes through
        ' P_GetDeleteCrCode, not against the raw text.
        If PubStr装備品(1) = P_GetDeleteCrCode(txtSobihin.Text & "", "") Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If CStr(PubDecSharyoHontaiKin(1)) = txtSharyoHontaiKin.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If CStr(PubDec自動車取得税(1)) = txtJidoushaShtokuTaxkin.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr陸運局(1) = CmbRikuunKyoku.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr番号1(1) = txtNumber1.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr記号(1) = txtNumberKigo.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr番号2(1) = txtNumber2.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr車台番号(1) = txtShadaiBango.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr元号(1) = CmbGengo.SelectedIndex Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        ' The model year text is trimmed before comparing, so trailing spaces alone do not
        ' register as a change.
        If PubStrNenshiki_Keishiki(1) = Trim(txtNenshiki_Katashiki.Text & Space(1)) Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStrSokoKyori(1) = txtSokoKyori.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr車検有効期限(1) = txtShakenYukoKigen.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        ' Combo selections are compared as index strings; a combo with nothing selected gives
        ' "-1".
        If PubStr点検記録簿有無(1) = CStr(CmbTenkenboUmu.SelectedIndex) Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStr仕様区分(1) = CmbSiyoKubun.Text Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        If PubStrShuHukuUmu(1) = CStr(CmbShuHukuUmu.SelectedIndex) Then
        Else
            bytGetDate = True : GoTo P_CheckChengeEnd
        End If
        ' Reached only when no comparison above jumped to the label.
        bytGetDate = False
P_CheckChengeEnd:
        Return bytGetDate

    End Function
#End Region

End Class
