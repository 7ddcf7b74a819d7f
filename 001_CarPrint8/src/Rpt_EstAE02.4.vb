' Fills the labels of the estimate report's detail band each time the band is formatted. The
' dealer's own details come from one tab-separated record returned by P_JishaJohoRead. The
' estimate itself comes from module-level Pub arrays, each read at first index 1. Dates are
' rebuilt by splitting the P_DateFormat2 result on slashes and rejoining the parts with runs of
' spaces, and amounts go through P_NumFormatVB. Flags in ObjstrTbl and values such as
' PubIntAdressImage, PubInt税処理 and various zero amounts choose between layouts, captions and
' hidden frames. Several totals are summed here instead of being read ready-made.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class Rpt_EstAE02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' Runs on the detail band's Format event, so every value is placed before the band is
    ''' rendered. The method reads shared public state and writes only to this report's controls.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim strPrint() As String
        Dim intLoopCnt As Integer
        Dim Buff As String
        Dim WorkStr As String
        Dim StrAdress() As String '-- 追加 
        '-- 追加 お客様情報===========================================
        Buff = P_JishaJohoRead()
        ' The record must hold at least 17 tab-separated fields, because fields 0 to 8 and 16 are
        ' indexed directly. A shorter record raises an index-out-of-range error.
        StrAdress = Buff.Split( vbTab)
        Me.lblUserNmTopInfo.Text = StrAdress(16)
        Me.lblUserName1.Text = StrAdress(0)
        Me.lblUserName2.Text = StrAdress(1)
        ' These three lines give the default layout: postal mark plus fields 2 to 4 on the first
        ' line, fields 5 and 6 on the second, and fields 7 and 8 with one space between. The
        ' layout stays in force unless the P_GetShameiFont(2) branch below replaces it.
        Me.lblUserAdress1.Text = "〒" & StrAdress(2) & StrAdress(3) & StrAdress(4)
        Me.lblUserAdress2.Text = StrAdress(5) & StrAdress(6)
        Me.lblUserTelFax.Text = StrAdress(7) & Space(1) & StrAdress(8)
        ' Only when P_GetShameiFont(2) returns True are the two name fonts and the address layout
        ' taken from the Pub font and layout settings. Otherwise the designer fonts and the
        ' default text above stay.
        If P_GetShameiFont(2) Then
            If PubBlnFontBold1 = True Then
                ' Bold or regular is chosen first; italic is then layered on separately so that it
                ' combines with either weight.
                Me.lblUserName1.Font = New System.Drawing.Font(PubstrFontName1, CDec(PubDblFontSize1), FontStyle.Bold)
            Else
                Me.lblUserName1.Font = New System.Drawing.Font(PubstrFontName1, CDec(PubDblFontSize1), FontStyle.Regular)
            End If
            If PubBlnFontItalic1 = True Then    '一太郎文字種
                ' Building from the existing font and OR-ing in Italic keeps the bold or regular
                ' style chosen just above. Replacing the style outright would drop it.
                Me.lblUserName1.Font = New System.Drawing.Font(Me.lblUserName1.Font, Me.lblUserName1.Font.Style Or System.Drawing.FontStyle.Italic)
            End If

            If PubBlnFontBold2 = True Then
                Me.lblUserName2.Font = New System.Drawing.Font(PubstrFontName2, CDec(PubDblFontSize2), FontStyle.Bold)
            Else
                Me.lblUserName2.Font = New System.Drawing.Font(PubstrFontName2, CDec(PubDblFontSize2), FontStyle.Regular)
            End If
            If PubBlnFontItalic2 = True Then    '一太郎文字種
                Me.lblUserName2.Font = New System.Drawing.Font(Me.lblUserName2.Font, Me.lblUserName2.Font.Style Or System.Drawing.FontStyle.Italic)
            End If

            ' A PubIntPostNoSpace of 0 joins the postal code straight to the next address part;
            ' any other value inserts one space.
            If PubIntPostNoSpace = 0 Then
                WorkStr = ""
            Else
                WorkStr = Space(1)
            End If
            ' Cases 1 to 4 start with the postal mark and code, while 5 to 8 leave them out. Cases
            ' 3, 4, 7 and 8 skip field 3. Odd cases put everything on one line and clear the
            ' second line; even cases move fields 5 and 6 to the second line. For example, case 2
            ' with a non-zero PubIntPostNoSpace gives "〒" & f2 & " " & f3 & f4 on the first line.
            ' A value outside 1 to 8 leaves the default text from above.
            Select Case PubIntAdressImage
                Case 1
                    Me.lblUserAdress1.Text = "〒" & StrAdress(2) & WorkStr & StrAdress(3) & StrAdress(4) & StrAdress(5) & StrAdress(6)
                    Me.lblUserAdress2.Text = ""
                Case 2
                    Me.lblUserAdress1.Text = "〒" & StrAdress(2) & WorkStr & StrAdress(3) & StrAdress(4)
                    Me.lblUserAdress2.Text = StrAdress(5) & StrAdress(6)
                Case 3
                    Me.lblUserAdress1.Text = "〒" & StrAdress(2) & WorkStr & StrAdress(4) & StrAdress(5) & StrAdress(6)
                    Me.lblUserAdress2.Text = ""
                Case 4
                    Me.lblUserAdress1.Text = "〒" & StrAdress(2) & WorkStr & StrAdress(4)
                    Me.lblUserAdress2.Text = StrAdress(5) & StrAdress(6)
                Case 5
                    Me.lblUserAdress1.Text = StrAdress(3) & StrAdress(4) & StrAdress(5) & StrAdress(6)
                    Me.lblUserAdress2.Text = ""
                Case 6
                    Me.lblUserAdress1.Text = StrAdress(3) & StrAdress(4)
                    Me.lblUserAdress2.Text = StrAdress(5) & StrAdress(6)
                Case 7
                    Me.lblUserAdress1.Text = StrAdress(4) & StrAdress(5) & StrAdress(6)
                    Me.lblUserAdress2.Text = ""
                Case 8
                    Me.lblUserAdress1.Text = StrAdress(4)
                    Me.lblUserAdress2.Text = StrAdress(5) & StrAdress(6)
            End Select
        End If
        ' In demo mode the label is stretched to the page header's height at a fixed position.
        ' Otherwise it is hidden.
        If PubBlnDemo = True Then
            Me.labelHyoukabanInfo.Visible = True
            Me.labelHyoukabanInfo.Top = 0
            Me.labelHyoukabanInfo.Left = 2
            Me.labelHyoukabanInfo.Width = 4
            Me.labelHyoukabanInfo.Height = Me.PageHeader.Height
        Else
            Me.labelHyoukabanInfo.Visible = False
        End If
        '-- ここまで お客様情報===========================================

        '--日付--
        If ObjstrTbl(5) = "1" Then
            ' ObjstrTbl(5) = "1" prints the current system date. P_DateFormat2 with mode 3 must
            ' return three slash-separated parts, or strPrint(2) fails. For a result shaped
            ' "aa/bb/cc", the label becomes aa, six spaces, bb, six spaces, cc.
            Dim strPrintTempWK As String = P_DateFormat2(P_GetSystemDate, 3)
            strPrintTempWK = strPrintTempWK.Replace("/", vbTab)
            strPrint = strPrintTempWK.Split( vbTab)
            Me.lblPrintDate.Text = strPrint(0) & Space(6) & strPrint(1) & Space(6) & strPrint(2)
        Else
            Me.lblPrintDate.Text = ""
        End If

        '氏名
        Me.lblName.Text = PubStrW氏名(1) & ""

        '郵便番号
        Me.lblPostNo.Text = PubStrW郵便番号(1) & ""

        '住所
        Me.lblAdress.Text = PubStrW住所1(1) & PubStrW住所2(1) & ""

        'TEL
        Me.lblTel.Text = PubStrW電話番号(1) & ""

        'FAX
        Me.lblFax.Text = PubStrWFAX番号(1) & ""

        '見積日付
        If P_IsDate(Trim(PubStr見積日付(1) & Space(1))) = True Then
            ' Same split-and-space layout as the print date. The value is first checked with
            ' P_IsDate after Trim(x & Space(1)), which turns Nothing into an empty string instead
            ' of failing.
            Dim strPrintTempWK As String = P_DateFormat2(PubStr見積日付(1), 3)
            strPrintTempWK = strPrintTempWK.Replace("/", vbTab)
            strPrint = strPrintTempWK.Split( vbTab)
            Me.lblEstimateDay.Text = strPrint(0) & Space(6) & strPrint(1) & Space(6) & strPrint(2)
        Else
            Me.lblEstimateDay.Text = ""
        End If

        '課税事業者区分
        If Trim(PubStr課税事業者区分(1) & Space(1)) = "0" Then
            ' Only a trimmed "0" prints nothing; any other value, including an empty one, prints
            ' the taxable caption.
            Me.lblTaxKbn.Text = ""
        Else
            Me.lblTaxKbn.Text = "課税"
        End If

        '注文番号
        Me.lblOrderNo.Text = PubStr注文番号(1) & ""

        '新中区分
        Select Case PubStr新中区分(1)
            ' Only "1" and "2" produce a caption; any other value, including empty, clears the
            ' label.
            Case "1"
                Me.lblShinChuuKbn.Text = "◎　新　車　◎"
                '中古車
            Case "2"
                Me.lblShinChuuKbn.Text = "☆　中古車　☆"
                '未選択
            Case Else
                Me.lblShinChuuKbn.Text = ""
        End Select

        '車名
        Me.lblCarName.Text = PubStr車名(1) & " " & PubStr車種(1)

        'グレード
        Me.lblGrade.Text = PubStrグレード(1) & ""

        '型式
        Me.lblKatashiki.Text = PubStr型式(1) & ""

        'ドア
        Me.lblDoor.Text = PubIntドア(1) & ""

        '排気量（排気量／単位項目）
        If PubStr排気量単位(1) = "ℓ" Or
        PubStr排気量単位(1) = "L" Or
        PubStr排気量単位(1) = "l" Or
        PubStr排気量単位(1) = "㍑" Or
        PubStr排気量単位(1) = "Ｌ" Or
        PubStr排気量単位(1) = "ｌ" Or
        PubStr排気量単位(1) = "リットル" Or
        PubStr排気量単位(1) = "ﾘｯﾄﾙ" Then
            ' If the unit is any listed spelling of litre, the unit text is dropped and only the
            ' value plus a trailing space is shown. A numeric zero value blanks the label
            ' entirely. For example, value "2.0" with unit "L" shows "2.0 ".
            Me.lblHaikiryo.Text = PubStr排気量(1) & "" & Space(1)
            If IsNumeric(Trim(PubStr排気量(1) & "")) = True Then
                If CDbl(Trim(PubStr排気量(1) & "")) = 0 Then
                    Me.lblHaikiryo.Text = ""
                End If
            End If
        Else
            ' For every other unit, the unit is appended after a space. A numeric zero value shows
            ' only the unit. For example, value "0" with unit "cc" shows "cc".
            Me.lblHaikiryo.Text = PubStr排気量(1) & "" & Space(1) & PubStr排気量単位(1)
            If IsNumeric(Trim(PubStr排気量(1) & "")) = True Then
                If CDbl(Trim(PubStr排気量(1) & "")) = 0 Then
                    Me.lblHaikiryo.Text = PubStr排気量単位(1)
                End If
            End If
        End If

        ' The font shrinks as P_LenB of the final text grows, so long displacement strings still
        ' fit the label. A result of 9 or less gives 9 points and 10 gives 8. 11 to 12 gives 7, 13
        ' to 14 gives 6, and anything larger gives 5. The font name is kept.
        Select Case P_LenB(Me.lblHaikiryo.Text)
            Case Is <= 9
                Me.lblHaikiryo.Font = New System.Drawing.Font(Me.lblHaikiryo.Font.Name, 9, FontStyle.Regular)
            Case 10
                Me.lblHaikiryo.Font = New System.Drawing.Font(Me.lblHaikiryo.Font.Name, 8, FontStyle.Regular)
            Case 11 To 12
                Me.lblHaikiryo.Font = New System.Drawing.Font(Me.lblHaikiryo.Font.Name, 7, FontStyle.Regular)
            Case 13 To 14
                Me.lblHaikiryo.Font = New System.Drawing.Font(Me.lblHaikiryo.Font.Name, 6, FontStyle.Regular)
            Case Else
                Me.lblHaikiryo.Font = New System.Drawing.Font(Me.lblHaikiryo.Font.Name, 5, FontStyle.Regular)
        End Select

        '変速器
        Me.lblHensokuki.Text = PubStr変速器(1) & ""

        '登録No
        Me.lblTorokuNo.Text = PubStr陸運局(1) & PubStr番号1(1) & PubStr記号(1) & PubStr番号2(1) & ""

        '仕様区分
        Me.lblShiyou.Text = PubStr仕様区分(1) & ""

        '点検記録簿
        If IsNumeric(Trim(PubStr点検記録簿有無(1) & Space(1))) = True Then
            ' Only numeric codes are passed to the lookup; blank or non-numeric input clears the
            ' label.
            Me.lblTenkenBo.Text = P_TransComboConst_TenkenboUmu(PubStr点検記録簿有無(1) & "")
        Else
            Me.lblTenkenBo.Text = ""
        End If

        '修復歴
        If IsNumeric(Trim(PubStrShuHukuUmu(1) & Space(1))) = True Then
            ' Same numeric guard as the inspection-record lookup above.
            Me.lblShuHukuReki.Text = P_TransComboConst_ShuHukuUmu(PubStrShuHukuUmu(1) & "")
        Else
            Me.lblShuHukuReki.Text = ""
        End If
        ' AndAlso means the comparison with 2 runs only for numeric text. With Option Strict Off
        ' that comparison converts the string to a number. A value of 2 hides lblShuText; every
        ' other value, including blank, shows it.
        If IsNumeric(Trim(PubStrShuHukuUmu(1) & Space(1))) AndAlso PubStrShuHukuUmu(1) = 2 Then
            Me.lblShuText.Visible = False
        Else
            Me.lblShuText.Visible = True
        End If

        '年式
        Me.lblNenshiki.Text = ""
        ' The year prints only when it is numeric. A numeric era code is truncated with Fix and
        ' looked up, while non-numeric era text is printed as it stands before the two-digit year.
        If IsNumeric(Trim(PubStrNenshiki_Keishiki(1))) = True Then
            If IsNumeric(PubStr元号(1)) = True Then
                Me.lblNenshiki.Text = P_TransComboConst_Gengo(Fix(PubStr元号(1)), 2) & Space(1) & P_NumFormatVB(PubStrNenshiki_Keishiki(1) & "", "##")
            Else
                Me.lblNenshiki.Text = PubStr元号(1) & Space(1) & P_NumFormatVB(PubStrNenshiki_Keishiki(1) & "", "##")
            End If
        End If

        '車台番号
        Me.lblShadaiBango.Text = PubStr車台番号(1) & ""

        '走行距離
        Me.lblSokoKyori.Text = P_NumFormatVB(PubStrSokoKyori(1) & "", "#,###") & ""

        '塗色
        Me.lblColor.Text = PubStr塗色(1) & ""

        '車検日
        If P_IsDate(Trim(PubStr車検有効期限(1) & Space(1))) = True Then
            Dim strPrintTempWK As String = P_DateFormat2(PubStr車検有効期限(1), 3)
            strPrintTempWK = strPrintTempWK.Replace("/", vbTab)
            strPrint = strPrintTempWK.Split( vbTab)
            ' Same date split as above, but with five and four spaces, so this label's parts sit
            ' at different offsets from the estimate date.
            Me.lblShakenbi.Text = strPrint(0) & Space(5) & strPrint(1) & Space(4) & strPrint(2)
        Else
            Me.lblShakenbi.Text = ""
        End If

        '取引形態
        If PubInt税処理(1) = 0 Then
            ' PubInt税処理 = 0 selects the Soto caption; any other value selects the Naka caption.
            ' The same flag later picks the cash-price formula text.
            Me.lblTaxInfo.Text = PubStrTaxStringSoto
        Else
            Me.lblTaxInfo.Text = PubStrTaxStringNaka
        End If

        '自動車本体価格
        Me.lblSharyoHontaiKakaku.Text = P_NumFormatVB(PubDecSharyoHontaiKin(1) & "", "#,###")

        '自動車本体値引き
        If IsNumeric(Trim(PubDecYobi1Kin(1) & Space(1))) = True Then    '値引が入力されている
            ' Neither label is touched when the discount is not numeric, so they keep whatever
            ' they held before.
            If PubDecYobi1Kin(1) = 0 Then    '0円だったら枠ナシ
                Me.lblNebiki.Visible = False
                Me.lblHontaiNebiki.Text = ""
            Else    '値引きがある場合は、枠ありで表示
                Me.lblNebiki.Visible = True
                ' A positive discount is prefixed with ▲ and two spaces. A negative one is
                ' formatted without the mark.
                If PubDecYobi1Kin(1) > 0 Then
                    Me.lblHontaiNebiki.Text = "▲" & Space(2) & P_NumFormatVB(PubDecYobi1Kin(1) & "", "#,###")
                Else
                    Me.lblHontaiNebiki.Text = P_NumFormatVB(PubDecYobi1Kin(1) & "", "#,###")
                End If
            End If
        End If

        '課税対象
        Me.lblKazeitaishoRitsu.Text = PubDblSharyoHontaiTaxRitsu(1) & ""
        Me.lblKazeiTaishoGaku.Text = P_NumFormatVB(PubDecSahryoHontaiKazeiTaishoKin(1) & "", "#,###")
        Me.lblKazeiTaishoTax.Text = P_NumFormatVB(PubDecSharyoHontaiTaxKin(1) & "", "#,###")
        ' The total tax is summed here from the body, accessory, special-spec and adjustment tax
        ' amounts instead of being read as one value.
        Me.lblHontaiTotalTax.Text = P_NumFormatVB((PubDecSharyoHontaiTaxKin(1) + PubDecFuzokuhinTaxKin(1) + PubDecTokubetsuTaxKin(1) + PubDecYobi2TaxKin(1)) & "", "#,###")

        '付属品費
        Me.lblFuzokuhinRitsu.Text = PubDblFuzokuhinTaxRitsu(1) & ""
        Me.lblFuzokuhin.Text = P_NumFormatVB(PubDecFuzokuhinKin(1) & "", "#,###")
        Me.lblFuzokuhinTax.Text = P_NumFormatVB(PubDecFuzokuhinTaxKin(1) & "", "#,###")

        '特別仕様費額（表示用）
        Me.lblTokubetsuShiyouRitsu.Text = PubDblTokubetsuTaxRitsu(1) & ""
        Me.lblTokubetsu.Text = P_NumFormatVB(PubDecTokubetsuKin(1) & "", "#,###")
        Me.lblTokubetsuTax.Text = P_NumFormatVB(PubDecTokubetsuTaxKin(1) & "", "#,###")

        '本体価格調整項目
        Me.lblHontaiYobi.Text = PubStr予備2(1) & ""
        Me.lblHontaiYobiMoney.Text = P_NumFormatVB(PubDecYobi2Money(1) & "", "#,###")
        Me.lblHontaiYobiMoneyTax.Text = P_NumFormatVB(PubDecYobi2TaxKin(1) & "", "#,###")

        'Ａ.本体　小計(内税には値引き額が入る)
        Me.lblHontaiTotal.Text = P_NumFormatVB(PubDecGenkinHanbaiKakakuKin(1) & "", "#,###")
        
        '現金販売価格について
        If PubInt税処理(1) = 0 Then
            ' The caption mirrors the tax handling chosen above: "A + B + C" when PubInt税処理 is 0,
            ' otherwise "A + B".
            Me.lblGenkinInfo.Text = "A + B + C"
        Else
            Me.lblGenkinInfo.Text = "A + B"
        End If

        '検査登録代行業務手数料
        Me.lblKensaTorokuHiyou.Text = P_NumFormatVB(PubDecKensaTorokuDaikoHiyo(1) & "", "#,###")

        '車庫証明代行業務手数料
        Me.lblShakoShomei.Text = P_NumFormatVB(PubDecShakoShomeiDaikoHiyo(1) & "", "#,###")

        '申請書代行業務手数料
        Me.lblNoshahiyou.Text = P_NumFormatVB(PubDecNoshaHiyo(1) & "", "#,###")

        '下取車手続代行業務手数料
        Me.lblShitadoritetuduki.Text = P_NumFormatVB(PubDecShitadorishaDaikoHiyo(1) & "", "#,###")

        '下取車査定料
        Me.lblShitadorisateiryou.Text = P_NumFormatVB(PubDecShitadoriSateiryo(1) & "", "#,###")

        '課税他
        Me.lblKazeiYobiM1.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin1(1) & "", "#,###")
        ' The four taxable extra rows each pair a free-text name with its amount.
        Me.lblKazeiYobiN1.Text = PubStrShokeihiKazeiYobiNm1(1) & ""
        Me.lblKazeiYobiN2.Text = PubStrShokeihiKazeiYobiNm2(1) & ""
        Me.lblKazeiYobiM2.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin2(1) & "", "#,###")
        Me.lblKazeiYobiN3.Text = PubStrShokeihiKazeiYobiNm3(1) & ""
        Me.lblKazeiYobiM3.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin3(1) & "", "#,###")
        Me.lblKazeiYobiN4.Text = PubStrShokeihiKazeiYobiNm4(1) & ""
        Me.lblKazeiYobiM4.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin4(1) & "", "#,###")

        ' Rate, tax and total for the taxable expenses are read ready-made and not recomputed from
        ' the rows above.
        Me.lblKazeiTax.Text = PubDblShohiyouKazeiTaxRitsu(1) & ""
        Me.lblShokeihiKazeiTax.Text = P_NumFormatVB(PubDecShohiyoKazeiTaxKin(1) & "", "#,###")
        Me.lblShokeihiKazeiMoney.Text = P_NumFormatVB(PubDecShohiyoKazeiTotalKin(1) & "", "#,###")

        '非課税項目
        '自動車税（月）
        Me.lblJidoshaZeiMonth.Text = ""
        ' The starting month prints only when numeric; otherwise the label stays cleared.
        If IsNumeric(Trim(PubInt自動車税開始月(1) & "")) = True Then
            Me.lblJidoshaZeiMonth.Text = P_NumFormatVB(PubInt自動車税開始月(1) & "", "##")
        End If
        Me.lblJisoshaZei.Text = P_NumFormatVB(PubDec自動車税額(1) & "", "#,###")
        Me.lblJidoshaShutokuZei.Text = P_NumFormatVB(PubDec自動車取得税(1) & "", "#,###")
        Me.lblJidoshaJuryoZei.Text = P_NumFormatVB(PubDec自動車重量税(1) & "", "#,###")
        Me.lblShitadoriMinouZei.Text = P_NumFormatVB(PubDec下取車未納自動車税(1) & "", "#,###")
        ' This subtotal adds the four vehicle taxes shown on the lines just above.
        Me.lblJidoshaShozeiTotal.Text = P_NumFormatVB((PubDec自動車税額(1) + PubDec自動車取得税(1) + PubDec自動車重量税(1) + PubDec下取車未納自動車税(1)) & "", "#,###")
        Me.lblJibaiseki.Text = P_NumFormatVB(PubDec自賠責保険料(1) & "", "#,###")
        Me.lblNini.Text = P_NumFormatVB(PubDecW任意保険金合計(1) & "", "#,###")
        Me.lblJAF.Text = P_NumFormatVB(PubDecJAF(1) & "", "#,###")
        Me.lblAzukariKensaToroku.Text = P_NumFormatVB(PubDec検査登録(1) & "", "#,###")
        Me.lblAzukariShakoShomei.Text = P_NumFormatVB(PubDec車庫証明(1) & "", "#,###")
        Me.lblAzukariSitadori.Text = P_NumFormatVB(PubDec下取車預法定費用(1) & "", "#,###")
        Me.lblHikazeiYobiNm1.Text = PubStr非課税他1名称(1) & ""
        Me.lblHikazeiYobiM1.Text = P_NumFormatVB(PubDec非課税他1(1) & "", "#,###")
        Me.lblHikazeiYobiNm2.Text = PubStr非課税他2名称(1) & ""
        Me.lblHikazeiYobiM2.Text = P_NumFormatVB(PubDec非課税他2(1) & "", "#,###")
        Me.lblHikazeiYobiNm3.Text = PubStr非課税他3名称(1) & ""
        Me.lblHikazeiYobiM3.Text = P_NumFormatVB(PubDec非課税他3(1) & "", "#,###")
        Me.lblHikazeiYobiNm4.Text = PubStr非課税他4名称(1) & ""
        Me.lblHikazeiYobiM4.Text = P_NumFormatVB(PubDec非課税他4(1) & "", "#,###")
        ' This subtotal adds ten amounts: compulsory insurance, optional insurance total, JAF, the
        ' three deposit fees and the four non-taxable extras.
        Me.lblSonotaTotal.Text = P_NumFormatVB((PubDec自賠責保険料(1) + PubDecW任意保険金合計(1) + PubDecJAF(1) + PubDec検査登録(1) + PubDec車庫証明(1) + PubDec下取車預法定費用(1) + PubDec非課税他1(1) + PubDec非課税他2(1) + PubDec非課税他3(1) + PubDec非課税他4(1)) & "", "#,###")

        'Ｃ.諸費用　小計
        Me.lblShokeihiTotal.Text = P_NumFormatVB(PubDecShohiyoAllTotalKin(1) & "", "#,###")

        'Ｂ.税金　小計
        Me.lblShohizeiTotal.Text = P_NumFormatVB(PubDecTaxAllTotalKin(1) & "", "#,###")

        '現金販売価格
        Me.lblGenkinHanbaiKakaku.Text = P_NumFormatVB(PubDecSogokeiKin(1) + PubDecTaxAllTotalKin(1) & "", "#,###")

        '下取車価格
        Me.lblShidatoriKakaku.Text = P_NumFormatVB(PubDecW下取車査定額(1) & "", "#,###")

        '下取車残債額
        Me.lblShitadoriZansaiGaku.Text = P_NumFormatVB(PubDecW下取車残債額(1) & "", "#,###")

        '下取車価格
        Me.lblShitadoriTotal.Text = P_NumFormatVB(PubDecW下取車価格(1) & "", "#,###")

        '下取車税
        Me.lblShitadoriZei.Text = P_NumFormatVB(PubDecShitadorishaTaxKin(1) & "", "#,###")

        '現金
        Me.lblGenkin.Text = P_NumFormatVB(PubDecW現金(1) & "", "#,###")

        '表示項目－太字
        If ObjstrTbl(6) = "1" Then
            ' Building a font from an existing font with a style replaces the whole style.
            ' ObjstrTbl(6) = "1" makes the cash amount bold; any other value resets it to regular.
            Me.lblGenkin.Font = New System.Drawing.Font(Me.lblGenkin.Font, FontStyle.Bold)
        Else
            Me.lblGenkin.Font = New System.Drawing.Font(Me.lblGenkin.Font, FontStyle.Regular)
        End If

        '申込金
        Me.lblMoushikomikin.Text = P_NumFormatVB(PubDecW申込金(1) & "", "#,###")

        '下取車
        Me.lbbShitadorisha.Text = P_NumFormatVB(PubDecW下取車価格(1) & "", "#,###")

        '頭金合計
        Me.lblAtamakin.Text = P_NumFormatVB(PubDecW頭金合計(1) & "", "#,###")

        '割賦元金
        Me.lblKappuGankin.Text = P_NumFormatVB(PubDecW割賦元金(1) & "", "#,###")

        '支払い合計
        Me.lblShiharaiGokeikin.Text = P_NumFormatVB(PubDecW支払金合計(1) & "", "#,###")

        '下取車名
        WorkStr = PubStr下取車名(1)
        ' When the trade-in car name is blank, only the model is shown, without a leading space.
        If Trim(WorkStr & Space(1)) <> "" Then
            Me.lblShitadoriCarName.Text = WorkStr & Space(1) & PubStr下取車種(1) & ""
        Else
            Me.lblShitadoriCarName.Text = PubStr下取車種(1) & ""
        End If

        '下取車年式
        Me.lblShitadoriNenshiki.Text = ""
        ' Unlike the main vehicle's year, the trade-in era code is passed to the lookup trimmed
        ' but not truncated with Fix.
        If IsNumeric(Trim(PubStr下取車年式(1) & Space(1))) = True Then
            If IsNumeric(Trim(PubStr下取車年式元号(1) & Space(1))) = True Then
                Me.lblShitadoriNenshiki.Text = P_TransComboConst_Gengo(Trim(PubStr下取車年式元号(1) & Space(1)), 2) & Space(1) & P_NumFormatVB(PubStr下取車年式(1) & "", "##")
            Else
                Me.lblShitadoriNenshiki.Text = Trim(PubStr下取車年式元号(1) & Space(1)) & Space(1) & P_NumFormatVB(PubStr下取車年式(1) & "", "##")
            End If
        End If

        '下取車登録No
        Me.lblShitadoriTorokuNo.Text = PubStr下取車陸運局(1) & PubStr下取車番号1(1) & PubStr下取車記号(1) & PubStr下取車番号2(1) & ""

        '下取車型式
        Me.lblShitadoriKatashiki.Text = PubStr下取車型式(1) & ""

        '下取車車台番号
        Me.lblShitadoriShadaiNo.Text = PubStr下取車車台番号(1) & ""

        '車検満了日
        If P_IsDate(Trim(PubStr下取車車検満了日(1) & Space(1))) = True Then
            WorkStr = P_DateFormat2(PubStr下取車車検満了日(1), 3)
            WorkStr = WorkStr.Replace("/", vbTab)
            strPrint = WorkStr.Split( vbTab)
            ' Same slash-split date layout, here spaced with four and then five spaces.
            Me.lblShitadoriShakennbi.Text = strPrint(0) & Space(4) & strPrint(1) & Space(5) & strPrint(2)
        Else
            Me.lblShitadoriShakennbi.Text = ""
        End If

        '下取時走行距離
        Me.lblShidadoriSoko.Text = P_NumFormatVB(PubInt下取車走行距離(1) & "", "#,###") & ""

        '自賠責未経過額
        Me.lblShitadoriJibaiMikeika.Text = P_NumFormatVB(PubDecW下取車自賠責未経過額(1) & "", "#,###") & " 円"

        '自動車税未経過額
        Me.lblShitadoriZeiMikeika.Text = P_NumFormatVB(PubDecW下取車自動車税未経過額(1) & "", "#,###") & " 円"

        '査定額
        Me.lblShitadoriSateigaku.Text = P_NumFormatVB(PubDecW下取車価格(1) & "", "#,###") & " 円"

        'リサイクル金額
        Me.lblReCycle.Text = P_NumFormatVB(PubDecShitadoriRecycleKin(1) & "", "#,###")
        ' A zero recycle amount hides the amount and its three caption labels together. Any
        ' non-zero amount shows all four.
        If PubDecShitadoriRecycleKin(1) = 0 Then
            Me.lblCautionReCycle.Visible = False
            Me.lblCautionReCycleYen.Visible = False
            Me.lblReCycle.Visible = False
            Me.lblHemo.Visible = False
        Else
            Me.lblCautionReCycle.Visible = True
            Me.lblCautionReCycleYen.Visible = True
            Me.lblReCycle.Visible = True
            Me.lblHemo.Visible = True
        End If

        '下取車査定日
        If P_IsDate(Trim(PubStr下取車査定日(1) & Space(1))) = True Then
            WorkStr = P_DateFormat2(PubStr下取車査定日(1), 3)
            WorkStr = WorkStr.Replace("/", vbTab)
            strPrint = WorkStr.Split( vbTab)
            ' Same date split, with five spaces between each part.
            Me.lblShitadoriSateibi.Text = strPrint(0) & Space(5) & strPrint(1) & Space(5) & strPrint(2)
        Else
            Me.lblShitadoriSateibi.Text = ""
        End If

        '---　払込内容　---
        '下取車所有者
        Me.lblShitadoriShoyusha.Text = PubStrW下取車所有者名(1) & ""

        '下取車使用者
        Me.lblShiyousha.Text = PubStrW下取車使用者名(1) & ""

        '支払総回数
        Me.lblKappuTotalKaisu.Text = P_NumFormatVB(PubIntW支払回数(1) & "", "###") & ""

        '初回
        Me.lblKappuShokai.Text = P_NumFormatVB(PubDecW第1回分割支払金(1) & "", "#,###") & " 円"

        '2回目
        Me.lblKappuNikaime.Text = P_NumFormatVB(PubDecW第2回分割支払金(1) & "", "#,###") & " 円"

        '回数
        Me.lblKappuKaisu.Text = P_NumFormatVB(PubIntW第2回分割支払回数(1) & "", "###") & " 回"

        '賞与
        Me.lblKappuBonusJi.Text = P_NumFormatVB(PubDecW賞与月加算分割支払金(1) & "", "#,###") & " 円"

        '回数
        Me.lblKappuKaisuB.Text = P_NumFormatVB(PubIntW賞与月加算分割支払回数(1) & "", "###") & " 回"

        'お支払い期間
        Dim strWork As String
        ' The payment start holds only year and month, so "/01" is appended to make a full date
        ' that P_IsDate and P_DateFormat2 accept. Mode 2 must yield two slash-separated parts. An
        ' invalid start leaves eight spaces in its place so the end period stays aligned.
        If P_IsDate(Trim(PubStrW支払開始日付(1) & Space(1)) & "/01") = True Then
            WorkStr = P_DateFormat2(PubStrW支払開始日付(1) & "/01", 2)
            WorkStr = WorkStr.Replace("/", vbTab)
            strPrint = WorkStr.Split( vbTab)
            strWork = strPrint(0) & Space(4) & strPrint(1)
        Else
            strWork = (Space(8))
        End If
        ' The end period is appended after six spaces only when it forms a valid date. A blank
        ' format result adds eight spaces, and an invalid end appends nothing.
        If P_IsDate(Trim(PubStrW支払満了日付(1) & Space(1)) & "/01") = True Then
            Dim strPrintTempWK As String = P_DateFormat2(PubStrW支払満了日付(1) & "/01", 2)
            If Trim(strPrintTempWK) <> "" Then
                strPrintTempWK = strPrintTempWK.Replace("/", vbTab)
                strPrint = strPrintTempWK.Split( vbTab)
                strWork = strWork & Space(6) & strPrint(0) & Space(4) & strPrint(1)
            Else
                strWork = strWork & (Space(8))
            End If
        End If
        Me.lblKappuKikan.Text = strWork & ""

        '毎月お支払い日                        
        Me.lblKappuPayDay.Text = ""
        If IsNumeric(Trim(PubStrW支払日(1) & Space(1))) = True Then
            ' With Option Strict Off the text is compared numerically. Day 31 prints the
            ' end-of-month mark, and other numeric days print as two-digit numbers.
            If PubStrW支払日(1) = 31 Then
                Me.lblKappuPayDay.Text = "末"
            Else
                Me.lblKappuPayDay.Text = P_NumFormatVB(PubStrW支払日(1) & "", "##")
            End If
        End If

        '金融機関名    2重枠(広)
        Me.lblKappuBank.Text = PubStrW金融機関名(1) & PubStrW金融機関支店名(1) & ""

        'ボーナス払い　月
        If PubIntWボーナス返済月1(1) <> 0 Then
            ' Both months print as first month, six spaces, second month and a trailing space.
            ' Only the first prints it followed by six spaces. Only the second prints five spaces,
            ' "  , " and the month. Neither prints three spaces.
            If PubIntボーナス返済月2(1) <> 0 Then
                Me.lblKappuBonusMonth.Text = P_NumFormatVB(PubIntWボーナス返済月1(1) & "", "##") & "      " & P_NumFormatVB(PubIntボーナス返済月2(1) & "", "##") & " "
            Else
                Me.lblKappuBonusMonth.Text = P_NumFormatVB(PubIntWボーナス返済月1(1) & "", "##") & "      "
            End If
        Else
            If PubIntボーナス返済月2(1) <> 0 Then
                Me.lblKappuBonusMonth.Text = Space(5) & "  , " & P_NumFormatVB(PubIntボーナス返済月2(1) & "", "##") & " "
            Else
                Me.lblKappuBonusMonth.Text = "   "
            End If
        End If

        '元金
        Me.lblKappuGankinR.Text = P_NumFormatVB(PubDecW割賦元金(1) & "", "#,###") & " 円"

        '手数料
        Me.lblKappuTesuryo.Text = P_NumFormatVB(PubDecW割賦手数料(1) & "", "#,###") & " 円"

        '任意車両免責額
        Me.lblNiniSharyoMenseki.Text = ""
        ' The deductible line prints only for a positive numeric value, shown with the 万円 unit.
        If IsNumeric(Trim(PubDec任意車両免責(1) & Space(1))) = True Then
            If PubDec任意車両免責(1) > 0 Then
                Me.lblNiniSharyoMenseki.Text = "免責" & Space(6) & P_NumFormatVB(PubDec任意車両免責(1) & "", "#,###") & " 万円"
            End If
        End If

        '任意車両　付保有無
        Me.lblNiniSharyoShurui.Text = P_NumFormatVB(PubInt任意車両種類(1) & "", "#,###") & ""
        ' Each coverage caption is shown only when the formatted coverage text is non-blank after
        ' trimming.
        If Trim(Me.lblNiniSharyoShurui.Text & Space(1)) <> "" Then
            Me.lblHokenKingakuView1.Visible = True
        Else
            Me.lblHokenKingakuView1.Visible = False
        End If
        ' A zero premium blanks the amount and hides its premium caption; any other amount shows
        ' both.
        If PubDec任意車両保険金(1) <> 0 Then
            Me.lblNiniSharyoMoney.Text = P_NumFormatVB(PubDec任意車両保険金(1) & "", "#,###") & " 円"
            Me.lblHokenryoView1.Visible = True
        Else
            Me.lblNiniSharyoMoney.Text = ""
            Me.lblHokenryoView1.Visible = False
        End If

        '任意対人　対人区分
        If P_LenB(Trim(PubStr任意保険年齢(1) & Space(1))) > 18 Then
            ' Both branches set the same 9-point regular font, so the age-condition text size does
            ' not depend on its P_LenB value.
            Me.lblNiniTaijinKbn.Font = New System.Drawing.Font(Me.lblNiniTaijinKbn.Font.Name, 9, FontStyle.Regular)
        Else
            Me.lblNiniTaijinKbn.Font = New System.Drawing.Font(Me.lblNiniTaijinKbn.Font.Name, 9, FontStyle.Regular)
        End If
        If Trim(PubStr任意保険年齢(1) & Space(1)) <> "" Then
            Me.lblNiniTaijinKbn.Text = "（限定条件等）" & PubStr任意保険年齢(1) & ""
        Else
            Me.lblNiniTaijinKbn.Text = ""
        End If
        ' The unlimited text is right-aligned. Numeric coverage amounts are centered instead.
        If Trim(PubStr任意対人区分(1) & Space(1)) = "無制限" Then
            Me.lblNiniTaijinShurui.Text = "無制限"
            Me.lblNiniTaijinShurui.Alignment = TextAlignment.Right
        Else
            Me.lblNiniTaijinShurui.Text = P_NumFormatVB(PubInt任意対人種類(1) & "", "#,###") & ""
            Me.lblNiniTaijinShurui.Alignment = TextAlignment.Center
        End If

        If Trim(Me.lblNiniTaijinShurui.Text & Space(1)) <> "" Then
            Me.lblHokenKingakuView2.Visible = True
        Else
            Me.lblHokenKingakuView2.Visible = False
        End If
        ' Unlike the other premiums, this amount is printed without the yen suffix.
        If PubDec任意対人保険金(1) <> 0 Then
            Me.lblNiniTaijinMoney.Text = P_NumFormatVB(PubDec任意対人保険金(1) & "", "#,###")
            Me.lblHokenryoView2.Visible = True
        Else
            Me.lblNiniTaijinMoney.Text = ""
            Me.lblHokenryoView2.Visible = False
        End If

        '任意対物
        Me.lblNiniTaibutuMoney.Text = ""
        ' The property-damage category label is always cleared here; only its coverage and premium
        ' are filled.
        Me.lblNiniTaibutuKbn.Text = ""
        If Trim(PubStr任意対物区分(1) & Space(1)) = "無制限" Then
            Me.lblNiniTaibutuShurui.Text = "無制限"
            Me.lblNiniTaibutuShurui.Alignment = TextAlignment.Right
        Else
            Me.lblNiniTaibutuShurui.Text = P_NumFormatVB(PubInt任意対物種類(1) & "", "#,###") & ""
            Me.lblNiniTaibutuShurui.Alignment = TextAlignment.Center
        End If

        If Trim(Me.lblNiniTaibutuShurui.Text & Space(1)) <> "" Then
            Me.lblHokenKingakuView3.Visible = True
        Else
            Me.lblHokenKingakuView3.Visible = False
        End If
        If PubDec任意対物保険金(1) <> 0 Then
            Me.lblNiniTaibutuMoney.Text = P_NumFormatVB(PubDec任意対物保険金(1) & "", "#,###") & " 円"
            Me.lblHokenryoView3.Visible = True
        Else
            Me.lblNiniTaibutuMoney.Text = ""
            Me.lblHokenryoView3.Visible = False
        End If

        '任意搭乗者
        Me.lblNiniTojoshaKbn.Text = ""
        ' Any positive numeric passenger coverage adds the fixed per-person, per-accident text;
        ' otherwise it stays blank.
        If IsNumeric(Trim(PubInt任意搭乗者種類(1) & Space(1))) = True Then
            If PubInt任意搭乗者種類(1) > 0 Then
                Me.lblNiniTojoshaKbn.Text = "1名／１事故"
            End If
        End If
        Me.lblNiniTojoshaShurui.Text = P_NumFormatVB(PubInt任意搭乗者種類(1) & "", "#,###") & ""
        Me.lblNiniTojoshaShurui.Alignment = TextAlignment.Center
        If Trim(Me.lblNiniTojoshaShurui.Text & Space(1)) <> "" Then
            Me.lblHokenKingakuView4.Visible = True
        Else
            Me.lblHokenKingakuView4.Visible = False
        End If
        If PubDec任意搭乗者保険金(1) <> 0 Then
            Me.lblNiniTojoshaMoney.Text = P_NumFormatVB(PubDec任意搭乗者保険金(1) & "", "#,###") & " 円"
            Me.lblHokenryoView4.Visible = True
        Else
            Me.lblNiniTojoshaMoney.Text = ""
            Me.lblHokenryoView4.Visible = False
        End If

        '任意保険　種類
        Me.lblNiniShurui.Text = PubStr任意保険種類(1) & ""

        '任意保険	合計
        Me.lblNiniTotalMoney.Text = P_NumFormatVB(PubDecW任意保険金合計(1) & "", "#,###") & " 円"

        ' ObjstrTbl(7) = "1" enables the cash-needed note, which appears only for a non-zero cash
        ' amount.
        Me.lblBiko1.Text = ""
        If ObjstrTbl(7) = "1" Then
            If IsNumeric(PubDecW現金(1)) = True Then
                If PubDecW現金(1) <> 0 Then
                    Me.lblBiko1.Text = "ご準備頂く現金は " & P_NumFormatVB(PubDecW現金(1) & "", "#,###") & " 円です。"
                End If
            End If
        End If

        '担当者から（備考欄）は別制御
        If Trim(PubStrW担当者(1) & Space(1)) <> "" Then
            ' The staff note appears only when the staff name is non-blank after trimming.
            Me.lblBiko2.Text = "担当は " & PubStrW担当者(1) & " です。"
        Else
            Me.lblBiko2.Text = ""
        End If

        '(R)- START
        '差額!!
        Me.lblSagaku.Text = ""
        ' ObjstrTbl(2) = "1" shows the gap between the payment total and tax-plus-grand-total. A
        ' positive gap uses the ObjstrTbl(4) prefix, and a negative gap uses ObjstrTbl(3) with the
        ' sign removed; a zero gap shows nothing. For example, 1,050,000 − (50,000 + 980,000) =
        ' 20,000, so the label reads ObjstrTbl(4), a space, "20,000 円です。".
        If ObjstrTbl(2) = "1" Then
            If PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1)) <> 0 Then
                If (PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1))) > 0 Then
                    Me.lblSagaku.Text = ObjstrTbl(4) & Space(1) & P_NumFormatVB(PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1)) & "", "#,###,##0") & " 円です。"
                Else
                    Me.lblSagaku.Text = ObjstrTbl(3) & Space(1) & P_NumFormatVB(-1 * (PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1))) & "", "#,###,##0") & " 円です。"
                End If
            End If
        End If
        '(R)- END

        '上段備考欄
        If Trim(PubStr装備品(1) & Space(1)) <> "" Then
            ' The upper remarks line shows equipment only when some is entered. The second line is
            ' always cleared.
            Me.lblBottomBiko1.Text = "主要装備：" & PubStr装備品(1) & ""    '上段
        Else
            Me.lblBottomBiko1.Text = ""
        End If
        Me.lblBottomBiko2.Text = ""

        '不足品・別途必要部品
        Dim label_FsSu() As DataDynamics.ActiveReports.Label       '数量
        Dim label_FsKin() As DataDynamics.ActiveReports.Label       '金額
        Dim label_FsName() As DataDynamics.ActiveReports.Label       '不足品名称

        ' The three arrays run in parallel: indexes 0 to 8 are the accessory rows and 9 to 17 the
        ' special-spec rows. The order of each array must match the others so each row's name,
        ' quantity and amount stay aligned.
        label_FsName = New DataDynamics.ActiveReports.Label() {lblFuzokuNm1, lblFuzokuNm2, lblFuzokuNm3, lblFuzokuNm4, lblFuzokuNm5, lblFuzokuNm6, lblFuzokuNm7, lblFuzokuNm8, lblFuzokuNm9, lblTokubetsuNm1, lblTokubetsuNm2, lblTokubetsuNm3, lblTokubetsuNm4, lblTokubetsuNm5, lblTokubetsuNm6, lblTokubetsuNm7, lblTokubetsuNm8, lblTokubetsuNm9}
        label_FsSu = New DataDynamics.ActiveReports.Label() {lblFuzokuSu1, lblFuzokuSu2, lblFuzokuSu3, lblFuzokuSu4, lblFuzokuSu5, lblFuzokuSu6, lblFuzokuSu7, lblFuzokuSu8, lblFuzokuSu9, lblTokubetsuSu1, lblTokubetsuSu2, lblTokubetsuSu3, lblTokubetsuSu4, lblTokubetsuSu5, lblTokubetsuSu6, lblTokubetsuSu7, lblTokubetsuSu8, lblTokubetsuSu9}
        label_FsKin = New DataDynamics.ActiveReports.Label() {lblFuzokuKin1, lblFuzokuKin2, lblFuzokuKin3, lblFuzokuKin4, lblFuzokuKin5, lblFuzokuKin6, lblFuzokuKin7, lblFuzokuKin8, lblFuzokuKin9, lblTokubetsuKin1, lblTokubetsuKin2, lblTokubetsuKin3, lblTokubetsuKin4, lblTokubetsuKin5, lblTokubetsuKin6, lblTokubetsuKin7, lblTokubetsuKin8, lblTokubetsuKin9}

        ' Index i of the loop reads second index i of the shortage arrays, which therefore need at
        ' least 18 entries (0 to 17) under first index 1.
        For intLoopCnt = 0 To UBound(label_FsName)
            label_FsName(intLoopCnt).Text = PubStrFusokuhinNm(1, intLoopCnt) & ""
            label_FsSu(intLoopCnt).Text = P_NumFormatVB(PubStrFusokuhinSU(1, intLoopCnt) & "", "#")
            label_FsKin(intLoopCnt).Text = P_NumFormatVB(PubStrFusokuhinMeisaiKin(1, intLoopCnt) & "", "#,###")
        Next
        '小計 為に設定 不足量、不足金額が設定してある為。 
        Me.lblFuzokuKinTotal.Text = P_NumFormatVB(PubDecFuzokuhinKin(1) & "", "#,###")

        ' Like the accessory subtotal above it, this total comes from the stored amount and is not
        ' summed from the nine rows.
        Me.lblTokubetsuKinTotal.Text = P_NumFormatVB(PubDecTokubetsuKin(1) & "", "#,###")

    End Sub

End Class
