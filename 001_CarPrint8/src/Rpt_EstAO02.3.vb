' Fills the detail section of a one-deal vehicle sales sheet each time that section is formatted.
' It splits the dealer's tab-separated company record into fields, then copies many module-level
' arrays into the labels, always reading index 1: customer, vehicle, prices, taxes, fees,
' trade-in, instalments, insurance and document counts. Dealer fonts and the address layout change
' only when P_GetShameiFont(4) returns True. Dates go through P_DateFormat2 and are split on '/'
' into year, month and day pieces, and amounts go through P_NumFormatVB. The remarks label is
' built up in order from the balance message, the equipment and the bank details, and a loop over
' three parallel label arrays fills eighteen accessory and special-spec rows.
Partial Public Class Rpt_EstAO02
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' Every Pub array is read only at slot 1, so the section prints whatever deal was loaded into
    ''' that slot before formatting. No other method in this class is involved; all state comes from
    ''' module-level values and the report's own controls.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim i As Integer
        ' strWork is a reused scratch buffer. It holds the raw company record first, then the
        ' postal-code spacer, then formatted dates, and finally the balance message that the
        ' remarks step tests for emptiness.
        Dim strWork As String = ""
        ' strWork2 keeps the split company record for the whole method. Its fields 9–15 are read
        ' again near the end for the bank details.
        Dim strWork2() As String
        ' strDay receives the pieces of a formatted date after its slashes are turned into tabs.
        ' It is reassigned for every date field.
        Dim strDay() As String
        ' strKikan builds the payment period text: the start year and month, then the end year and
        ' month.
        Dim strKikan As String

        '//自動車販売会社・代理店情報取得
        strWork = MidaVoTranslator.P_JishaJohoRead()
        ' Field positions as used below: 0–1 names, 2 postal code, 3–6 address parts, 7–8 phone
        ' and fax, 9–14 bank data, and 15 the bank flag.
        strWork2 = strWork.Split(vbTab)

        lblUserName1.Text = strWork2(0)             '販売会社・代理店名称１
        lblUserName2.Text = strWork2(1)             '販売会社・代理店名称２
        ' This is the default address: the postal mark, the code and all four address parts,
        ' joined with no separator. The layout option block below may overwrite it.
        lblUserAdress1.Text = "〒" & strWork2(2) & strWork2(3) & strWork2(4) & strWork2(5) & strWork2(6)    '販売会社・代理店住所
        lblUserTelFax.Text = strWork2(7) & Space(1) & strWork2(8)       '販売会社・代理店ＴＥＬ・ＦＡＸ

        ' When this returns True, the block applies the font and address layout settings held in
        ' the Pub font and address variables. When it returns False, the designer fonts and the
        ' default address above stay.
        If P_GetShameiFont(4) = True Then
            '販売者名称1のオプション設定
            If PubBlnFontBold1 = True Then '太字
                ' The size goes Double to Decimal to Single. Bold or Regular is chosen here, and
                ' italic is added afterwards on top of this font.
                lblUserName1.Font = New System.Drawing.Font(PubstrFontName1, CType(CDec(PubDblFontSize1), Single), System.Drawing.FontStyle.Bold)
            Else
                lblUserName1.Font = New System.Drawing.Font(PubstrFontName1, CType(CDec(PubDblFontSize1), Single), System.Drawing.FontStyle.Regular)
            End If
            If PubBlnFontItalic1 = True Then '斜体
                ' The Font(prototype, style) constructor ORs Italic into the existing style, so a
                ' bold name can also become bold italic.
                lblUserName1.Font = New System.Drawing.Font(lblUserName1.Font, (lblUserName1.Font.Style Or System.Drawing.FontStyle.Italic))
            End If

            '販売者名称2のオプション設定
            If PubBlnFontBold2 = True Then '太字
                lblUserName2.Font = New System.Drawing.Font(PubstrFontName2, CType(CDec(PubDblFontSize2), Single), System.Drawing.FontStyle.Bold)
            Else
                lblUserName2.Font = New System.Drawing.Font(PubstrFontName2, CType(CDec(PubDblFontSize2), Single), System.Drawing.FontStyle.Regular)
            End If
            If PubBlnFontItalic2 = True Then '斜体
                lblUserName2.Font = New System.Drawing.Font(lblUserName2.Font, (lblUserName2.Font.Style Or System.Drawing.FontStyle.Italic))
            End If

            '販売者住所印字書式設定
            If PubIntPostNoSpace = 0 Then
                strWork = ""
            Else
                strWork = Space(1)
            End If

            ' Layout codes 1–8 choose which of address parts 3–6 appear. Codes 1–4 keep the postal
            ' mark and code, and 5–8 drop them. Any other value leaves the default address text
            ' unchanged.
            Select Case PubIntAdressImage
                Case 1 '会社１００（建屋名・階数）
                    lblUserAdress1.Text = "〒" & strWork2(2) & strWork & strWork2(3) & strWork2(4) & strWork2(5) & strWork2(6)
                Case 2 '会社０１０（建屋名のみ）
                    lblUserAdress1.Text = "〒" & strWork2(2) & strWork & strWork2(3) & strWork2(4)
                    ' Parts 5 and 6 move to a second line only when together they hold non-space
                    ' text. The added space makes an empty pair trim to "". For example, part 5 =
                    ' "Bldg" and part 6 = "" gives the address plus CRLF plus "Bldg".
                    If Trim(strWork2(5) & strWork2(6) & Space(1)) <> "" Then
                        lblUserAdress1.Text = lblUserAdress1.Text & vbCrLf & strWork2(5) & strWork2(6)
                    End If
                Case 3 '会社０１１（階数のみ）
                    ' Unlike case 1, part 3 is skipped here, so the text runs from the postal code
                    ' straight into part 4.
                    lblUserAdress1.Text = "〒" & strWork2(2) & strWork & strWork2(4) & strWork2(5) & strWork2(6)
                Case 4 '会社０１０（会社名階以降すべて）
                    lblUserAdress1.Text = "〒" & strWork2(2) & strWork & strWork2(4)
                    If Trim(strWork2(5) & strWork2(6) & Space(1)) <> "" Then
                        lblUserAdress1.Text = lblUserAdress1.Text & vbCrLf & strWork2(5) & strWork2(6)
                    End If
                Case 5 '会社０００（建屋名・階数）
                    ' Without the postal mark and code, the text starts directly with part 3.
                    lblUserAdress1.Text = strWork2(3) & strWork2(4) & strWork2(5) & strWork2(6)
                Case 6 '会社０００（建屋名のみ）
                    lblUserAdress1.Text = strWork2(3) & strWork2(4)
                    If Trim(strWork2(5) & strWork2(6) & Space(1)) <> "" Then
                        lblUserAdress1.Text = lblUserAdress1.Text & vbCrLf & strWork2(5) & strWork2(6)
                    End If
                Case 7 '会社０００（階数のみ）
                    lblUserAdress1.Text = strWork2(4) & strWork2(5) & strWork2(6)
                Case 8 '会社０００（会社名階以降すべて）
                    lblUserAdress1.Text = strWork2(4)
                    If Trim(strWork2(5) & strWork2(6) & Space(1)) <> "" Then
                        lblUserAdress1.Text = lblUserAdress1.Text & vbCrLf & strWork2(5) & strWork2(6)
                    End If
            End Select
        End If

        '評価版の場合
        If MjGetRegist.PubBlnDemo = True Then
            labelHyoukabanInfo.Visible = True
            labelHyoukabanInfo.Top = 0
            labelHyoukabanInfo.Left = 2
            labelHyoukabanInfo.Width = 4
            labelHyoukabanInfo.Height = PageHeader.Height
        Else
            labelHyoukabanInfo.Visible = False
        End If

        'システムオプション印字項目セット
        If ObjstrTbl(6) = "1" Then
            strWork = P_DateFormat2(P_GetSystemDate, 13)
            lblPrintDate.Text = strWork     '印刷日付
        Else
            ' Any value other than "1", including blank, both empties and hides the date label.
            lblPrintDate.Text = ""          '空白
            lblPrintDate.Visible = False    '隠し
        End If

        ' Appending "" turns a Nothing element into an empty string, so the label never receives
        ' Nothing. The same idiom is used throughout the method.
        lblName.Text = PubStrW氏名(1) & ""                                                  'お客様
        lblAdress.Text = PubStrW郵便番号(1) & "" & PubStrW住所1(1) & PubStrW住所2(1) & ""  'ご住所
        lblTel.Text = PubStrW電話番号(1) & ""                                               '電話番号

        ' A date that passes P_IsDate is formatted with code 3 and split into year, month and day
        ' labels. For a result shaped "yyyy/mm/dd", strDay(0) is the year, strDay(1) the month and
        ' strDay(2) the day. An invalid or blank date clears all three labels.
        If P_IsDate(Trim(PubStr希望納期(1) & Space(1))) = True Then
            '希望納期－納車日があるとき
            strWork = P_DateFormat2(PubStr希望納期(1), 3)              '納車希望日
            ' Replacing '/' with a tab and splitting on the tab is the same as splitting on '/'. A
            ' formatted result with fewer than three pieces would throw when strDay(2) is read.
            strWork = strWork.Replace("/", vbTab)       '文字列の、/を、vbTabにreplaceし、後の処理で利用します。
            strDay = strWork.Split(vbTab)

            lblKiboNokiDay1.Text = strDay(0) & ""   '年
            lblKiboNokiDay2.Text = strDay(1) & ""   '月
            lblKiboNokiDay3.Text = strDay(2) & ""   '日
        Else
            lblKiboNokiDay1.Text = ""               '年
            lblKiboNokiDay2.Text = ""               '月
            lblKiboNokiDay3.Text = ""               '日
        End If
        ' The order date uses the same valid-date, split-into-three pattern as the requested
        ' delivery date.
        If P_IsDate(Trim(PubStr注文日付(1) & Space(1))) = True Then
            '日付が空白ではないとき
            strWork = P_DateFormat2(PubStr注文日付(1), 3)              '注文日付
            strWork = strWork.Replace("/", vbTab)       '文字列の、/を、vbTabにreplaceし、後の処理で利用します。
            strDay = strWork.Split(vbTab)

            lblOrderDay1.Text = strDay(0) & ""          '年
            lblOrderDay2.Text = strDay(1) & ""          '月
            lblOrderDay3.Text = strDay(2) & ""          '日
        Else
            lblOrderDay1.Text = ""                      '年
            lblOrderDay2.Text = ""                      '月
            lblOrderDay3.Text = ""                      '日
        End If

        ' Only a trimmed value of exactly "0" blanks the taxable-business label. A blank value
        ' trims to "", which is not "0", so it prints 課税.
        If Trim(PubStr課税事業者区分(1) & Space(1)) = "0" Then
            lblTaxKbn.Text = ""
        Else
            lblTaxKbn.Text = "課税"
        End If                                          '課税事業者区分

        lblOrderNo.Text = PubStr注文番号(1) & ""     '注文番号

        '新中区分
        Select Case PubStr新中区分(1)
            Case "1"
                lblShinChuuKbn.Text = "◎ 新　車 ◎"
            Case "2"
                lblShinChuuKbn.Text = "☆ 中古車 ☆"
            Case Else
                lblShinChuuKbn.Text = ""
        End Select

        'lblBiko2に印字するもの
        If Trim(PubStrW担当者(1) & Space(1)) <> "" Then
            lblBiko2.Text = "担当:" & PubStrW担当者(1) & ""
        Else
            lblBiko2.Text = ""      '空白
            lblBiko2.Visible = False
        End If

        ' Car name and model are joined with one space even when one of them is empty.
        lblCarName.Text = PubStr車名(1) & " " & PubStr車種(1)          '車種
        lblGrade.Text = PubStrグレード(1) & ""                    'グレード
        lblKatashiki.Text = PubStr型式(1) & ""                    '型式
        lblDoor.Text = PubIntドア(1) & ""                         'ドア

        ' Eight spellings of the litre unit are recognised. For these the unit text is not
        ' printed, only the number and a trailing space. Any other unit is appended after the
        ' space.
        If PubStr排気量単位(1) = "ℓ" Or PubStr排気量単位(1) = "L" Or PubStr排気量単位(1) = "l" Or PubStr排気量単位(1) = "㍑" Or PubStr排気量単位(1) = "Ｌ" Or PubStr排気量単位(1) = "ｌ" Or PubStr排気量単位(1) = "リットル" Or PubStr排気量単位(1) = "ﾘｯﾄﾙ" Then    '排気量
            lblHaikiryo.Text = PubStr排気量(1) & "" & Space(1)
            '排気量に数字が入っている場合
            If IsNumeric(Trim(PubStr排気量(1) & "")) = True Then
                ' A numeric string is compared with 0 as a number, so "0" or "0.0" counts as zero.
                ' A zero displacement leaves this label blank in the litre branch.
                If Trim(PubStr排気量(1) & "") = 0 Then
                    lblHaikiryo.Text = ""
                End If
            End If
        Else
            lblHaikiryo.Text = PubStr排気量(1) & "" & Space(1) & PubStr排気量単位(1)              '排気量
            '排気量に数字が入っている場合
            If IsNumeric(Trim(PubStr排気量(1) & "")) = True Then
                If Trim(PubStr排気量(1) & "") = 0 Then
                    ' In the other-unit branch, a zero displacement prints only the unit text.
                    lblHaikiryo.Text = PubStr排気量単位(1)
                End If
            End If
        End If
        '排気量フォントサイズ再設定
        Select Case P_LenB(lblHaikiryo.Text)
            Case Is <= 9
                lblHaikiryo.Font = New System.Drawing.Font(lblHaikiryo.Font.Name, 9.0!, System.Drawing.FontStyle.Regular)
            Case Is = 10
                lblHaikiryo.Font = New System.Drawing.Font(lblHaikiryo.Font.Name, 8.0!, System.Drawing.FontStyle.Regular)
            Case 11 To 12
                lblHaikiryo.Font = New System.Drawing.Font(lblHaikiryo.Font.Name, 7.0!, System.Drawing.FontStyle.Regular)
            Case 13 To 14
                lblHaikiryo.Font = New System.Drawing.Font(lblHaikiryo.Font.Name, 6.0!, System.Drawing.FontStyle.Regular)
            Case Else
                lblHaikiryo.Font = New System.Drawing.Font(lblHaikiryo.Font.Name, 5.0!, System.Drawing.FontStyle.Regular)
        End Select
        lblHensokuki.Text = PubStr変速器(1) & ""                'ミッション
        ' The registration number joins four parts with single spaces, so empty parts still leave
        ' their spaces behind.
        lblTorokuNo.Text = PubStr陸運局(1) & Space(1) & PubStr番号1(1) & Space(1) & PubStr記号(1) & Space(1) & PubStr番号2(1) & ""               'ナンバー
        lblShiyou.Text = PubStr仕様区分(1) & ""                 '仕様

        '点検記録簿有無
        If IsNumeric(Trim(PubStr点検記録簿有無(1) & Space(1))) = True Then
            lblTenkenBo.Text = ComMjComboBox.P_TransComboConst_TenkenboUmu(PubStr点検記録簿有無(1) & "")
        Else
            lblTenkenBo.Text = ""               '空白
        End If

        '修復歴
        If IsNumeric(Trim(PubStrShuHukuUmu(1) & Space(1))) = True Then
            lblShuHukuReki.Text = ComMjComboBox.P_TransComboConst_ShuHukuUmu(PubStrShuHukuUmu(1) & "")
        Else
            lblShuHukuReki.Text = ""
        End If
        ' AndAlso makes the comparison with 2 run only after the numeric check passes. Code 2
        ' hides lblShuText, and every other value, including blank, shows it.
        If IsNumeric(Trim(PubStrShuHukuUmu(1) & Space(1))) AndAlso PubStrShuHukuUmu(1) = 2 Then
            lblShuText.Visible = False
        Else
            lblShuText.Visible = True
        End If

        '年式
        lblNenshiki.Text = ""
        If IsNumeric(Trim(PubStrNenshiki_Keishiki(1))) = True Then
            If IsNumeric(PubStr元号(1)) = True Then
                lblNenshiki.Text = ComMjComboBox.P_TransComboConst_Gengo(CInt(PubStr元号(1)), 2) & Space(1) & P_NumFormatVB(PubStrNenshiki_Keishiki(1) & "", "##")
            Else
                lblNenshiki.Text = PubStr元号(1) & Space(1) & P_NumFormatVB(PubStrNenshiki_Keishiki(1) & "", "##")
            End If
        End If

        lblShadaiBango.Text = PubStr車台番号(1) & ""        '車台番号
        ' Mileage and most amounts below use pattern "#,###" through P_NumFormatVB. The result for
        ' zero depends on that helper.
        lblSokoKyori.Text = P_NumFormatVB(PubStrSokoKyori(1) & "", "#,###") & ""        '走行距離
        lblColor.Text = PubStr塗色(1) & ""                  '塗色

        '車検満了日
        If P_IsDate(Trim(PubStr車検有効期限(1) & Space(1))) = True Then
            '日付が空白ではないとき
            strWork = P_DateFormat2(PubStr車検有効期限(1), 3)              '車検満了日
            strWork = strWork.Replace("/", vbTab)       '文字列の、/を、vbTabにreplaceし、後の処理で利用します。
            strDay = strWork.Split(vbTab)

            lblShakenbi1.Text = strDay(0) & ""                  '車検（年）
            lblShakenbi2.Text = strDay(1) & ""                  '車検（月）
            lblShakenbi3.Text = strDay(2) & ""                  '車検（日）
        Else
            lblShakenbi1.Text = ""                              '年
            lblShakenbi2.Text = ""                              '月
            lblShakenbi3.Text = ""                              '日
        End If

        '消費税の内税外税
        If PubInt税処理(1) = 0 Then
            lblTaxInfo.Text = PubStrTaxStringSoto               '外税表記
        Else
            lblTaxInfo.Text = PubStrTaxStringNaka               '内税表記
        End If

        '車両価格計算
        lblSharyoHontaiKakaku.Text = P_NumFormatVB(PubDecSharyoHontaiKin(1) & "", "#,###")          '車両価格(本体)

        '値引
        If IsNumeric(Trim(PubDecYobi1Kin(1) & Space(1))) = True Then
            '値引き金がゼロの時は印字しない。－：印字：▲
            If PubDecYobi1Kin(1) = 0 Then
                lblNebiki.Visible = False
                lblHontaiNebiki.Text = ""
            Else
                lblNebiki.Visible = True
                If PubDecYobi1Kin(1) > 0 Then
                    lblHontaiNebiki.Text = "▲" & Space(2) & P_NumFormatVB(PubDecYobi1Kin(1) & "", "#,###")
                Else
                    lblHontaiNebiki.Text = P_NumFormatVB(PubDecYobi1Kin(1) & "", "#,###")
                End If
            End If
        End If

        lblKazeitaishoRitsu.Text = PubDblSharyoHontaiTaxRitsu(1) & ""                            '課税対象額消費税率
        lblKazeiTaishoGaku.Text = P_NumFormatVB(PubDecSahryoHontaiKazeiTaishoKin(1) & "", "#,###")  '課税対象額(本体)
        lblKazeiTaishoTax.Text = P_NumFormatVB(PubDecSharyoHontaiTaxKin(1) & "", "#,###")           '課税対象額(消費税)
        ' The tax total adds the body, accessory, special-spec and spare-2 taxes here. + binds
        ' tighter than &, so the numbers are summed before "" is appended. For example, 1000 + 200
        ' + 0 + 0 formats "1200".
        lblHontaiTotalTax.Text = P_NumFormatVB(PubDecSharyoHontaiTaxKin(1) + PubDecFuzokuhinTaxKin(1) + PubDecTokubetsuTaxKin(1) + PubDecYobi2TaxKin(1) & "", "#,###")         '消費税計
        lblFuzokuhinRitsu.Text = PubDblFuzokuhinTaxRitsu(1) & ""                                    '消費税率
        lblFuzokuhin.Text = P_NumFormatVB(PubDecFuzokuhinKin(1) & "", "#,###")                      '付属品(内容)
        lblFuzokuhinTax.Text = P_NumFormatVB(PubDecFuzokuhinTaxKin(1) & "", "#,###")                '消費税額(計)
        lblTokubetsuShiyouRitsu.Text = PubDblTokubetsuTaxRitsu(1) & ""                              '特別仕様消費税率
        lblTokubetsu.Text = P_NumFormatVB(PubDecTokubetsuKin(1) & "", "#,###")                      '特別仕様(計)
        lblTokubetsuTax.Text = P_NumFormatVB(PubDecTokubetsuTaxKin(1) & "", "#,###")                '消費税額(計)
        lblHontaiYobi.Text = PubStr予備2(1) & ""                                                    '本体費用予備２
        lblHontaiYobiMoney.Text = P_NumFormatVB(PubDecYobi2Money(1) & "", "#,###")                  '本体費用金額
        lblHontaiYobiMoneyTax.Text = P_NumFormatVB(PubDecYobi2TaxKin(1) & "", "#,###")              '消費税額
        lblHontaiTotal.Text = P_NumFormatVB(PubDecGenkinHanbaiKakakuKin(1) & "", "#,###")           '本体費用車両販売価格(計)

        '登録法定費用
        lblKensaTorokuHiyou.Text = P_NumFormatVB(PubDecKensaTorokuDaikoHiyo(1) & "", "#,###")       '検査登録手続代行費用
        lblShakoShomei.Text = P_NumFormatVB(PubDecShakoShomeiDaikoHiyo(1) & "", "#,###")            '車庫証明手続代行費用
        lblNoshahiyou.Text = P_NumFormatVB(PubDecNoshaHiyo(1) & "", "#,###")                        '納車費用
        lblShitadoritetuduki.Text = P_NumFormatVB(PubDecShitadorishaDaikoHiyo(1) & "", "#,###")     '下取車手続代行費用
        lblShitadorisateiryou.Text = P_NumFormatVB(PubDecShitadoriSateiryo(1) & "", "#,###")        '下取車査定料

        '消費税課税他
        lblKazeiYobiM1.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin1(1) & "", "#,###")              '予備金額
        lblKazeiYobiN1.Text = PubStrShokeihiKazeiYobiNm1(1) & ""                                    '予備名称
        lblKazeiYobiN2.Text = PubStrShokeihiKazeiYobiNm2(1) & ""                                    '予備名称
        lblKazeiYobiM2.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin2(1) & "", "#,###")           '予備金額
        lblKazeiYobiN3.Text = PubStrShokeihiKazeiYobiNm3(1) & ""                                    '予備名称
        lblKazeiYobiM3.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin3(1) & "", "#,###")           '予備金額
        lblKazeiYobiN4.Text = PubStrShokeihiKazeiYobiNm4(1) & ""                                    '予備名称

        lblKazeiYobiM4.Text = P_NumFormatVB(PubDecShokeihiKazeiYobiKin4(1) & "", "#,###")           '予備金額

        lblKazeiTax.Text = PubDblShohiyouKazeiTaxRitsu(1) & ""                                      '消費税率
        lblShokeihiKazeiTax.Text = P_NumFormatVB(PubDecShohiyoKazeiTaxKin(1) & "", "#,###")         '消費税額(計)
        lblShokeihiKazeiMoney.Text = P_NumFormatVB(PubDecShohiyoKazeiTotalKin(1) & "", "#,###")     '課税対象額(計)

        '自動車税 
        lblJidoshaZeiMonth.Text = ""
        If IsNumeric(Trim(PubInt自動車税開始月(1) & "")) = True Then
            lblJidoshaZeiMonth.Text = P_NumFormatVB(PubInt自動車税開始月(1) & "", "##")             '自税対象月～月
        End If
        lblJisoshaZei.Text = P_NumFormatVB(PubDec自動車税額(1) & "", "#,###")                       '自動車税額

        lblJidoshaShutokuZei.Text = P_NumFormatVB(PubDec自動車取得税(1) & "", "#,###")              '自動車取得税
        lblJidoshaJuryoZei.Text = P_NumFormatVB(PubDec自動車重量税(1) & "", "#,###")                '自動車重量税
        lblShitadoriMinouZei.Text = P_NumFormatVB(PubDec下取車未納自動車税(1) & "", "#,###")        '下取車未納自動車税
        ' The car-tax total is summed here from its four components, not read from a stored total.
        lblJidoshaShozeiTotal.Text = P_NumFormatVB(PubDec自動車税額(1) + PubDec自動車取得税(1) + PubDec自動車重量税(1) + PubDec下取車未納自動車税(1) & "", "#,###")     '自動車諸税 計
        lblJibaiseki.Text = P_NumFormatVB(PubDec自賠責保険料(1) & "", "#,###")                      '自賠責保険料
        lblNini.Text = P_NumFormatVB(PubDecW任意保険金合計(1) & "", "#,###")                        '任意保険
        lblJAF.Text = P_NumFormatVB(PubDecJAF(1) & "", "#,###")                                     'JAF
        lblAzukariKensaToroku.Text = P_NumFormatVB(PubDec検査登録(1) & "", "#,###")                 'お預り法定費用（登録検査手続代行費用）
        lblAzukariShakoShomei.Text = P_NumFormatVB(PubDec車庫証明(1) & "", "#,###")                 'お預り法定費用（車庫証明手続代行費用）
        lblAzukariSitadori.Text = P_NumFormatVB(PubDec下取車預法定費用(1) & "", "#,###")            '下取車お預り法定費用

        'その他（非課税他）
        lblHikazeiYobiNm1.Text = PubStr非課税他1名称(1) & ""                                        '予備名称
        lblHikazeiYobiM1.Text = P_NumFormatVB(PubDec非課税他1(1) & "", "#,###")                     '予備金額
        lblHikazeiYobiNm2.Text = PubStr非課税他2名称(1) & ""                                        '予備名称
        lblHikazeiYobiM2.Text = P_NumFormatVB(PubDec非課税他2(1) & "", "#,###")                     '予備金額
        lblHikazeiYobiNm3.Text = PubStr非課税他3名称(1) & ""                                        '予備名称
        lblHikazeiYobiM3.Text = P_NumFormatVB(PubDec非課税他3(1) & "", "#,###")                     '予備金額
        lblHikazeiYobiNm4.Text = PubStr非課税他4名称(1) & ""                                        '予備名称
        lblHikazeiYobiM4.Text = P_NumFormatVB(PubDec非課税他4(1) & "", "#,###")                     '予備金額

        ' The other-costs total is summed here from ten amounts: the two insurance amounts, JAF,
        ' the three deposited fees and the four non-taxable spares.
        lblSonotaTotal.Text = P_NumFormatVB(PubDec自賠責保険料(1) + PubDecW任意保険金合計(1) + PubDecJAF(1) + PubDec検査登録(1) + PubDec車庫証明(1) + PubDec下取車預法定費用(1) + PubDec非課税他1(1) + PubDec非課税他2(1) + PubDec非課税他3(1) + PubDec非課税他4(1) & "", "#,###")
        '消費税及び法定費用(A)金額小計
        lblShokeihiTotal.Text = P_NumFormatVB(PubDecShohiyoAllTotalKin(1) & "", "#,###")            'A
        '消費税額計
        lblShohizeiTotal.Text = P_NumFormatVB(PubDecTaxAllTotalKin(1) & "", "#,###")                'B
        '現金販売価格
        lblGenkinHanbaiKakaku.Text = P_NumFormatVB(PubDecSogokeiKin(1) + PubDecTaxAllTotalKin(1) & "", "#,###")

        If PubInt税処理(1) = 0 Then
            lblGenkinInfo.Text = "A + B + C"        '外税の時 'と表示
        Else
            lblGenkinInfo.Text = "A + B"            '内税の時 'と表示
        End If

        lblShidatoriKakaku.Text = P_NumFormatVB(PubDecW下取車査定額(1) & "", "#,###")               '下取車価格　
        lblShitadoriZansaiGaku.Text = P_NumFormatVB(PubDecW下取車残債額(1) & "", "#,###")           '下取車残債額
        lblShitadoriTotal.Text = P_NumFormatVB(PubDecW下取車価格(1) & "", "#,###")                  '下取車価格（計）　　
        lblShitadoriZei.Text = P_NumFormatVB(PubDecShitadorishaTaxKin(1) & "", "#,###")             '下取車価格　に対する消費税額　　
        lblGenkin.Text = P_NumFormatVB(PubDecW現金(1) & "", "#,###")                                '現金

        ' Flag slot 2 of ObjstrTbl equal to "1" prints the cash amount in bold Gothic. Any other
        ' value uses regular Mincho at the same 8pt.
        If ObjstrTbl(2) = "1" Then
            lblGenkin.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Bold)
        Else
            lblGenkin.Font = New System.Drawing.Font("ＭＳ 明朝", 8.0!, System.Drawing.FontStyle.Regular)
        End If

        lblMoushikomikin.Text = P_NumFormatVB(PubDecW申込金(1) & "", "#,###")                       '申込金

        lbbShitadorisha.Text = P_NumFormatVB(PubDecW下取車価格(1) & "", "#,###")                    '下取車

        lblAtamakin.Text = P_NumFormatVB(PubDecW頭金合計(1) & "", "#,###")                          '頭金合計

        lblKappuGankin.Text = P_NumFormatVB(PubDecW割賦元金(1) & "", "#,###")                       '割賦元金

        lblShiharaiGokeikin.Text = P_NumFormatVB(PubDecW支払金合計(1) & "", "#,###")                '支払金合計

        '下取車（メーカー名＋車種）
        strWork = PubStr下取車名(1)         '下取車メーカー名
        ' A blank maker name prints only the trade-in model, with no leading space.
        If Trim(strWork & Space(1)) <> "" Then
            lblShitadoriCarName.Text = strWork & Space(1) & PubStr下取車種(1) & ""              '下取車種
        Else
            lblShitadoriCarName.Text = PubStr下取車種(1) & ""
        End If
        '下取車年式
        lblShitadoriNenshiki.Text = ""
        ' This repeats the model-year logic for the trade-in car. Here the era code is passed as a
        ' trimmed string rather than through CInt.
        If IsNumeric(Trim(PubStr下取車年式(1) & Space(1))) = True Then
            If IsNumeric(Trim(PubStr下取車年式元号(1) & Space(1))) = True Then
                lblShitadoriNenshiki.Text = ComMjComboBox.P_TransComboConst_Gengo(Trim(PubStr下取車年式元号(1) & Space(1)), 2) & Space(1) & P_NumFormatVB(PubStr下取車年式(1) & "", "##")
            Else
                lblShitadoriNenshiki.Text = Trim(PubStr下取車年式元号(1) & Space(1)) & Space(1) & P_NumFormatVB(PubStr下取車年式(1) & "", "##")
            End If
        End If

        lblShitadoriTorokuNo.Text = PubStr下取車陸運局(1) & Space(1) & PubStr下取車番号1(1) & Space(1) & PubStr下取車記号(1) & Space(1) & PubStr下取車番号2(1) & ""               '下取車登録NO
        lblShitadoriKatashiki.Text = PubStr下取車型式(1) & ""           '下取車型式
        lblShitadoriShadaiNo.Text = PubStr下取車車台番号(1) & ""        '下取車車台番号

        '下取車車検満了日
        If P_IsDate(Trim(PubStr下取車車検満了日(1) & Space(1))) = True Then
            '日付が空白ではないとき
            strWork = P_DateFormat2(PubStr下取車車検満了日(1), 3)       '車検満了日
            strWork = strWork.Replace("/", vbTab)       '文字列の、/を、vbTabにreplaceし、後の処理で利用します。
            strDay = strWork.Split(vbTab)

            ' The trade-in inspection date prints in one label as year, four spaces, month, five
            ' spaces and day.
            lblShitadoriShakennbi.Text = strDay(0) & Space(4) & strDay(1) & Space(5) & strDay(2)
        Else
            lblShitadoriShakennbi.Text = ""             '空白
        End If

        lblShidadoriSoko.Text = P_NumFormatVB(PubInt下取車走行距離(1) & "", "#,###") & ""      '走行距離
        lblShitadoriJibaiMikeika.Text = P_NumFormatVB(PubDecW下取車自賠責未経過額(1) & "", "#,###") & " 円"    '自賠責
        lblShitadoriZeiMikeika.Text = P_NumFormatVB(PubDecW下取車自動車税未経過額(1) & "", "#,###") & " 円"   '自動車税
        lblReCycle.Text = P_NumFormatVB(PubDecShitadoriRecycleKin(1) & "", "#,###")

        ' A recycle fee of 0 hides all four recycle labels, and any other amount shows them. The
        ' fee text itself is set above either way.
        If PubDecShitadoriRecycleKin(1) = 0 Then    'リサイクル料金が０の時は印字しない。
            lblCautionReCycle.Visible = False
            lblCautionReCycleYen.Visible = False
            lblReCycle.Visible = False
            lblHemo.Visible = False
        Else
            lblCautionReCycle.Visible = True
            lblCautionReCycleYen.Visible = True
            lblReCycle.Visible = True
            lblHemo.Visible = True                'へも・・・
        End If

        lblShitadoriSateigaku.Text = P_NumFormatVB(PubDecW下取車価格(1) & "", "#,###") & " 円"      '下取車査定額

        '下取車査定日
        If P_IsDate(Trim(PubStr下取車査定日(1) & Space(1))) = True Then
            '査定日があるとき
            strWork = P_DateFormat2(PubStr下取車査定日(1), 3)      '下取車査定日
            strWork = strWork.Replace("/", vbTab)       '文字列の、/を、vbTabにreplaceし、後の処理で利用します。
            strDay = strWork.Split(vbTab)

            lblShitadoriSateibi.Text = strDay(0) & Space(4) & strDay(1) & Space(5) & strDay(2)      '下取車査定日
        Else
            lblShitadoriSateibi.Text = ""                                               '空白
        End If
        lblShitadoriShoyusha.Text = PubStrW下取車所有者名(1) & ""                       '下取車所有者名
        lblShiyousha.Text = PubStrW下取車使用者名(1) & ""                               '下取車使用者名

        'お支払い頭金：回数
        lblKappuTotalKaisu.Text = P_NumFormatVB(PubIntW支払回数(1) & "", "###") & ""
        'お支払い割賦：初回
        lblKappuShokai.Text = P_NumFormatVB(PubDecW第1回分割支払金(1) & "", "#,###") & " 円"
        'お支払い割賦：２回目以降
        lblKappuNikaime.Text = P_NumFormatVB(PubDecW第2回分割支払金(1) & "", "#,###") & " 円"
        'お支払い割賦：２回目 以降割賦回数
        lblKappuKaisu.Text = P_NumFormatVB(PubIntW第2回分割支払回数(1) & "", "###") & ""
        'お支払い割賦：賞与月加算割賦金額
        lblKappuBonusJi.Text = P_NumFormatVB(PubDecW賞与月加算分割支払金(1) & "", "#,###") & " 円"
        'お支払い割賦：賞与月加算割賦回数
        lblKappuKaisuB.Text = P_NumFormatVB(PubIntW賞与月加算分割支払回数(1) & "", "###") & ""

        '支払期間を開始から終了までひとまとめにする
        If P_IsDate(Trim(PubStrW支払開始日付(1) & Space(1)) & "/01") = True Then
            '日付が空白ではないとき
            strWork = P_DateFormat2(PubStrW支払開始日付(1) & "/01", 2)        '支払期間
            strWork = strWork.Replace("/", vbTab)       '文字列の、/を、vbTabにreplaceし、後の処理で利用します。
            strDay = strWork.Split(vbTab)

            strKikan = strDay(0) & Space(4) & strDay(1)
        Else
            strKikan = Space(8)
        End If

        ' The end period is added after five spaces only when it passes the date check. An invalid
        ' end adds nothing at all. A valid end that formats to blank adds eight spaces.
        If P_IsDate(Trim(PubStrW支払満了日付(1) & Space(1)) & "/01") = True Then
            '日付が空白ではないとき
            strWork = P_DateFormat2(PubStrW支払満了日付(1) & "/01", 2)        '支払期間
            If Trim(strWork) <> "" Then
                strWork = strWork.Replace("/", vbTab)       '文字列の、/を、vbTabにreplaceし、後の処理で利用します。
                strDay = strWork.Split(vbTab)

                strKikan = strKikan & Space(5) & strDay(0) & Space(4) & strDay(1)
            Else
                strKikan = strKikan & Space(8)
            End If
        End If

        lblKappuKikan.Text = strKikan & ""                                       '支払期間

        lblKappuPayDay.Text = ""
        ' Pay day 31 prints as "末". Other numeric days use pattern "##". A blank or non-numeric
        ' value leaves the label empty.
        If IsNumeric(Trim(PubStrW支払日(1) & Space(1))) = True Then  '払込日
            If PubStrW支払日(1) = 31 Then
                lblKappuPayDay.Text = "末"
            Else
                lblKappuPayDay.Text = P_NumFormatVB(PubStrW支払日(1) & "", "##")
            End If
        End If

        lblKappuBank.Text = PubStrW金融機関名(1) & PubStrW金融機関支店名(1) & ""               '支払先

        'ボーナス支払い月１と月２
        If PubIntWボーナス返済月1(1) <> 0 Then
            If PubIntボーナス返済月2(1) <> 0 Then
                '1と2両方に数字が入っていた場合
                lblKappuBonusMonth.Text = P_NumFormatVB(PubIntWボーナス返済月1(1) & "", "##") & "      " & P_NumFormatVB(PubIntボーナス返済月2(1) & "", "##") & " "
            Else
                'ボーナス１のみ数字が入っていた場合
                lblKappuBonusMonth.Text = P_NumFormatVB(PubIntWボーナス返済月1(1) & "", "##") & "      "
            End If
        Else
            If PubIntボーナス返済月2(1) <> 0 Then
                'ボーナス２のみ数字が入っていた場合
                lblKappuBonusMonth.Text = Space(5) & "  , " & P_NumFormatVB(PubIntボーナス返済月2(1) & "", "##") & " "
            Else
                lblKappuBonusMonth.Text = "   "                                         'ボーナス支払い
            End If
        End If

        lblKappuGankinR.Text = P_NumFormatVB(PubDecW割賦元金(1) & "", "#,###") & " 円"             '割賦元金

        lblKappuTesuryo.Text = P_NumFormatVB(PubDecW割賦手数料(1) & "", "#,###") & " 円"           '割賦手数料

        '任意車両
        '車両保険：免責
        lblNiniSharyoMenseki.Text = ""
        ' The excess is shown only when it is numeric and greater than 0, with "免責" and six spaces
        ' in front and "万円" after.
        If IsNumeric(Trim(PubDec任意車両免責(1) & Space(1))) = True Then
            If PubDec任意車両免責(1) > 0 Then
                lblNiniSharyoMenseki.Text = "免責" & Space(6) & P_NumFormatVB(PubDec任意車両免責(1) & "", "#,###") & "万円"
            End If
        End If

        lblNiniSharyoShurui.Text = P_NumFormatVB(PubInt任意車両種類(1) & "", "#,###") & ""

        '文字数が有った場合のみ、セットする。
        If Trim(lblNiniSharyoShurui.Text & Space(1)) <> "" Then
            lblHokenKingakuView1.Visible = True
        Else
            lblHokenKingakuView1.Visible = False
        End If

        ' A nonzero amount prints with " 円" and shows its caption. Zero blanks the amount and
        ' hides the caption. The same rule repeats for the bodily-injury, property and passenger
        ' rows.
        If PubDec任意車両保険金(1) <> 0 Then
            lblNiniSharyoMoney.Text = P_NumFormatVB(PubDec任意車両保険金(1) & "", "#,###") & " 円"          '任意車両保険金
            lblHokenryoView1.Visible = True
        Else
            lblNiniSharyoMoney.Text = ""
            lblHokenryoView1.Visible = False
        End If

        '車両保険：対人区分   '車両保険：対人担保
        If P_LenB(Trim(PubStr任意保険年齢(1) & Space(1))) > 18 Then
            lblNiniTaijinKbn.Font = New System.Drawing.Font(lblNiniTaijinKbn.Font.Name, 9.0!, System.Drawing.FontStyle.Regular)
        Else
            lblNiniTaijinKbn.Font = New System.Drawing.Font(lblNiniTaijinKbn.Font.Name, 9.0!, System.Drawing.FontStyle.Regular)
        End If

        ' The condition text is prefixed with "（限定条件等）" only when it is not blank.
        If Trim(PubStr任意保険年齢(1) & Space(1)) <> "" Then
            lblNiniTaijinKbn.Text = "（限定条件等）" & PubStr任意保険年齢(1) & ""
        Else
            lblNiniTaijinKbn.Text = ""
        End If

        ' The value "無制限" is printed right-aligned. Otherwise the numeric cover type is formatted
        ' and centred.
        If Trim(PubStr任意対人区分(1) & Space(1)) = "無制限" Then
            lblNiniTaijinShurui.Text = "無制限"
            lblNiniTaijinShurui.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Else
            lblNiniTaijinShurui.Text = P_NumFormatVB(PubInt任意対人種類(1) & "", "#,###") & ""
            lblNiniTaijinShurui.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        End If

        '文字数が有った場合のみ、セットする。
        If Trim(lblNiniTaijinShurui.Text & Space(1)) <> "" Then
            lblHokenKingakuView2.Visible = True
        Else
            lblHokenKingakuView2.Visible = False
        End If

        If PubDec任意対人保険金(1) <> 0 Then
            lblNiniTaijinMoney.Text = P_NumFormatVB(PubDec任意対人保険金(1) & "", "#,###") & " 円"        '保険金額
            lblHokenryoView2.Visible = True
        Else
            lblNiniTaijinMoney.Text = ""
            lblHokenryoView2.Visible = False
        End If

        '車両保険：対物区分   車両保険：対物担保
        lblNiniTaibutuMoney.Text = ""
        lblNiniTaibutuKbn.Text = ""
        If Trim(PubStr任意対物区分(1) & Space(1)) = "無制限" Then
            lblNiniTaibutuShurui.Text = "無制限"
            lblNiniTaibutuShurui.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Else
            lblNiniTaibutuShurui.Text = P_NumFormatVB(PubInt任意対物種類(1) & "", "#,###") & ""
            lblNiniTaibutuShurui.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        End If

        '文字数が有った場合のみ、セットする。
        If Trim(lblNiniTaibutuShurui.Text & Space(1)) <> "" Then
            lblHokenKingakuView3.Visible = True
        Else
            lblHokenKingakuView3.Visible = False
        End If

        If PubDec任意対物保険金(1) <> 0 Then
            lblNiniTaibutuMoney.Text = P_NumFormatVB(PubDec任意対物保険金(1) & "", "#,###") & " 円"        '保険金額
            lblHokenryoView3.Visible = True
        Else
            lblNiniTaibutuMoney.Text = ""
            lblHokenryoView3.Visible = False
        End If

        '車両保険：搭乗者区分
        lblNiniTojoshaKbn.Text = ""
        ' "1名／１事故" is printed only when the passenger type is numeric and nonzero.
        If IsNumeric(Trim(PubInt任意搭乗者種類(1) & Space(1))) = True Then
            If PubInt任意搭乗者種類(1) <> 0 Then
                lblNiniTojoshaKbn.Text = "1名／１事故"
            End If
        End If

        ' The passenger type is always centred, unlike the two rows above, which switch to right
        ' alignment for "無制限".
        lblNiniTojoshaShurui.Text = P_NumFormatVB(PubInt任意搭乗者種類(1) & "", "#,###") & ""
        lblNiniTojoshaShurui.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        '文字数が有った場合のみ、セットする。
        If Trim(lblNiniTojoshaShurui.Text & Space(1)) <> "" Then
            lblHokenKingakuView4.Visible = True
        Else
            lblHokenKingakuView4.Visible = False
        End If

        If PubDec任意搭乗者保険金(1) <> 0 Then
            lblNiniTojoshaMoney.Text = P_NumFormatVB(PubDec任意搭乗者保険金(1) & "", "#,###") & " 円" '任意車両保険金額
            lblHokenryoView4.Visible = True
        Else
            lblNiniTojoshaMoney.Text = ""
            lblHokenryoView4.Visible = False
        End If

        lblNiniShurui.Text = PubStr任意保険種類(1) & ""        '保険種類
        lblNiniTotalMoney.Text = P_NumFormatVB(PubDecW任意保険金合計(1) & "", "#,###") & " 円"      '任意保険金合計

        '証明・証書関連印刷書式設定　　※チェックボックス印刷
        lblDocInkanShomeisho.Text = P_NumFormatVB(PubIntW印鑑証明書(1), "#")
        lblDocJuminHyo.Text = P_NumFormatVB(PubIntW住民票(1), "#")
        lblDocShitadoriCarTax.Text = P_NumFormatVB(PubIntW下取車納税証明(1), "#")
        lblDocHoshoninInkanShomei.Text = P_NumFormatVB(PubIntW保証人印鑑証明(1), "#")
        lblDocJininshoShodakusho.Text = P_NumFormatVB(PubIntW自認書_承諾書(1), "#")
        lblDocIninjyou.Text = P_NumFormatVB(PubIntW委任状(1), "#")
        lblDocJoutoShomei.Text = P_NumFormatVB(PubIntW譲渡証明(1), "#")

        '受領金の過不足を調べてから、Bottom_Biko1に表示
        '差額（過不足）決定し、印字（V8.0.0 A　支払金額）

        '差額部分
        strWork = ""
        ' Flag slot 3 of ObjstrTbl equal to "1" enables the balance message. The difference is
        ' total payments minus (all tax + grand total). A positive difference uses the prefix text
        ' in slot 5, a negative one uses slot 4 with the sign flipped, and zero gives no message.
        ' For example, 1,060,000 − (60,000 + 1,000,000) = 0 prints nothing, while 1,070,000 gives
        ' 10,000 with the slot-5 prefix.
        If ObjstrTbl(3) = "1" Then
            If (PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1))) <> 0 Then
                If PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1)) > 0 Then
                    strWork = ObjstrTbl(5) & Space(1) & P_NumFormatVB(PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1)), "#,###,##0") & " 円です。"
                Else
                    strWork = ObjstrTbl(4) & Space(1) & P_NumFormatVB(-1 * (PubDecW支払金合計(1) - (PubDecTaxAllTotalKin(1) + PubDecSogokeiKin(1))), "#,###,##0") & " 円です。"
                End If
            End If
        End If
        '差額部分印字
        lblBottomBiko1.Text = ""
        ' A non-empty message ends with CRLF, so the equipment and bank text that follow start on
        ' new lines.
        If strWork = "" Then
        Else
            lblBottomBiko1.Text = strWork & vbCrLf
        End If

        '備考１
        '主要装備
        If Trim(PubStr装備品(1) & Space(1)) = "" Then
            '空白だったら何もしない
        Else
            lblBottomBiko1.Text = lblBottomBiko1.Text & "主要装備：" & PubStr装備品(1) & vbCrLf
        End If

        ' Field 15 equal to "1" appends a transfer line made from fields 9, 10, 14, 11, 12 and 13,
        ' in that order, separated by spaces.
        If strWork2(15) = "1" Then
            '銀行情報があったら
            lblBottomBiko1.Text = lblBottomBiko1.Text & "お振込先：" & strWork2(9) & Space(1) & _
                strWork2(10) & Space(1) & strWork2(14) & Space(1) & strWork2(11) & Space(1) & _
                strWork2(12) & Space(1) & strWork2(13)
        End If
        '付属品出力部分
        'ラベルコントロール>>配列に一括追加
        Dim objctl() As DataDynamics.ActiveReports.Label
        Dim objctlamount() As DataDynamics.ActiveReports.Label  '数量
        Dim objctlMeisaiKin() As DataDynamics.ActiveReports.Label

        ' ReDim(17) creates 18 slots: 0–8 are accessory rows and 9–17 special-spec rows. The three
        ' label arrays must stay index-aligned row by row.
        ReDim objctl(17)
        objctl(0) = lblFuzokuNm1
        objctl(1) = lblFuzokuNm2
        objctl(2) = lblFuzokuNm3
        objctl(3) = lblFuzokuNm4
        objctl(4) = lblFuzokuNm5
        objctl(5) = lblFuzokuNm6
        objctl(6) = lblFuzokuNm7
        objctl(7) = lblFuzokuNm8
        objctl(8) = lblFuzokuNm9
        objctl(9) = lblTokubetsuNm1
        objctl(10) = lblTokubetsuNm2
        objctl(11) = lblTokubetsuNm3
        objctl(12) = lblTokubetsuNm4
        objctl(13) = lblTokubetsuNm5
        objctl(14) = lblTokubetsuNm6
        objctl(15) = lblTokubetsuNm7
        objctl(16) = lblTokubetsuNm8
        objctl(17) = lblTokubetsuNm9

        ReDim objctlamount(17)
        objctlamount(0) = lblFuzokuSu1
        objctlamount(1) = lblFuzokuSu2
        objctlamount(2) = lblFuzokuSu3
        objctlamount(3) = lblFuzokuSu4
        objctlamount(4) = lblFuzokuSu5
        objctlamount(5) = lblFuzokuSu6
        objctlamount(6) = lblFuzokuSu7
        objctlamount(7) = lblFuzokuSu8
        objctlamount(8) = lblFuzokuSu9
        objctlamount(9) = lblTokubetsuSu1
        objctlamount(10) = lblTokubetsuSu2
        objctlamount(11) = lblTokubetsuSu3
        objctlamount(12) = lblTokubetsuSu4
        objctlamount(13) = lblTokubetsuSu5
        objctlamount(14) = lblTokubetsuSu6
        objctlamount(15) = lblTokubetsuSu7
        objctlamount(16) = lblTokubetsuSu8
        objctlamount(17) = lblTokubetsuSu9

        ReDim objctlMeisaiKin(17)
        objctlMeisaiKin(0) = lblFuzokuKin1
        objctlMeisaiKin(1) = lblFuzokuKin2
        objctlMeisaiKin(2) = lblFuzokuKin3
        objctlMeisaiKin(3) = lblFuzokuKin4
        objctlMeisaiKin(4) = lblFuzokuKin5
        objctlMeisaiKin(5) = lblFuzokuKin6
        objctlMeisaiKin(6) = lblFuzokuKin7
        objctlMeisaiKin(7) = lblFuzokuKin8
        objctlMeisaiKin(8) = lblFuzokuKin9
        objctlMeisaiKin(9) = lblTokubetsuKin1
        objctlMeisaiKin(10) = lblTokubetsuKin2
        objctlMeisaiKin(11) = lblTokubetsuKin3
        objctlMeisaiKin(12) = lblTokubetsuKin4
        objctlMeisaiKin(13) = lblTokubetsuKin5
        objctlMeisaiKin(14) = lblTokubetsuKin6
        objctlMeisaiKin(15) = lblTokubetsuKin7
        objctlMeisaiKin(16) = lblTokubetsuKin8
        objctlMeisaiKin(17) = lblTokubetsuKin9

        ' The loop bound comes from objctl only, so the other two arrays must be at least as long.
        ' The PubStrFusokuhin* arrays are read at row 1, columns 0–17.
        For i = 0 To UBound(objctl)
            objctl(i).Text = PubStrFusokuhinNm(1, i) & ""       '備品名（２０文字以内）
            objctlamount(i).Text = P_NumFormatVB(PubStrFusokuhinSU(1, i) & "", "#")          '数量
            objctlMeisaiKin(i).Text = P_NumFormatVB(PubStrFusokuhinMeisaiKin(1, i) & "", "#,###")  '明細金額
        Next

        'タイトルの金額部分
        lblFuzokuKinTotal.Text = P_NumFormatVB(PubDecFuzokuhinKin(1) & "", "#,###")                '付属品（ラインの上）
        lblTokubetsuKinTotal.Text = P_NumFormatVB(PubDecTokubetsuKin(1) & "", "#,###")             '特別仕様（ラインの上）

    End Sub

End Class
