' Edits one sale car's details: leave handlers tidy typed numbers and dates, P_FormSet fills the
' controls from element 1 of the shared public arrays, and P_UpdateL writes them back. P_Update
' also copies chosen fields onto faMain, recomputes the non-taxable expense total and calls
' S_ReCalc_fMain. P_FormSet must run before editing and P_Update after, since both read and write
' the same array slots. Option Compare Text makes the string Select Case tests below
' case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Friend Class fSalecar
    Inherits System.Windows.Forms.Form

    Public WithEvents txtHaikiryo As System.Windows.Forms.TextBox
    Public WithEvents txtNenshiki_Katashiki As System.Windows.Forms.TextBox
    Public WithEvents txtColor As System.Windows.Forms.TextBox
    Public WithEvents txtShakenYukoKigen As System.Windows.Forms.TextBox
    Public WithEvents txtSokoKyori As System.Windows.Forms.TextBox
    Public WithEvents txtSharyoHontaiKin As System.Windows.Forms.TextBox
    Public WithEvents CmbGengo As System.Windows.Forms.ComboBox
    Public WithEvents CmbShinChuKbn As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Chooses the branch by the leaving control's Name. Each field is reformatted only when its
    ''' trimmed text is numeric or a date; other text is left unchanged for P_Update to handle.
    ''' </summary>
    Private Sub Text_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtShadaiBango.Leave, txtNumber2.Leave, txtNumberKigo.Leave, txtNumber1.Leave, txtJidoushaShtokuTaxkin.Leave, txtKatashiki.Leave, txtSobihin.Leave, txtDoor.Leave, txtCarShamei.Leave, txtCarShashu.Leave, txtGrade.Leave, txtHaikiryo.Leave, txtNenshiki_Katashiki.Leave, txtColor.Leave, txtShakenYukoKigen.Leave, txtSokoKyori.Leave, txtSharyoHontaiKin.Leave
        Dim ErrMsg As String = ""

        Dim Index As String = CType(eventSender, System.Windows.Forms.TextBox).Name
        Select Case Index
            Case (txtJidoushaShtokuTaxkin.Name)
                ' Unlike the price and distance below, this value is formatted without Int, so any
                ' fraction is passed straight to P_NumFormatVB.
                If IsNumeric(Trim(txtJidoushaShtokuTaxkin.Text & Space(1))) Then
                    txtJidoushaShtokuTaxkin.Text = P_NumFormatVB(txtJidoushaShtokuTaxkin.Text, "#,##0")
                End If

            Case txtShakenYukoKigen.Name
                If P_IsDate(Trim(txtShakenYukoKigen.Text & Space(1))) Then
                    txtShakenYukoKigen.Text = P_DateFormat(4, txtShakenYukoKigen.Text)
                End If

            Case txtSharyoHontaiKin.Name
                If IsNumeric(Trim(txtSharyoHontaiKin.Text & Space(1))) Then
                    ' Int drops the fraction before formatting: "1,234.9" becomes 1234.9 through
                    ' CDbl, then 1234 through Int, and is then formatted with "#,##0".
                    txtSharyoHontaiKin.Text = P_NumFormatVB(Int(CDbl(txtSharyoHontaiKin.Text)), "#,##0")
                End If

            Case txtSokoKyori.Name
                If IsNumeric(Trim(txtSokoKyori.Text & Space(1))) Then
                    txtSokoKyori.Text = P_NumFormatVB(Int(CDbl(txtSokoKyori.Text)), "#,##0")
                End If

            Case (txtHaikiryo.Name)

                If IsNumeric(Trim(txtHaikiryo.Text & Space(1))) Then

                    ' A negative displacement is set to "0" before formatting, so "-5" is
                    ' formatted as "0" with two decimals.
                    If CDbl(txtHaikiryo.Text) < 0 Then

                        txtHaikiryo.Text = "0"
                    End If
                    txtHaikiryo.Text = P_NumFormatVB(txtHaikiryo.Text, "#,##0.00")

                End If
        End Select
    End Sub
    ''' <summary>
    ''' Only the transmission and transport-office combos change their text, each cut by
    ''' P_GetStringLeft with 6. The other cases are empty, so those combos keep what was typed.
    ''' </summary>
    Private Sub ComboBox_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmbTenkenboUmu.Leave, CmbSiyoKubun.Leave, CmbHensokuki.Leave, CmbGengo.Leave, CmbShinChuKbn.Leave, CmbRikuunKyoku.Leave, CmbHaikiryoUnit.Leave, CmbShuHukuUmu.Leave
        Dim Index As String

        Index = CType(eventSender, System.Windows.Forms.ComboBox).Name
        Select Case Index
            Case CmbGengo.Name
            Case CmbSiyoKubun.Name
            Case CmbShinChuKbn.Name
            Case CmbTenkenboUmu.Name
            Case CmbShuHukuUmu.Name
            Case CmbHensokuki.Name
                CmbHensokuki.Text = P_GetStringLeft(CmbHensokuki.Text, 6)
            Case CmbRikuunKyoku.Name
                CmbRikuunKyoku.Text = P_GetStringLeft(CmbRikuunKyoku.Text, 6)
            Case CmbHaikiryoUnit.Name
        End Select
    End Sub

    Private Sub ToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSetEtc.DropDownOpening
        ' ActiveControl can be Nothing when the menu opens, and the error resume makes that case a
        ' silent no-op instead of an exception.
        On Error Resume Next
        ActiveControl.ImeMode = System.Windows.Forms.ImeMode.Disable
        On Error GoTo 0
    End Sub

    Private Sub MenuToolBar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSetEtcLoan.Click, mSetEtcStaff.Click, mSetEtcFuzoku.Click, mSetEtcShokeihi.Click, mSetEtcJibaiSet.Click, mSetEtcSetRikuunkyoku.Click, mSetEtcSetHensokuki.Click, mSetEtcSetNiniShurui.Click, mSetEtcSetNiniNenrei.Click, mSetEtcSetSobihin.Click, mSetEtcSetHaikiryoUnit.Click, mSetEtcSetCarName.Click, mSetEtcSetCarKindName.Click
        ' The late-bound sender.name works only because Option Strict is Off. Items other than the
        ' three below do nothing more once P_MentenanceStart returns True.
        If P_MentenanceStart(sender.name.ToString) Then

            Select Case CType(sender, System.Windows.Forms.ToolStripMenuItem).Name
                Case mSetEtcSetHaikiryoUnit.Name
                    ' The current text is captured before the list is rebuilt and written back
                    ' after, so the user's entry survives the reload.
                    Dim StrSelectText As String = CmbHaikiryoUnit.Text & ""
                    S_SetComboBox_HaikiryoUnit(CmbHaikiryoUnit)
                    CmbHaikiryoUnit.Text = StrSelectText


                    ' faMain's unit combo is rebuilt as well so both forms show the same list; its
                    ' text is not restored.
                    S_SetComboBox_HaikiryoUnit(faMain.CmbHaikiryoUnit)

                Case mSetEtcSetHensokuki.Name
                    Dim StrSelectText As String = CmbHensokuki.Text & ""
                    S_SetComboBox_Hensokuki(CmbHensokuki)
                    CmbHensokuki.Text = StrSelectText

                Case mSetEtcSetRikuunkyoku.Name
                    Dim StrSelectText As String = CmbRikuunKyoku.Text & ""
                    S_SetComboBox_Rikuunkyoku(CmbRikuunKyoku)
                    CmbRikuunKyoku.Text = StrSelectText

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Always returns True once every control is set; the initial False only matters if a step
    ''' throws.
    ''' </summary>
    Private Function P_FormSet() As Boolean

        P_FormSet = False

        ' A numeric stored value is used directly as the list index, for example "1" selects item
        ' 1. Anything else falls back to item 2.
        If IsNumeric(Trim(PubStr新中区分(1) & Space(1))) Then
            CmbShinChuKbn.SelectedIndex = CInt(Fix(Trim(PubStr新中区分(1) & Space(1))))
        Else
            CmbShinChuKbn.SelectedIndex = 2
        End If

        txtCarShamei.Text = PubStr車名(1)
        txtCarShashu.Text = PubStr車種(1)
        txtGrade.Text = PubStrグレード(1)
        txtColor.Text = PubStr塗色(1)

        txtHaikiryo.Text = PubStr排気量(1)
        CmbHaikiryoUnit.SelectedIndex = P_SearchComboText(CmbHaikiryoUnit, PubStr排気量単位(1))

        txtDoor.Text = CStr(PubIntドア(1))
        CmbHensokuki.SelectedIndex = P_SearchComboText(CmbHensokuki, PubStr変速器(1))
        txtKatashiki.Text = PubStr型式(1)
        txtSobihin.Text = PubStr装備品(1)
        txtSharyoHontaiKin.Text = P_NumFormatVB(CStr(PubDecSharyoHontaiKin(1)), "#,##0")
        txtJidoushaShtokuTaxkin.Text = P_NumFormatVB(CStr(PubDec自動車取得税(1)), "#,##0")
        CmbRikuunKyoku.SelectedIndex = P_SearchComboText(CmbRikuunKyoku, PubStr陸運局(1))
        txtNumber1.Text = PubStr番号1(1)
        txtNumberKigo.Text = PubStr記号(1)
        txtNumber2.Text = PubStr番号2(1)
        txtShadaiBango.Text = PubStr車台番号(1)

        ' P_Update stores the era as an index, which the numeric branch reads back. Letter codes
        ' map "S" to 1 and "H" to 2, and "s" also matches because of Option Compare Text. Any
        ' other value selects 0.
        If IsNumeric(Trim(PubStr元号(1) & Space(1))) Then
            CmbGengo.SelectedIndex = CInt(Fix(Trim(PubStr元号(1) & Space(1))))
        Else
            Select Case PubStr元号(1)
                Case "S" : CmbGengo.SelectedIndex = 1
                Case "H" : CmbGengo.SelectedIndex = 2
                Case Else : CmbGengo.SelectedIndex = 0
            End Select
        End If

        txtNenshiki_Katashiki.Text = PubStrNenshiki_Keishiki(1)

        ' The distance is not trimmed here. Non-numeric or empty data clears the box.
        If IsNumeric(PubStrSokoKyori(1)) Then
            txtSokoKyori.Text = P_NumFormatVB(CStr(PubStrSokoKyori(1)), "#,##0")
        Else
            txtSokoKyori.Text = ""
        End If

        If P_IsDate(Trim(PubStr車検有効期限(1) & Space(1))) Then
            txtShakenYukoKigen.Text = P_DateFormat(4, PubStr車検有効期限(1))
        Else
            txtShakenYukoKigen.Text = ""
        End If

        ' Same index-or-default-2 rule as the new/used combo, repeated for the record-book combo
        ' below and the next one.
        If IsNumeric(Trim(PubStr点検記録簿有無(1) & Space(1))) Then
            CmbTenkenboUmu.SelectedIndex = CInt(Fix(Trim(PubStr点検記録簿有無(1) & Space(1))))
        Else
            CmbTenkenboUmu.SelectedIndex = 2

        End If
        If IsNumeric(Trim(PubStrShuHukuUmu(1) & Space(1))) Then
            CmbShuHukuUmu.SelectedIndex = CInt(Fix(Trim(PubStrShuHukuUmu(1) & Space(1))))
        Else
            CmbShuHukuUmu.SelectedIndex = 2

        End If

        ' P_Update saves this combo's Text, not its index, so the text branch is the usual path
        ' back: "現状" selects 1, "整備" selects 2, anything else 0.
        If IsNumeric(Trim(PubStr仕様区分(1) & Space(1))) Then
            CmbSiyoKubun.SelectedIndex = CInt(Fix(Trim(PubStr仕様区分(1) & Space(1))))
        Else

            Select Case Trim(PubStr仕様区分(1) & Space(1))

                Case "現状" : CmbSiyoKubun.SelectedIndex = 1
                Case "整備" : CmbSiyoKubun.SelectedIndex = 2
                Case Else : CmbSiyoKubun.SelectedIndex = 0
            End Select
        End If

        Return True

    End Function

    ''' <summary>
    ''' Reverses P_FormSet. Numbers that fail IsNumeric are stored as 0 or empty instead of raising.
    ''' </summary>
    Private Function P_Update() As Boolean

        P_Update = False


        ' The index is stored into a string array by implicit conversion, which Option Strict Off
        ' allows. P_FormSet's numeric branch turns it back into an index.
        PubStr新中区分(1) = CmbShinChuKbn.SelectedIndex

        PubStr車名(1) = txtCarShamei.Text
        PubStr車種(1) = txtCarShashu.Text
        PubStrグレード(1) = txtGrade.Text
        PubStr塗色(1) = txtColor.Text

        PubStr排気量(1) = txtHaikiryo.Text
        PubStr排気量単位(1) = CmbHaikiryoUnit.Text


        If IsNumeric(Trim(txtDoor.Text & Space(1))) Then
            ' Fix truncates, so "4.7" is stored as 4.
            PubIntドア(1) = CInt(Fix(txtDoor.Text))
        Else
            PubIntドア(1) = 0
        End If

        PubStr変速器(1) = CmbHensokuki.Text
        PubStr型式(1) = txtKatashiki.Text
        PubStr装備品(1) = P_GetDeleteCrCode(txtSobihin.Text & "", "")

        If IsNumeric(Trim(txtSharyoHontaiKin.Text & Space(1))) Then
            ' Text already formatted by Text_Leave, such as "1,234", still passes IsNumeric and
            ' converts through CDec.
            PubDecSharyoHontaiKin(1) = CDec(txtSharyoHontaiKin.Text)
        Else
            PubDecSharyoHontaiKin(1) = 0
        End If
        If IsNumeric(Trim(txtJidoushaShtokuTaxkin.Text & Space(1))) Then
            PubDec自動車取得税(1) = CDec(txtJidoushaShtokuTaxkin.Text)
        Else
            PubDec自動車取得税(1) = 0
        End If

        PubStr陸運局(1) = CmbRikuunKyoku.Text
        PubStr番号1(1) = txtNumber1.Text
        PubStr記号(1) = txtNumberKigo.Text
        PubStr番号2(1) = txtNumber2.Text

        PubStr車台番号(1) = txtShadaiBango.Text
        PubStr元号(1) = CmbGengo.SelectedIndex
        PubStrNenshiki_Keishiki(1) = Trim(txtNenshiki_Katashiki.Text & Space(1))

        If IsNumeric(txtSokoKyori.Text) Then
            PubStrSokoKyori(1) = txtSokoKyori.Text
        Else
            PubStrSokoKyori(1) = ""
        End If

        ' The date is stored exactly as shown. P_FormSet only re-formats it if P_IsDate accepts
        ' it.
        PubStr車検有効期限(1) = txtShakenYukoKigen.Text
        PubStr点検記録簿有無(1) = CmbTenkenboUmu.SelectedIndex
        PubStr仕様区分(1) = CmbSiyoKubun.Text
        PubStrShuHukuUmu(1) = CmbShuHukuUmu.SelectedIndex

        ' These faMain fields are overwritten from this form on every update, whatever they held
        ' before.
        faMain.txtCarShamei.Text = txtCarShamei.Text
        faMain.txtCarShashu.Text = txtCarShashu.Text
        faMain.txtGrade.Text = txtGrade.Text
        faMain.txtColor.Text = txtColor.Text

        faMain.CmbGengo.SelectedIndex = CmbGengo.SelectedIndex
        faMain.txtNenshikiKatashiki.Text = txtNenshiki_Katashiki.Text
        faMain.txtHaikiryo.Text = txtHaikiryo.Text
        faMain.CmbHaikiryoUnit.Text = CmbHaikiryoUnit.Text

        faMain.txtSokoKyori.Text = txtSokoKyori.Text

        faMain.txtShakenLimitDate.Text = txtShakenYukoKigen.Text

        faMain.CmbShinChuKbnNm.Text = CmbShinChuKbn.Text

        faMain.txtSharyoHontaiKakaku.Text = P_NumFormatVB(PubDecSharyoHontaiKin(1), "#,##0")
        ' Sums fourteen expense amounts. It must come after the acquisition tax is stored above,
        ' because that value is one of the terms.
        PubDecShohiyoHikazeiTotalKin(1) = PubDec検査登録(1) + PubDec車庫証明(1) + _
                                              PubDec下取車預法定費用(1) + PubDec自動車税額(1) + _
                                                 PubDec自動車取得税(1) + _
                                                    PubDec自動車重量税(1) + PubDec下取車未納自動車税(1) + _
                                                       PubDecJAF(1) + _
                                                          PubDec自賠責保険料(1) + _
                                                             PubDecW任意保険金合計(1) + _
                                                                PubDec非課税他1(1) + PubDec非課税他2(1) + PubDec非課税他3(1) + PubDec非課税他4(1)
        faMain.lblShohiyouHiKazeiKinKei.Text = P_NumFormatVB(PubDecShohiyoHikazeiTotalKin(1), "#,##0")


        ' Called last, so the recalculation sees the updated arrays and faMain labels.
        S_ReCalc_fMain()

        Return True

    End Function


End Class
