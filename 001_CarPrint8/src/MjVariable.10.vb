' Loads one field of a saved CarPrint8 data file into the shared module variables. The caller
' passes a table slot, a field position and the raw text, and a Select Case on the position picks
' the target array element at that slot. Position 0 checks the file signature and returns False
' when the header matches neither accepted text; every other position returns True, including
' positions that have no Case. Text fields are trimmed, date fields go through P_DateFormat2, and
' numeric fields fall back to "0" when blank or non-numeric. Positions 199 to 288 fill an
' eighteen-row accessory grid five fields at a time, and Option Compare Text makes every = and <>
' string test here ignore letter case.
Option Compare Text

Partial Module MjVariable

    ''==================================================================
    ''   機能：初期化ファイルの   One Record 読込み処理
    ''==================================================================
    Private Function P_OpenFileSetVariableFrmReadFile(ByVal InIntTbl As Integer, _
                                 ByVal InIntIndex As Integer, _
                                 ByVal InString As String) _
                                     As Boolean
        'ファイルデータ小分け変数を設定
        '   引数：  InIntTbl        =テーブル№(0〜)
        '           InIntIndex      =各項目インデックス (0〜)
        '           InString        =設定値
        '   返値：  True            ='   False
        '
        Dim IntTbl As Integer
        ' Row number inside the accessory detail grid. Only positions 199 to 288 set it, each to a
        ' fixed value from 0 to 17, and it is then used as the second index of the five
        ' PubStrFusokuhin arrays.
        Dim IntwmeisaiGyo As Integer
        ' Holds the result handed back at the end. It becomes True only once the Select Case has
        ' finished without an early exit.
        Dim FlgReturn As Boolean

        ' The early exit in position 0 never reaches the final copy of this flag. The False the
        ' caller sees in that case comes from the function result's own default value, not from
        ' this assignment.
        FlgReturn = False

        'テーブル№設定
        IntTbl = InIntTbl

        ' Each call loads exactly one field. There is no Case Else, so a position outside 0 to 305
        ' stores nothing and the call still returns True. InString is passed ByVal, so the cases
        ' can overwrite it while cleaning it (trimming, defaulting to "0", reformatting dates)
        ' without changing the caller's string.
        Select Case InIntIndex
            ' Checks the file header against the signature texts. Because of Option Compare Text
            ' the comparison ignores letter case. Trimming after appending a space removes padding
            ' and turns Nothing into an empty string, which matches neither accepted signature. A
            ' match stores nothing and lets the call reach the True result.
            Case 0 'ファイルチェック
                '2007.04.16 Plusした 1 は半角スペース
                If (Trim(InString & Space(1)) <> "CarPrint SyriVanLimitedCompany2000/07/20") _
                And (Trim(InString & Space(1)) <> "CarPrint SyriVanLimitedCompany2010/07/01") Then
                    '異なっていた場合の処理
                    Call S_MsgBox("選択したファイルはCarPrint8のファイルではありません。" & vbCrLf & "処理を中止します。", "S", 1)
                    ' Leaving here skips the rest of the Select Case and the final assignment. The
                    ' call returns False after the message box is shown, and this call writes no
                    ' Pub variable.
                    Exit Function
                End If
            Case 1   '注文番号  char(12)
                ' Stored exactly as read, with no trimming, unlike almost every other text field.
                ' Position 198 writes to this same element with a numeric-only rule, so whichever
                ' of the two positions is loaded later decides the order number that remains.
                PubStr注文番号(IntTbl) = InString
            Case 2	'見積日付	char(10)
                ' Date pattern shared by positions 2, 3, 23, 26, 92, 132, 133, 162 to 165, 178,
                ' 180 and 186. Blank, whitespace-only or Nothing input is stored as an empty
                ' string; anything else is passed to P_DateFormat2 with mode 0, and its result is
                ' what gets stored.
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    ' The non-blank text is handed to P_DateFormat2 untrimmed, so whatever that
                    ' helper does with surrounding blanks decides the stored date.
                    InString = P_DateFormat2(InString, 0)
                End If
                ' The stored value is whatever the date branch produced, so an empty estimate date
                ' stays empty rather than being set to a default date.
                PubStr見積日付(IntTbl) = InString
            Case 3	'注文日付	char(10)
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStr注文日付(IntTbl) = InString
            Case 4	'新中区分	char(1)
                ' Trimming first lets " 1 " count as "1". Blank input and every value other than
                ' "1" or "2" are replaced by 2, so this case only ever writes 1 or 2: "3" or "x"
                ' both load as 2, while "1" loads as 1.
                InString = Trim(InString & Space(1))
                If Trim(InString & Space(1)) = "" Then
                    PubStr新中区分(IntTbl) = 2
                ElseIf InString <> "1" And InString <> "2" Then
                    PubStr新中区分(IntTbl) = 2
                Else
                    PubStr新中区分(IntTbl) = InString
                End If
            Case 5	'参照車両KEY	int
                ' Numeric pattern used by most int, money and real positions. Blank input becomes
                ' "0", then any text that IsNumeric rejects also becomes "0", and the resulting
                ' string is converted to the target array's element type on assignment. Traces: ""
                ' gives 0, "abc" gives 0 and "15" gives 15. IsNumeric also rejects blank text, so
                ' both steps lead to the same zero.
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                ' The assignment relies on implicit conversion to the array's element type.
                ' Because the IsNumeric step ran first, the text reaching this line is either
                ' numeric or "0".
                PubInt参照車両KEY(IntTbl) = InString
            Case 6	'車名	char(15)
                ' Text pattern used for the char columns. A space is appended before Trim so that
                ' Nothing also becomes a string, and leading and trailing blanks are then removed.
                ' The width in each case comment is not enforced here, so a longer value from the
                ' file is stored in full.
                InString = Trim(InString & Space(1))
                PubStr車名(IntTbl) = InString
            Case 7	'車種	char(20)
                InString = Trim(InString & Space(1))
                PubStr車種(IntTbl) = InString
            Case 8	'グレード	char(10)
                InString = Trim(InString & Space(1))
                PubStrグレード(IntTbl) = InString
            Case 9	'型式	char(10)
                InString = Trim(InString & Space(1))
                PubStr型式(IntTbl) = InString
            Case 10	'装備品	char(50)
                InString = Trim(InString & Space(1))
                PubStr装備品(IntTbl) = InString
            Case 11	'ドア	int
                ' Door count. Because of the numeric pattern, a blank or unreadable entry loads as
                ' zero doors instead of stopping the load.
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntドア(IntTbl) = InString
            Case 12	'排気量	char(6)
                InString = Trim(InString & Space(1))
                PubStr排気量(IntTbl) = InString
            Case 13	'変速器	char(5)
                InString = Trim(InString & Space(1))
                PubStr変速器(IntTbl) = InString
            Case 14	'陸運局	char(12)
                InString = Trim(InString & Space(1))
                PubStr陸運局(IntTbl) = InString
            Case 15	'番号1	char(6)
                InString = Trim(InString & Space(1))
                PubStr番号1(IntTbl) = InString
            Case 16	'記号	char(6)
                InString = Trim(InString & Space(1))
                PubStr記号(IntTbl) = InString
            Case 17 '番号2	char(6)
                InString = Trim(InString & Space(1))
                PubStr番号2(IntTbl) = InString
            Case 18	'仕様区分	char(1)
                ' This one-character code is only trimmed. Unlike position 4 it is not checked
                ' against any list of allowed values, so whatever the file holds is kept.
                InString = Trim(InString & Space(1))
                PubStr仕様区分(IntTbl) = InString
            Case 19	'点検記録簿有無	char(1)
                InString = Trim(InString & Space(1))
                PubStr点検記録簿有無(IntTbl) = InString
            ' Era code for the year at position 21. It is trimmed text only, and nothing checks
            ' that it pairs with a valid year.
            Case 20	'元号	char(1)
                InString = Trim(InString & Space(1))
                PubStr元号(IntTbl) = InString
            Case 21	'年式/形式(年)	int
                ' Model year. It follows the numeric pattern even though the target array's name
                ' begins with PubStr, so a blank year loads as zero rather than as an empty value.
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubStrNenshiki_Keishiki(IntTbl) = InString
            Case 22	'車台番号	char(10)
                InString = Trim(InString & Space(1))
                PubStr車台番号(IntTbl) = InString
            Case 23	'希望納期	char(10)
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStr希望納期(IntTbl) = InString
            Case 24 '搬入距離	int
                ' Distance follows the numeric pattern and goes into PubStrSokoKyori. An entry
                ' with text attached, such as "12km", fails IsNumeric and loads as zero.
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubStrSokoKyori(IntTbl) = InString
            Case 25	'塗色	char(10)
                InString = Trim(InString & Space(1))
                PubStr塗色(IntTbl) = InString
            ' Inspection expiry date, handled by the shared date pattern. An empty value stays
            ' empty rather than becoming a default date.
            Case 26	'車検有効期限	char(10)
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStr車検有効期限(IntTbl) = InString
            Case 27	'車両本体金額	money
                ' First of the money positions. A value such as "1500000" passes IsNumeric and is
                ' converted into the Dec-prefixed array as it stands. A malformed one becomes
                ' zero, so a damaged amount loads as 0 instead of raising an error.
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecSharyoHontaiKin(IntTbl) = InString
            Case 28	'予備1	char(20)
                InString = Trim(InString & Space(1))
                PubStr予備1(IntTbl) = InString
            Case 29	'予備1金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecYobi1Kin(IntTbl) = InString
            Case 30	'車両本体課税率	real	2007.04.13 intから変更
                ' First of the four rate positions (30, 33, 36 and 53). They use the same numeric
                ' pattern as the amounts and write into Dbl-prefixed arrays.
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDblSharyoHontaiTaxRitsu(IntTbl) = InString
            Case 31	'車両本体課税対象金額	money
                ' Nothing in this function checks a rate, its taxable amount and its tax amount
                ' against each other. Each of these positions is loaded exactly as the file
                ' recorded it, and a blank one becomes zero on its own.
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecSahryoHontaiKazeiTaishoKin(IntTbl) = InString
            Case 32	'車両本体税額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecSharyoHontaiTaxKin(IntTbl) = InString
            Case 33	'付属品課税率	real	2007.04.13 intから変更
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDblFuzokuhinTaxRitsu(IntTbl) = InString
            ' The single accessory total loaded here is separate from the per-row accessory
            ' amounts at positions 203, 208 and onward. This function neither adds the rows up nor
            ' compares them with this total.
            Case 34	'付属品金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecFuzokuhinKin(IntTbl) = InString
            Case 35	'付属品税額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecFuzokuhinTaxKin(IntTbl) = InString
            Case 36	'特別課税率	real	2007.04.13 intから変更
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDblTokubetsuTaxRitsu(IntTbl) = InString
            Case 37	'特別課税金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecTokubetsuKin(IntTbl) = InString
            Case 38	'特別課税税額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecTokubetsuTaxKin(IntTbl) = InString
            ' Text label for the second spare item. It sits beside the amounts at positions 40 and
            ' 41 and the rate loaded at position 289.
            Case 39	'予備2	char(30)
                InString = Trim(InString & Space(1))
                PubStr予備2(IntTbl) = InString
            Case 40	'予備2金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecYobi2Money(IntTbl) = InString
            Case 41	'予備2税額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecYobi2TaxKin(IntTbl) = InString
            ' Totals such as this cash sale price are taken from the file as stored. None of them
            ' is recomputed from the component amounts during loading.
            Case 42	'現金販売価格金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecGenkinHanbaiKakakuKin(IntTbl) = InString
            Case 43	'検査登録代行費用	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecKensaTorokuDaikoHiyo(IntTbl) = InString
            Case 44	'車庫証明代行費用	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShakoShomeiDaikoHiyo(IntTbl) = InString
            Case 45	'納車費用	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecNoshaHiyo(IntTbl) = InString
            Case 46	'下取車代行費用	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShitadorishaDaikoHiyo(IntTbl) = InString
            Case 47	'下取車査定料	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShitadoriSateiryo(IntTbl) = InString
            ' The spare taxable items do not share suffixes across positions. The amount here
            ' fills Kin1 while the name at 49 fills Nm2, and the amount at 50 fills Kin2 with its
            ' name at 51 in Nm3. The amount at 52 fills Kin3, and Nm1, Nm4 and Kin4 are filled
            ' only by positions 300, 298 and 299.
            Case 48	'消費税課対予備1金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShokeihiKazeiYobiKin1(IntTbl) = InString
            Case 49	'消費税課対予備1名称	char(14)
                InString = Trim(InString & Space(1))
                PubStrShokeihiKazeiYobiNm2(IntTbl) = InString
            Case 50	'消費税課対予備2金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShokeihiKazeiYobiKin2(IntTbl) = InString
            Case 51	'消費税課対予備2名称	char(14)
                InString = Trim(InString & Space(1))
                PubStrShokeihiKazeiYobiNm3(IntTbl) = InString
            Case 52	'消費税課対予備3金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShokeihiKazeiYobiKin3(IntTbl) = InString
            Case 53	'消費税課対消費税率	real	2007.04.13 intから変更
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDblShohiyouKazeiTaxRitsu(IntTbl) = InString
            Case 54	'消費税課対消費税金額	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShohiyoKazeiTaxKin(IntTbl) = InString
            Case 55	'消費税課対計	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShohiyoKazeiTotalKin(IntTbl) = InString
            ' The fee amounts starting here use the numeric pattern like the other money
            ' positions, so a blank fee loads as zero.
            Case 56	'検査登録	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec検査登録(IntTbl) = InString
            Case 57	'車庫証明	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec車庫証明(IntTbl) = InString
            Case 58	'下取車・予備書込法定費用	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec下取車預法定費用(IntTbl) = InString
            ' Each non-taxable extra keeps its name and amount at neighbouring positions: 59 and
            ' 60, 61 and 62, and later 294 and 295, 296 and 297. The names are trimmed text and
            ' the amounts are numeric.
            Case 59	'非課税他1名称	char(14)
                InString = Trim(InString & Space(1))
                PubStr非課税他1名称(IntTbl) = InString
            Case 60	'非課税他1	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec非課税他1(IntTbl) = InString
            Case 61	'非課税他2名称	char(14)
                InString = Trim(InString & Space(1))
                PubStr非課税他2名称(IntTbl) = InString
            Case 62	'非課税他2	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec非課税他2(IntTbl) = InString
            Case 63	'消費税非課税計	money
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShohiyoHikazeiTotalKin(IntTbl) = InString
            ' Start month for the vehicle tax. Any numeric value is kept, so a month outside 1 to
            ' 12 is not rejected here.
            Case 64	'	int 自動車税開始月
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt自動車税開始月(IntTbl) = InString
            Case 65	'	money 自動車税額
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec自動車税額(IntTbl) = InString
            Case 66	'	money 自動車取得税
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec自動車取得税(IntTbl) = InString
            Case 67	'	money 自動車重量税
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec自動車重量税(IntTbl) = InString
            Case 68	'	money 下取車未納自動車税
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec下取車未納自動車税(IntTbl) = InString
            Case 69	'	money 自賠責保険料
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec自賠責保険料(IntTbl) = InString
            ' Insurance month count, loaded with the numeric pattern into a Dec-prefixed array
            ' although the column comment gives it as int.
            Case 70	'	int 自賠責保険月数
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec自賠責保険月数(IntTbl) = InString
            Case 71	'	money ＪＡＦ
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecJAF(IntTbl) = InString
            ' The insurance fields alternate between trimmed text codes and numeric values, each
            ' following the rule for its column type. A blank text code stays empty, while a blank
            ' numeric entry becomes zero.
            Case 72	'	char(20) 任意保険種類
                InString = Trim(InString & Space(1))
                PubStr任意保険種類(IntTbl) = InString
            Case 73	'	money 任意車両免責
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec任意車両免責(IntTbl) = InString
            Case 74	'	int 任意車両種類
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt任意車両種類(IntTbl) = InString
            Case 75	'	money 任意車両保険金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec任意車両保険金(IntTbl) = InString
            Case 76	'	char(10) 任意保険年齢
                InString = Trim(InString & Space(1))
                PubStr任意保険年齢(IntTbl) = InString
            Case 77	'	char(10) 任意対人区分
                InString = Trim(InString & Space(1))
                PubStr任意対人区分(IntTbl) = InString
            Case 78	'	int 任意対人種類
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt任意対人種類(IntTbl) = InString
            Case 79	'	money 任意対人保険金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec任意対人保険金(IntTbl) = InString
            Case 80	'	char(10) 任意対物区分
                InString = Trim(InString & Space(1))
                PubStr任意対物区分(IntTbl) = InString
            Case 81	'	money 任意対物免責
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec任意対物免責(IntTbl) = InString
            Case 82	'	int 任意対物種類
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt任意対物種類(IntTbl) = InString
            Case 83	'	money 任意対物保険金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec任意対物保険金(IntTbl) = InString
            Case 84	'	int 任意搭乗者種類
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt任意搭乗者種類(IntTbl) = InString
            Case 85	'	money 任意搭乗者保険金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec任意搭乗者保険金(IntTbl) = InString
            Case 86	'	money 任意保険料合計
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW任意保険金合計(IntTbl) = InString
            Case 87	'	money 消費税全対象計
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShohiyoAllTotalKin(IntTbl) = InString
            Case 88	'	money 非課税全対象計
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecTaxAllTotalKin(IntTbl) = InString
            ' Grand total, again loaded as stored rather than recomputed from the subtotals at
            ' positions 87 and 88.
            Case 89	'	money 総合計金額
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecSogokeiKin(IntTbl) = InString
            Case 90	'	money 現金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW現金(IntTbl) = InString
            Case 91	'	money 申込金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW申込金(IntTbl) = InString
            ' Application-fee date. A blank value stays empty, and anything else goes through
            ' P_DateFormat2 like the other date positions.
            Case 92	'	char(10) 申込金日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStr申込金日付(IntTbl) = InString
            Case 93	'	money 下取車査定額
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW下取車査定額(IntTbl) = InString
            Case 94	'	money 下取車価格
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW下取車価格(IntTbl) = InString
            ' Taxable-business code, stored as trimmed text without validation.
            Case 95	'	char(10) 課税事業者区分
                InString = Trim(InString & Space(1))
                PubStr課税事業者区分(IntTbl) = InString
            Case 96	'	money 下取車税金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShitadorishaTaxKin(IntTbl) = InString
            Case 97	'	money 下取車残債額
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW下取車残債額(IntTbl) = InString
            Case 98	'	money 頭金合計
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW頭金合計(IntTbl) = InString
            ' Instalment principal. Like the fee at position 100 and the payment totals that
            ' follow, it is loaded as stored and not derived from the price and the down payment.
            Case 99	'	money 割賦元金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW割賦元金(IntTbl) = InString
            Case 100	'	money 割賦手数料
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW割賦手数料(IntTbl) = InString
            Case 101	'	char(20) 支払条件予備
                InString = Trim(InString & Space(1))
                PubStrW支払条件予備(IntTbl) = InString
            Case 102	'	money ご予算
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecWご予算(IntTbl) = InString
            Case 103	'	money 支払金合計
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW支払金合計(IntTbl) = InString
            ' Payment count, stored with the numeric pattern. No minimum is enforced, so a zero or
            ' negative count from the file stays as it is.
            Case 104	'	int 支払回数
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW支払回数(IntTbl) = InString
            Case 105	'	money 第1回分割支払金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW第1回分割支払金(IntTbl) = InString
            Case 106	'	int 第1回分割支払回数
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW第1回分割支払回数(IntTbl) = InString
            Case 107	'	money 第2回分割支払金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW第2回分割支払金(IntTbl) = InString
            Case 108	'	int 第2回分割支払回数
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW第2回分割支払回数(IntTbl) = InString
            Case 109	'	money 賞与月加算分割支払金
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW賞与月加算分割支払金(IntTbl) = InString
            Case 110	'	int 賞与月加算分割支払回数
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW賞与月加算分割支払回数(IntTbl) = InString
            Case 111	'	char(10) 支払方法区分
                InString = Trim(InString & Space(1))
                PubStrW支払方法区分(IntTbl) = InString
            ' Instalment type defaults to "1" rather than 0. Blank input is replaced first, then a
            ' value equal to 0 is also replaced, so "" and "0" both load as 1 while "2" loads as
            ' 2. This case has no IsNumeric step, so the comparison with 0 converts the text
            ' itself to a number.
            Case 112	'	int 分割払種類
                If Trim(InString & Space(1)) = "" Then
                    InString = "1"
                End If
                If InString = 0 Then
                    InString = "1"
                End If
                PubIntW分割払種類(IntTbl) = InString
            Case 113	'	int 支払回数(2)
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW支払回数2(IntTbl) = InString
            ' The payment start and end dates are taken exactly as read. Appending "" only turns
            ' Nothing into an empty string, so neither trimming nor P_DateFormat2 is applied,
            ' unlike the other date positions.
            Case 114	'	char(10) 支払開始日付
                PubStrW支払開始日付(IntTbl) = InString & ""
            Case 115	'	char(10) 支払満了日付
                PubStrW支払満了日付(IntTbl) = InString & ""
            ' Payment day, loaded with the numeric pattern into PubStrW支払日. No 1 to 31 range check
            ' is made.
            Case 116	'	int 支払日
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubStrW支払日(IntTbl) = InString
            Case 117	'	char(30) 金融機関名
                InString = Trim(InString & Space(1))
                PubStrW金融機関名(IntTbl) = InString
            Case 118	'	char(30) 金融機関支店名
                InString = Trim(InString & Space(1))
                PubStrW金融機関支店名(IntTbl) = InString
            ' Each of the two bonus repayment months follows the numeric pattern on its own, so a
            ' missing month loads as zero. The second one writes PubIntボーナス返済月2, which has no W in
            ' its name, unlike the first.
            Case 119	'	int ボーナス返済月1
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntWボーナス返済月1(IntTbl) = InString
            Case 120	'	int ボーナス返済月2
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntボーナス返済月2(IntTbl) = InString
            Case 121	'	char(30) 下取車・名称
                InString = Trim(InString & Space(1))
                PubStr下取車名(IntTbl) = InString
            Case 122	'	char(20) 下取車・車種
                InString = Trim(InString & Space(1))
                PubStr下取車種(IntTbl) = InString
            ' Trade-in era code is trimmed text, like the main vehicle's at position 20.
            Case 123	'	char(1) 下取車・年式元号
                InString = Trim(InString & Space(1))
                PubStr下取車年式元号(IntTbl) = InString
            ' The trade-in year is stored with no trimming, formatting or numeric check, so
            ' padding in the file stays in the value.
            Case 124	'	char(10) 下取車・年式
                PubStr下取車年式(IntTbl) = InString
            Case 125	'	char(10) 下取車・型式
                InString = Trim(InString & Space(1))
                PubStr下取車型式(IntTbl) = InString
            Case 126	'	char(10) 下取車・車台番号
                InString = Trim(InString & Space(1))
                PubStr下取車車台番号(IntTbl) = InString
            Case 127	'	char(12) 下取車・陸運局
                InString = Trim(InString & Space(1))
                PubStr下取車陸運局(IntTbl) = InString
            Case 128	'	char(6) 下取車・番号１
                InString = Trim(InString & Space(1))
                PubStr下取車番号1(IntTbl) = InString
            Case 129	'	char(6) 下取車・記号
                InString = Trim(InString & Space(1))
                PubStr下取車記号(IntTbl) = InString
            Case 130	'	char(6) 下取車・番号２
                InString = Trim(InString & Space(1))
                PubStr下取車番号2(IntTbl) = InString
            ' Trade-in mileage. A blank or non-numeric entry loads as zero.
            Case 131	'	int 下取車・走行距離
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt下取車走行距離(IntTbl) = InString
            ' The trade-in appraisal date and inspection expiry date both use the shared date
            ' pattern.
            Case 132	'	char(10) 下取車・査定日
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStr下取車査定日(IntTbl) = InString
            Case 133	'	char(10) 下取車・車検満了日
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStr下取車車検満了日(IntTbl) = InString
            Case 134	'	char(30) 下取車・所有者名
                InString = Trim(InString & Space(1))
                PubStrW下取車所有者名(IntTbl) = InString
            Case 135	'	char(30) 下取車・使用者名
                InString = Trim(InString & Space(1))
                PubStrW下取車使用者名(IntTbl) = InString
            Case 136	'	char(10) 下取車・残債支払方法
                InString = Trim(InString & Space(1))
                PubStrW下取車残債支払方法(IntTbl) = InString
            Case 137	'	money 下取車・自賠責未経過額
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW下取車自賠責未経過額(IntTbl) = InString
            Case 138	'	money 下取車・自動車税未経過額
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecW下取車自動車税未経過額(IntTbl) = InString
            Case 139	'	char(30) 登録名義人
                InString = Trim(InString & Space(1))
                PubStrW登録名義人(IntTbl) = InString
            ' Postal codes are stored as trimmed text, with no digit or length check.
            Case 140	'	char(10) 登録名義人・郵便番号
                InString = Trim(InString & Space(1))
                PubStrW登録名義人_POST_NO(IntTbl) = InString
            Case 141	'	char(40) 登録名義人・住所
                InString = Trim(InString & Space(1))
                PubStrW登録名義人住所(IntTbl) = InString
            Case 142	'	char(30) 紹介者名
                InString = Trim(InString & Space(1))
                PubStrW紹介者名(IntTbl) = InString
            Case 143	'	char(10) 紹介者・郵便番号
                InString = Trim(InString & Space(1))
                PubStrW紹介者_POST_NO(IntTbl) = InString
            Case 144	'	char(40) 紹介者・住所
                InString = Trim(InString & Space(1))
                PubStrW紹介者住所(IntTbl) = InString
            Case 145	'	char(30) 備考
                InString = Trim(InString & Space(1))
                PubStrW備考(IntTbl) = InString
            ' Positions 146 to 152 hold the required-document entries as integers. Each uses the
            ' numeric pattern, so a blank entry loads as 0.
            Case 146	'	int 印鑑証明書
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW印鑑証明書(IntTbl) = InString
            Case 147	'	int 住民票
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW住民票(IntTbl) = InString
            Case 148	'	int 下取車納税証明
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW下取車納税証明(IntTbl) = InString
            Case 149	'	int 保証人印鑑証明
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW保証人印鑑証明(IntTbl) = InString
            Case 150	'	int 自認書・承諾書
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW自認書_承諾書(IntTbl) = InString
            Case 151	'	int 委任状
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW委任状(IntTbl) = InString
            Case 152	'	int 譲渡証明
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW譲渡証明(IntTbl) = InString
            Case 153	'	char(30) 担当者
                InString = Trim(InString & Space(1))
                PubStrW担当者(IntTbl) = InString
            ' Customer number. Non-numeric text loads as zero, so after loading a malformed entry
            ' looks the same as a missing one.
            Case 154	'	int 顧客番号
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW顧客番号(IntTbl) = InString
            Case 155	'	char(40) 顧客・氏名
                InString = Trim(InString & Space(1))
                PubStrW氏名(IntTbl) = InString
            Case 156	'	char(40) 顧客・氏名フリガナ
                InString = Trim(InString & Space(1))
                PubStrW氏名カナ(IntTbl) = InString
            Case 157	'	char(6) 顧客・郵便番号
                InString = Trim(InString & Space(1))
                PubStrW郵便番号(IntTbl) = InString
            Case 158	'	char(40) 顧客・住所１
                InString = Trim(InString & Space(1))
                PubStrW住所1(IntTbl) = InString
            Case 159	'	char(40) 顧客・住所２
                InString = Trim(InString & Space(1))
                PubStrW住所2(IntTbl) = InString
            Case 160	'	char(20) 顧客・電話番号
                InString = Trim(InString & Space(1))
                PubStrW電話番号(IntTbl) = InString
            Case 161	'	char(20) 顧客・FAX番号
                InString = Trim(InString & Space(1))
                PubStrWFAX番号(IntTbl) = InString
            ' The sales and payment dates at positions 162 to 165 all use the shared date pattern.
            Case 162	'	char(10) 売上日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStrW売上日付(IntTbl) = InString
            Case 163	'	char(10) 割賦元金入金日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStrW割賦元金入金日付(IntTbl) = InString
            Case 164	'	char(10) 現金入金日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStr現金入金日付(IntTbl) = InString
            Case 165	'	char(10) 入金完了日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStrW入金完了日付(IntTbl) = InString
            ' Positions 166 to 177 are short equipment and spare codes. Each is trimmed text, and
            ' no value is checked.
            Case 166	'	char(1) 予備A/C
                InString = Trim(InString & Space(1))
                PubStrWE_AC(IntTbl) = InString
            Case 167	'	char(1) 予備ABS
                InString = Trim(InString & Space(1))
                PubStrWE_ABS(IntTbl) = InString
            Case 168	'	char(1) 予備PS
                InString = Trim(InString & Space(1))
                PubStrWE_PS(IntTbl) = InString
            Case 169	'	char(1) 予備PW
                InString = Trim(InString & Space(1))
                PubStrWE_PW(IntTbl) = InString
            Case 170	'	char(1) 予備AW
                InString = Trim(InString & Space(1))
                PubStrWE_AW(IntTbl) = InString
            Case 171	'	char(1) 予備ST
                InString = Trim(InString & Space(1))
                PubStrWE_ST(IntTbl) = InString
            Case 172	'	char(1) 予備TV
                InString = Trim(InString & Space(1))
                PubStrWE_TV(IntTbl) = InString
            Case 173	'	char(1) 予備AB
                InString = Trim(InString & Space(1))
                PubStrWE_AB(IntTbl) = InString
            Case 174	'	char(1) 予備FOG
                InString = Trim(InString & Space(1))
                PubStrWE_FOG(IntTbl) = InString
            Case 175	'	char(5) 予備1
                InString = Trim(InString & Space(1))
                PubStrWE_1(IntTbl) = InString
            Case 176	'	char(5) 予備2
                InString = Trim(InString & Space(1))
                PubStrWE_2(IntTbl) = InString
            Case 177	'	char(5) 予備3
                InString = Trim(InString & Space(1))
                PubStrWE_3(IntTbl) = InString
            ' Positions 178 to 181 write single variables with no table index. They are shared by
            ' every table slot, and the last record loaded overwrites any earlier value.
            Case 178	'	char(10) 作成日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStrW作成日付 = InString
            Case 179	'	char(4) 作成者
                InString = Trim(InString & Space(1))
                PubStrW作成者 = InString
            Case 180	'	char(10) 更新日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStrW更新日付 = InString
            Case 181	'	char(4) 更新者
                InString = Trim(InString & Space(1))
                PubStrW更新者 = InString
            Case 182	'	char(30) 型式指定番号
                InString = Trim(InString & Space(1))
                PubStr型式指定番号(IntTbl) = InString
            Case 183	'	char(30) 類別
                InString = Trim(InString & Space(1))
                PubStrW類別(IntTbl) = InString
            ' Staff code, using the numeric pattern, so a missing code loads as 0.
            Case 184	'	int 担当者CODE
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt担当者CODE(IntTbl) = InString
            Case 185	'	char(15) 割賦契約NO
                InString = Trim(InString & Space(1))
                PubStrW割賦契約NO(IntTbl) = InString
            Case 186	'	char(10) 下取車引取日付
                If Trim(InString & Space(1)) = "" Then
                    InString = ""
                Else
                    InString = P_DateFormat2(InString, 0)
                End If
                PubStrW下取車引取日付(IntTbl) = InString
            Case 187	'	money　（割賦バックマージン）
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDec割賦バックマージン(IntTbl) = InString
            Case 188	'	int　W賞与通常回数)
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW賞与通常回数(IntTbl) = InString
            ' Cash-received flag, stored as trimmed text into PubDecW現金入金有無FLG.
            Case 189	'	char(1)　W現金入金有無フラグ)
                InString = Trim(InString & Space(1))
                PubDecW現金入金有無FLG(IntTbl) = InString
            Case 190	'	char(2) W自動車種別
                InString = Trim(InString & Space(1))
                PubStrW自動車種別(IntTbl) = InString
            Case 191	'	char(2) W用途
                InString = Trim(InString & Space(1))
                PubStrW用途(IntTbl) = InString
            Case 192	'	char(2) W自家事業区分
                InString = Trim(InString & Space(1))
                PubStrW自家_事業区分(IntTbl) = InString
            ' Positions 193 to 197 hold load capacity, gross weights and seating numbers. Each
            ' uses the numeric pattern, and no range check is made before the assignment, so only
            ' the target type limits which values fit.
            Case 193	'	4Byte Int W最大積載量
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW最大積載量(IntTbl) = InString
            Case 194	'	4Byte Int W車両総重量１(最大)
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW車両総重量1(IntTbl) = InString
            Case 195	'	4Byte Int W車両総重量２(最小)
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubIntW車両総重量2(IntTbl) = InString
            Case 196	'	1Byte Int W乗車定員１(１列目)
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt乗車定員1(IntTbl) = InString
            Case 197	'	4Byte Int W乗車定員２(２列目)
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubInt乗車定員2(IntTbl) = InString
            ' Second write to PubStr注文番号. Unlike position 1, blank or non-numeric text here is
            ' replaced by "0", while numeric text is kept untrimmed. If both positions are
            ' present, the one loaded later wins: "A-100" at this position replaces an earlier
            ' order number with "0".
            Case 198	'	char(15) 注文番号
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubStr注文番号(IntTbl) = InString

                '////////////////////////////////////////////////////////////////////////////
                '2007.08.02  ０登録型を埋める、この２者（MjVariable.vb、CarPrintData.vb)は取り扱い注意
            Case 199	'	char(50) 付属品名（０回目）
                ' Positions 199 to 288 fill an accessory grid of 18 rows with five fields each.
                ' Row = (position − 199) \ 5 and field = (position − 199) Mod 5, where field 0 is
                ' the name, 1 the code, 2 the quantity, 3 the unit price and 4 the line amount.
                ' For example, position 227 gives 28, so row 5, field 3, the unit price.
                IntwmeisaiGyo = 0
                InString = Trim(InString & Space(1))
                ' Accessory names are trimmed text and, unlike the other four fields of a row, are
                ' never defaulted, so a blank name stays empty.
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 200	'	char(50) 付属品コード（０回目）
                IntwmeisaiGyo = 0
                ' Code, quantity, unit price and line amount are tested on their trimmed text, and
                ' blank or non-numeric text becomes "0". Numeric text is stored as read,
                ' untrimmed, so " 3" keeps its leading blank.
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                ' The code goes into PubStrFusokuhinCD at the current row, and a later call with
                ' the same position simply overwrites it.
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 201	'	char(50) 付属品数量（０回目）
                IntwmeisaiGyo = 0
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 202	'	char(50) 付属品単価（０回目）
                IntwmeisaiGyo = 0
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 203	'	char(50) 付属品明細金額（０回目）
                IntwmeisaiGyo = 0
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            ' Row 1 begins five positions after row 0, at 199 + 5 × 1 = 204, and the same
            ' five-field order repeats.
            Case 204	'	char(50) 付属品名（１回目）
                IntwmeisaiGyo = 1
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 205	'	char(50) 付属品コード（１回目）
                IntwmeisaiGyo = 1
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 206	'	char(50) 付属品数量（１回目）
                IntwmeisaiGyo = 1
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 207	'	char(50) 付属品単価（１回目）
                IntwmeisaiGyo = 1
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 208	'	char(50) 付属品明細金額（１回目）
                IntwmeisaiGyo = 1
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 209	'	char(50) 付属品名（２回目）
                IntwmeisaiGyo = 2
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 210	'	char(50) 付属品コード（２回目）
                IntwmeisaiGyo = 2
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 211	'	char(50) 付属品数量（２回目）
                IntwmeisaiGyo = 2
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 212	'	char(50) 付属品単価（２回目）
                IntwmeisaiGyo = 2
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 213	'	char(50) 付属品明細金額（２回目）
                IntwmeisaiGyo = 2
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            ' Row 3: 214 − 199 = 15, and 15 \ 5 = 3 with remainder 0, so this position is the name
            ' field of row 3.
            Case 214	'	char(50) 付属品名（３回目）
                IntwmeisaiGyo = 3
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 215	'	char(50) 付属品コード（３回目）
                IntwmeisaiGyo = 3
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 216	'	char(50) 付属品数量（３回目）
                IntwmeisaiGyo = 3
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 217	'	char(50) 付属品単価（３回目）
                IntwmeisaiGyo = 3
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 218	'	char(50) 付属品明細金額（３回目）
                IntwmeisaiGyo = 3
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 219	'	char(50) 付属品名（４回目）
                IntwmeisaiGyo = 4
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 220	'	char(50) 付属品コード（４回目）
                IntwmeisaiGyo = 4
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 221	'	char(50) 付属品数量（４回目）
                IntwmeisaiGyo = 4
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 222	'	char(50) 付属品単価（４回目）
                IntwmeisaiGyo = 4
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 223	'	char(50) 付属品明細金額（４回目）
                IntwmeisaiGyo = 4
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 224	'	char(50) 付属品名（５回目）
                IntwmeisaiGyo = 5
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 225	'	char(50) 付属品コード（５回目）
                IntwmeisaiGyo = 5
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 226	'	char(50) 付属品数量（５回目）
                IntwmeisaiGyo = 5
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 227	'	char(50) 付属品単価（５回目）
                IntwmeisaiGyo = 5
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 228	'	char(50) 付属品明細金額（５回目）
                IntwmeisaiGyo = 5
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 229	'	char(50) 付属品名（６回目）
                IntwmeisaiGyo = 6
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 230	'	char(50) 付属品コード（６回目）
                IntwmeisaiGyo = 6
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            ' Position 231 is row 6, field 2: 231 − 199 = 32, 32 \ 5 = 6 and 32 Mod 5 = 2, which
            ' is the quantity.
            Case 231	'	char(50) 付属品数量（６回目）
                IntwmeisaiGyo = 6
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 232	'	char(50) 付属品単価（６回目）
                IntwmeisaiGyo = 6
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 233	'	char(50) 付属品明細金額（６回目）
                IntwmeisaiGyo = 6
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 234	'	char(50) 付属品名（７回目）
                IntwmeisaiGyo = 7
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 235	'	char(50) 付属品コード（７回目）
                IntwmeisaiGyo = 7
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 236	'	char(50) 付属品数量（７回目）
                IntwmeisaiGyo = 7
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 237	'	char(50) 付属品単価（７回目）
                IntwmeisaiGyo = 7
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 238	'	char(50) 付属品明細金額（７回目）
                IntwmeisaiGyo = 7
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 239	'	char(50) 付属品名（８回目）
                IntwmeisaiGyo = 8
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 240	'	char(50) 付属品コード（８回目）
                IntwmeisaiGyo = 8
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 241	'	char(50) 付属品数量（８回目）
                IntwmeisaiGyo = 8
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 242	'	char(50) 付属品単価（８回目）
                IntwmeisaiGyo = 8
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 243	'	char(50) 付属品明細金額（８回目）
                IntwmeisaiGyo = 8
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 244	'	char(50) 付属品名（９回目）
                IntwmeisaiGyo = 9
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 245	'	char(50) 付属品コード（９回目）
                IntwmeisaiGyo = 9
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 246	'	char(50) 付属品数量（９回目）
                IntwmeisaiGyo = 9
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 247	'	char(50) 付属品単価（９回目）
                IntwmeisaiGyo = 9
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 248	'	char(50) 付属品明細金額（９回目）
                IntwmeisaiGyo = 9
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            ' Row 10 starts at 199 + 5 × 10 = 249.
            Case 249	'	char(50) 付属品名（１０回目）
                IntwmeisaiGyo = 10
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 250	'	char(50) 付属品コード（１０回目）
                IntwmeisaiGyo = 10
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 251	'	char(50) 付属品数量（１０回目）
                IntwmeisaiGyo = 10
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 252	'	char(50) 付属品単価（１０回目）
                IntwmeisaiGyo = 10
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 253	'	char(50) 付属品明細金額（１０回目）
                IntwmeisaiGyo = 10
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 254	'	char(50) 付属品名（１１回目）
                IntwmeisaiGyo = 11
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 255	'	char(50) 付属品コード（１１回目）
                IntwmeisaiGyo = 11
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 256	'	char(50) 付属品数量（１１回目）
                IntwmeisaiGyo = 11
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 257	'	char(50) 付属品単価（１１回目）
                IntwmeisaiGyo = 11
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 258	'	char(50) 付属品明細金額（１１回目）
                IntwmeisaiGyo = 11
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 259	'	char(50) 付属品名（１２回目）
                IntwmeisaiGyo = 12
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 260	'	char(50) 付属品コード（１２回目）
                IntwmeisaiGyo = 12
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 261	'	char(50) 付属品数量（１２回目）
                IntwmeisaiGyo = 12
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 262	'	char(50) 付属品単価（１２回目）
                IntwmeisaiGyo = 12
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 263	'	char(50) 付属品明細金額（１２回目）
                IntwmeisaiGyo = 12
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 264	'	char(50) 付属品名（１３回目）
                IntwmeisaiGyo = 13
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 265	'	char(50) 付属品コード（１３回目）
                IntwmeisaiGyo = 13
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 266	'	char(50) 付属品数量（１３回目）
                IntwmeisaiGyo = 13
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 267	'	char(50) 付属品単価（１３回目）
                IntwmeisaiGyo = 13
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 268	'	char(50) 付属品明細金額（１３回目）
                IntwmeisaiGyo = 13
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            ' Row 14 starts at 199 + 5 × 14 = 269, with its amount at 273.
            Case 269	'	char(50) 付属品名（１４回目）
                IntwmeisaiGyo = 14
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 270	'	char(50) 付属品コード（１４回目）
                IntwmeisaiGyo = 14
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 271	'	char(50) 付属品数量（１４回目）
                IntwmeisaiGyo = 14
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 272	'	char(50) 付属品単価（１４回目）
                IntwmeisaiGyo = 14
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 273	'	char(50) 付属品明細金額（１４回目）
                IntwmeisaiGyo = 14
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 274	'	char(50) 付属品名（１５回目）
                IntwmeisaiGyo = 15
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 275	'	char(50) 付属品コード（１５回目）
                IntwmeisaiGyo = 15
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 276	'	char(50) 付属品数量（１５回目）
                IntwmeisaiGyo = 15
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 277	'	char(50) 付属品単価（１５回目）
                IntwmeisaiGyo = 15
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 278	'	char(50) 付属品明細金額（１５回目）
                IntwmeisaiGyo = 15
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            Case 279	'	char(50) 付属品名（１６回目）
                IntwmeisaiGyo = 16
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 280	'	char(50) 付属品コード（１６回目）
                IntwmeisaiGyo = 16
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 281	'	char(50) 付属品数量（１６回目）
                IntwmeisaiGyo = 16
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 282	'	char(50) 付属品単価（１６回目）
                IntwmeisaiGyo = 16
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 283	'	char(50) 付属品明細金額（１６回目）
                IntwmeisaiGyo = 16
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString

            ' Row 17 is the last row, with its fields at positions 284 to 288. No position after
            ' 288 writes to the accessory arrays.
            Case 284	'	char(50) 付属品名（１７回目）
                IntwmeisaiGyo = 17
                InString = Trim(InString & Space(1))
                PubStrFusokuhinNm(IntTbl, IntwmeisaiGyo) = InString
            Case 285	'	char(50) 付属品コード（１７回目）
                IntwmeisaiGyo = 17
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinCD(IntTbl, IntwmeisaiGyo) = InString
            Case 286	'	char(50) 付属品数量（１７回目）
                IntwmeisaiGyo = 17
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinSU(IntTbl, IntwmeisaiGyo) = InString
            Case 287	'	char(50) 付属品単価（１７回目）
                IntwmeisaiGyo = 17
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinUnitPrice(IntTbl, IntwmeisaiGyo) = InString
            Case 288	'	char(50) 付属品明細金額（１７回目）
                IntwmeisaiGyo = 17
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubStrFusokuhinMeisaiKin(IntTbl, IntwmeisaiGyo) = InString
                '////////////////////////////////////////////////////////////
            Case 289
                ' Positions 289 onward test only the trimmed text with IsNumeric and fall back to
                ' a default chosen per field.
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubDblYobi2TaxRitsu(IntTbl) = InString
            ' Instalment calculation type defaults to 1 when the text is blank or non-numeric, so
            ' "abc" loads as 1 and "2" loads as 2.
            Case 290
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 1
                End If
                ' Val reads the trimmed text and turns it into a number before storing, rather
                ' than leaving the conversion to the assignment as the earlier positions do.
                PubIntW割賦計算区分(IntTbl) = Val(Trim(InString & Space(1)))
            ' The tax rate defaults to 5 when its text is blank or non-numeric, so a blank entry
            ' loads as 5 rather than 0, while "8" loads as 8.
            Case 291
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 5
                End If
                PubDbl税率(IntTbl) = Val(Trim(InString & Space(1)))
            ' The tax-handling and rounding codes at 292 and 293 default to 0 when their text is
            ' blank or non-numeric, and both are read through Val.
            Case 292
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubInt税処理(IntTbl) = Val(Trim(InString & Space(1)))
            Case 293
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubInt端数処理(IntTbl) = Val(Trim(InString & Space(1)))
            ' Name of the third non-taxable extra, trimmed like the first two at positions 59 and
            ' 61.
            Case 294
                InString = Trim(InString & Space(1))
                PubStr非課税他3名称(IntTbl) = InString
            ' Third and fourth non-taxable amounts keep the raw, untrimmed text when it is numeric
            ' and become "0" otherwise.
            Case 295
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubDec非課税他3(IntTbl) = InString
            Case 296
                InString = Trim(InString & Space(1))
                PubStr非課税他4名称(IntTbl) = InString
            Case 297
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubDec非課税他4(IntTbl) = InString
            Case 298
                InString = Trim(InString & Space(1))
                PubStrShokeihiKazeiYobiNm4(IntTbl) = InString
            ' Fourth spare taxable amount. Blank or non-numeric text becomes "0", and numeric text
            ' is stored as read.
            Case 299
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubDecShokeihiKazeiYobiKin4(IntTbl) = InString
            Case 300
                InString = Trim(InString & Space(1))
                PubStrShokeihiKazeiYobiNm1(IntTbl) = InString
            ' Displacement unit text, trimmed. It goes with the displacement stored at position
            ' 12.
            Case 301
                InString = Trim(InString & Space(1))
                PubStr排気量単位(IntTbl) = InString
            ' Instalment fee rate. Blank or non-numeric text becomes 0.
            Case 302
                If IsNumeric(Trim(InString & Space(1))) = False Then
                    InString = 0
                End If
                PubDblW手数料率(IntTbl) = InString
            ' The trade-in tax rate here and the recycle amount at 304 go back to the two-step
            ' blank-then-IsNumeric pattern used by positions 5 to 197.
            Case 303
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDblShitadorishaTaxRitsu(IntTbl) = InString
            Case 304
                If Trim(InString & Space(1)) = "" Then
                    InString = 0
                End If
                If IsNumeric(InString) = False Then
                    InString = 0
                End If
                PubDecShitadoriRecycleKin(IntTbl) = InString
            ' Trimmed text. This is the last position handled, and any higher position falls
            ' outside the Select Case.
            Case 305
                InString = Trim(InString & Space(1))
                PubStrShuHukuUmu(IntTbl) = InString
        End Select
        ' Reached by every position except a failed signature check, including positions that
        ' match no case.
        FlgReturn = True
L0:
        ' The function result is assigned only here, and the early exit in position 0 never gets
        ' this far.
        P_OpenFileSetVariableFrmReadFile = FlgReturn
    End Function

End Module
