' Writes one estimate, held in the module's public arrays plus a few scalar fields, to a .CPV text
' file with one value per line after a header line. P_WorkWrite reads only element 1 of each
' per-estimate array and normalises most values before writing them. Dates go through
' P_DateFormat2 or become empty, and most numeric fields that are blank or not numeric become 0.
' The corrected values are stored back into the shared arrays, so a call also changes the data the
' rest of the program sees. In mode 0 an existing file is only overwritten after the user confirms
' it.
Option Compare Text

Imports Microsoft.VisualBasic.Compatibility

Partial Module MjVariable
    ''' <summary>
    ''' Returns True only when every line has been written and the writer closed. It returns False
    ''' when the user declines to overwrite, or when a run-time error occurs after the handler is
    ''' installed. The caller must have filled element 1 of every array read here, and the
    ''' two-dimensional accessory arrays need columns 0 to 17; otherwise the index error goes to the
    ''' handler and the call fails. The file name is passed ByVal, so the .CPV appended below is not
    ''' seen by the caller.
    ''' </summary>
    Public Function P_WorkWrite(ByVal InStrWriteFileName As String, ByVal InIntMode As Integer) As Boolean
        ' 機能      : 読込用見積先行ファイルの作成
        ' 返り値    : True      =  作成成功
        '             True以外  =  作成失敗
        '-----------------------------------------------------------------------
        ' 引数      : InStrWriteFileName  (I) 作成ファイル名
        '             InIntMode           (I) 処理区分       0=通常       1=自動
        '-----------------------------------------------------------------------
        ' 履歴      : 000 2008.10.29  追加
        '           : CP8対応 2016.04.21
        ' 備考　Excelの入力と対応させる。
        '-----------------------------------------------------------------------
        'クラス化対応 2015/07/27
        Dim ArrIndex As Integer     '配列の動きに伴い'行目（配列数1スタート）
        ' Counter for the accessory rows written near the end; it runs from 0 to 17 and has no
        ' other use here.
        Dim IntDoor As Integer

        '-----------------------------------------------------------------------
        ' 宣言
        '-----------------------------------------------------------------------
        ' ファイルシステムオブジェクト
        Dim objStreamW As System.IO.StreamWriter
        ' Setting the result first means every early Exit Function reports failure, including the
        ' cancelled overwrite, and in that case the file is never opened.
        P_WorkWrite = False         'デフォルト=作成失敗
        '拡張子の付加
        If Trim(MidaVoStringProc.P_GetFileExtMark(InStrWriteFileName) & Space(1)) <> "CPV" Then
            ' The value returned by P_GetFileExtMark is joined with a space and trimmed, so a
            ' Nothing result still compares as an empty string. Under Option Compare Text the test
            ' against CPV ignores case. When the value differs, .CPV is appended, so a name such
            ' as estimate becomes estimate.CPV. This runs before the existence check, so the
            ' prompt below asks about the name that will actually be written.
            InStrWriteFileName = InStrWriteFileName & ".CPV"
        End If
        ' Only row 1 of each per-estimate array is read and written; element 0 and any later rows
        ' are ignored by this function.
        ArrIndex = 1
        ' The overwrite confirmation is shown only for mode 0. Any other value, not just 1, skips
        ' it and overwrites an existing file without asking.
        If InIntMode = 0 Then                          ' 処理区分=0:通常
            ' 作成ファイルが既に存在している場合、上書きするか確認する
            If Dir(InStrWriteFileName) <> "" Then
                ' Local arguments for MidaVoMsgBox.P_MsgYorN; the codes set below for default
                ' button, button set and icon follow the meanings listed in their trailing
                ' comments.
                Dim InStrMsgText As String
                Dim InIntDefault As Integer
                Dim InIntBtn As Integer
                Dim InIntIcon As Integer

                ' The full name as it will be written, including any appended .CPV, is shown on
                ' the first line and the overwrite question on the second.
                InStrMsgText = InStrWriteFileName & " は既に存在しています。" & vbCrLf & "上書きしてよろしいですか？"
                InIntDefault = 0                                                ' 省略時のデフォルト   0=先頭のボタン 1=末尾のボタン
                InIntBtn = 1                                                    ' 表示するボタン種類   0=[OK]のみ       1=[はい][いいえ]   2=[OK][キャンセル]
                InIntIcon = 1                                                   ' 表示するアイコン     0=[情報]         1=[？]            2=[！]             3=[X]
                ' 上書き確認画面表示
                If MidaVoMsgBox.P_MsgYorN(InStrMsgText, InIntDefault, InIntBtn, InIntIcon) <> 0 Then
                    ' 作成中止
                    Dim InStrBoxMsg As String
                    Dim InStrBoxMode As String
                    Dim InIntBoxBtn As Integer

                    ' Any result from P_MsgYorN other than 0 is taken as a refusal. An
                    ' information-mode box saying that processing was stopped is then shown, and
                    ' the function leaves with the default False, so an existing file is left as
                    ' it was.
                    InStrBoxMsg = "処理を中止しました。"                          ' 表示メッセージ
                    InStrBoxMode = "I"                                            ' モード               "I"=情報メッセージ表示         "E"=エラーメッセージ表示
                    InIntBoxBtn = 1                                               ' 表示するボタン種類   0=[OK]のみ   1=[OK][キャンセル]
                    ' The button pressed in this box is not examined; the write stays cancelled
                    ' either way.
                    Call MidaVoMsgBox.S_MsgBox(InStrBoxMsg, InStrBoxMode, InIntBoxBtn)
                    Exit Function
                End If
            End If
        End If

        ' The handler is installed only after the existence check and both message boxes. A
        ' failure inside Dir or the dialogs is therefore not turned into a False result here, but
        ' goes on to the caller.
        On Error GoTo Err_Renamed
        ' From here an exception while opening or writing the file is caught by the handler at the
        ' end of this function, which closes the file if it was opened and returns False.
        'StreamWriterオブジェクトにテキストファイルを指定
        objStreamW = New System.IO.StreamWriter(InStrWriteFileName, False, System.Text.Encoding.GetEncoding("unicode"))

        ' The writer above is opened with append set to False, so an existing file is truncated as
        ' soon as it opens. The encoding name unicode gives UTF-16 little-endian text with a byte
        ' order mark. The header constant is the first line, and after it every field takes
        ' exactly one line in a fixed order, so inserting, removing or reordering any WriteLine
        ' shifts every later field in the file.
        objStreamW.WriteLine(PubCnStr_HeaderRecordNew)                       'ヘッダー
        ' Every field is written through the same idiom: the value is joined with an empty string
        ' and a space, then trimmed. The join turns numbers into text and Nothing into an empty
        ' string, and Trim strips leading and trailing spaces. So Nothing gives an empty line,
        ' 12345 gives 12345, and a padded text such as space ABC space gives ABC.
        objStreamW.WriteLine(Trim(PubStr注文番号(ArrIndex) & "" & Space(1)))
        ' Dates follow a fixed rule. The trimmed text is tested with P_IsDate; when it passes, it
        ' is replaced by P_DateFormat2 with option 0 and stored back into the array, otherwise the
        ' element is set to an empty string. Either way the array itself is changed, not just the
        ' line written, and a blank or rejected date always produces an empty line.
        If MidaVoStringProc.P_IsDate(Trim(PubStr見積日付(ArrIndex) & Space(1))) = True Then
            PubStr見積日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr見積日付(ArrIndex), 0)
        Else
            PubStr見積日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr見積日付(ArrIndex) & "" & Space(1)))
        ' Same date rule as the estimate date; the order date is the third value after the header.
        If MidaVoStringProc.P_IsDate(Trim(PubStr注文日付(ArrIndex) & Space(1))) = True Then
            PubStr注文日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr注文日付(ArrIndex), 0)
        Else
            PubStr注文日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr注文日付(ArrIndex) & "" & Space(1)))

        ' Written as stored, with no defaulting; a blank value gives an empty line.
        objStreamW.WriteLine(Trim(PubStr新中区分(ArrIndex) & "" & Space(1)))     '仮組単組区分
        If Trim(PubInt参照車両KEY(ArrIndex) & Space(1)) = "" Then
            PubInt参照車両KEY(ArrIndex) = 0                                     '参照車両Key
        End If
        ' The IsNumeric step also catches non-blank text that the first step left alone. After
        ' both steps the element holds something IsNumeric accepts, or the literal 0, before it is
        ' written.
        If Not (IsNumeric(PubInt参照車両KEY(ArrIndex)) = True) Then
            PubInt参照車両KEY(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt参照車両KEY(ArrIndex) & "" & Space(1)))    '参照車両コード
        ' The vehicle description fields, from name through equipment, are plain text and are
        ' written as held, only trimmed, with no check.
        objStreamW.WriteLine(Trim(PubStr車名(ArrIndex) & "" & Space(1)))     '車名
        objStreamW.WriteLine(Trim(PubStr車種(ArrIndex) & "" & Space(1)))    '車種
        objStreamW.WriteLine(Trim(PubStrグレード(ArrIndex) & "" & Space(1)))  'グレード
        objStreamW.WriteLine(Trim(PubStr型式(ArrIndex) & "" & Space(1)))    ' 車型式
        objStreamW.WriteLine(Trim(PubStr装備品(ArrIndex) & "" & Space(1)))   '装備品
        ' The door count gets the same blank-or-non-numeric-to-0 rule.
        If Trim(PubIntドア(ArrIndex) & Space(1)) = "" Then
            PubIntドア(ArrIndex) = 0                                        'ドア数
        End If
        If Not (IsNumeric(PubIntドア(ArrIndex)) = True) Then
            PubIntドア(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntドア(ArrIndex) & "" & Space(1)))        'ドア数
        ' The displacement only gets the blank case: an empty value becomes the text 0. There is
        ' no IsNumeric step, so any non-blank text, numeric or not, is written as it stands.
        If Trim(PubStr排気量(ArrIndex) & Space(1)) = "" Then
            PubStr排気量(ArrIndex) = "0"                                        '排気量
        End If
        objStreamW.WriteLine(Trim(PubStr排気量(ArrIndex) & "" & Space(1)))
        ' Transmission through chassis number are written unchanged; the codes listed in the
        ' trailing comments are not validated here.
        objStreamW.WriteLine(Trim(PubStr変速器(ArrIndex) & "" & Space(1)))     ' 変速機 0:指定なし 1:AT 2:MT 3:CVT 
        objStreamW.WriteLine(Trim(PubStr陸運局(ArrIndex) & "" & Space(1)))      ' 登録陸運局
        objStreamW.WriteLine(Trim(PubStr番号1(ArrIndex) & "" & Space(1)))      ' 登録番号1
        objStreamW.WriteLine(Trim(PubStr記号(ArrIndex) & "" & Space(1)))        ' 登録記号
        objStreamW.WriteLine(Trim(PubStr番号2(ArrIndex) & "" & Space(1)))      ' 登録番号2
        objStreamW.WriteLine(Trim(PubStr仕様区分(ArrIndex) & "" & Space(1)))    ' 仕様
        objStreamW.WriteLine(Trim(PubStr点検記録簿有無(ArrIndex) & "" & Space(1))) ' 点検記録簿（有り（空白）、無し 「NO」）
        objStreamW.WriteLine(Trim(PubStr元号(ArrIndex) & "" & Space(1)))          ' 年式  元号    
        objStreamW.WriteLine(Trim(PubStrNenshiki_Keishiki(ArrIndex) & "" & Space(1))) ' 年式 形式    
        objStreamW.WriteLine(Trim(PubStr車台番号(ArrIndex) & "" & Space(1)))       ' 車体（シャシー）番号

        ' The requested delivery date, written right after the chassis number, follows the date
        ' rule.
        If MidaVoStringProc.P_IsDate(Trim(PubStr希望納期(ArrIndex) & Space(1))) = True Then
            PubStr希望納期(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr希望納期(ArrIndex), 0)
        Else
            PubStr希望納期(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr希望納期(ArrIndex) & "" & Space(1)))     '納車予定
        ' Unlike the other numeric fields, a blank or non-numeric value here is cleared to an
        ' empty string rather than set to 0, so this line can be empty. For example, abc is
        ' written as an empty line, while 35000 is kept.
        If IsNumeric(Trim(PubStrSokoKyori(ArrIndex) & Space(1))) = False Then
            PubStrSokoKyori(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStrSokoKyori(ArrIndex) & "" & Space(1)))     '初度登録
        objStreamW.WriteLine(Trim(PubStr塗色(ArrIndex) & "" & Space(1)))         '塗装色
        ' The inspection expiry follows the date rule, so an invalid date is blanked in the array
        ' as well as in the file.
        If MidaVoStringProc.P_IsDate(Trim(PubStr車検有効期限(ArrIndex) & Space(1))) = True Then
            PubStr車検有効期限(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr車検有効期限(ArrIndex), 0)
        Else
            PubStr車検有効期限(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr車検有効期限(ArrIndex) & "" & Space(1)))     '車検有効期限日
        ' From here on, the price, tax and fee amounts each use the blank-or-non-numeric-to-0 rule
        ' before being written. Each of these lines therefore holds either a value that passed
        ' IsNumeric or the literal 0.
        If Trim(PubDecSharyoHontaiKin(ArrIndex) & Space(1)) = "" Then
            PubDecSharyoHontaiKin(ArrIndex) = 0                                    ' 車両本体価格
        End If
        If Not (IsNumeric(PubDecSharyoHontaiKin(ArrIndex)) = True) Then
            PubDecSharyoHontaiKin(ArrIndex) = 0
        End If
        ' The body price is written after correction. A non-numeric price such as abc reaches the
        ' file as 0 and stays 0 in the array for anything that reads it later.
        objStreamW.WriteLine(Trim(PubDecSharyoHontaiKin(ArrIndex) & "" & Space(1)))       ' 車両本体価格
        ' The label for spare price item 1 is free text and is written without checks; its amount
        ' follows on the next line.
        objStreamW.WriteLine(Trim(PubStr予備1(ArrIndex) & "" & Space(1)))    '車両本体価格　予備１  to　20050505
        If Trim(PubDecYobi1Kin(ArrIndex) & Space(1)) = "" Then
            PubDecYobi1Kin(ArrIndex) = 0                              '車両本体価格　予備１　金額
        End If
        If Not (IsNumeric(PubDecYobi1Kin(ArrIndex)) = True) Then
            PubDecYobi1Kin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecYobi1Kin(ArrIndex) & "" & Space(1)))       '車両本体価格　予備１　金額    add 20050505
        ' Tax rates are treated like amounts: a blank or non-numeric rate becomes 0, so a missing
        ' rate is written as 0 rather than left empty.
        If Trim(PubDblSharyoHontaiTaxRitsu(ArrIndex) & Space(1)) = "" Then
            PubDblSharyoHontaiTaxRitsu(ArrIndex) = 0                              ' 車両本体課税用税率
        End If
        If Not (IsNumeric(PubDblSharyoHontaiTaxRitsu(ArrIndex)) = True) Then
            PubDblSharyoHontaiTaxRitsu(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDblSharyoHontaiTaxRitsu(ArrIndex) & "" & Space(1)))       ' 車両本体価格課税税率
        If Trim(PubDecSahryoHontaiKazeiTaishoKin(ArrIndex) & Space(1)) = "" Then
            PubDecSahryoHontaiKazeiTaishoKin(ArrIndex) = 0                           ' 車両本体価格課税対象額
        End If
        If Not (IsNumeric(PubDecSahryoHontaiKazeiTaishoKin(ArrIndex)) = True) Then
            PubDecSahryoHontaiKazeiTaishoKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecSahryoHontaiKazeiTaishoKin(ArrIndex) & "" & Space(1)))        ' 車両本体価格課税対象額
        If Trim(PubDecSharyoHontaiTaxKin(ArrIndex) & Space(1)) = "" Then
            PubDecSharyoHontaiTaxKin(ArrIndex) = 0                                      ' 車両本体 消費税額
        End If
        If Not (IsNumeric(PubDecSharyoHontaiTaxKin(ArrIndex)) = True) Then
            PubDecSharyoHontaiTaxKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecSharyoHontaiTaxKin(ArrIndex) & "" & Space(1)))       ' 車両本体 消費税額
        If Trim(PubDblFuzokuhinTaxRitsu(ArrIndex) & Space(1)) = "" Then
            PubDblFuzokuhinTaxRitsu(ArrIndex) = 0                                    ' 付属品 消費税税率
        End If
        If Not (IsNumeric(PubDblFuzokuhinTaxRitsu(ArrIndex)) = True) Then
            PubDblFuzokuhinTaxRitsu(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDblFuzokuhinTaxRitsu(ArrIndex) & "" & Space(1)))        ' 付属品 消費税税率
        If Trim(PubDecFuzokuhinKin(ArrIndex) & Space(1)) = "" Then
            PubDecFuzokuhinKin(ArrIndex) = 0                          ' 付属品（計）
        End If
        If Not (IsNumeric(PubDecFuzokuhinKin(ArrIndex)) = True) Then
            PubDecFuzokuhinKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecFuzokuhinKin(ArrIndex) & "" & Space(1)))      ' 付属品（計）
        If Trim(PubDecFuzokuhinTaxKin(ArrIndex) & Space(1)) = "" Then
            PubDecFuzokuhinTaxKin(ArrIndex) = 0                           ' 付属品 消費税額
        End If
        If Not (IsNumeric(PubDecFuzokuhinTaxKin(ArrIndex)) = True) Then
            PubDecFuzokuhinTaxKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecFuzokuhinTaxKin(ArrIndex) & "" & Space(1)))       ' 付属品 消費税額
        If Trim(PubDblTokubetsuTaxRitsu(ArrIndex) & Space(1)) = "" Then
            PubDblTokubetsuTaxRitsu(ArrIndex) = 0                                '特別値引 消費税税率
        End If
        If Not (IsNumeric(PubDblTokubetsuTaxRitsu(ArrIndex)) = True) Then
            PubDblTokubetsuTaxRitsu(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDblTokubetsuTaxRitsu(ArrIndex) & "" & Space(1)))        '特別値引 消費税税率
        If Trim(PubDecTokubetsuKin(ArrIndex) & Space(1)) = "" Then
            PubDecTokubetsuKin(ArrIndex) = 0                              '特別値引（計）
        End If
        If Not (IsNumeric(PubDecTokubetsuKin(ArrIndex)) = True) Then
            PubDecTokubetsuKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecTokubetsuKin(ArrIndex) & "" & Space(1)))      '特別値引（計）
        If Trim(PubDecTokubetsuTaxKin(ArrIndex) & Space(1)) = "" Then
            PubDecTokubetsuTaxKin(ArrIndex) = 0                               '特別値引額 消費税額
        End If
        If Not (IsNumeric(PubDecTokubetsuTaxKin(ArrIndex)) = True) Then
            PubDecTokubetsuTaxKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecTokubetsuTaxKin(ArrIndex) & "" & Space(1)))       '特別値引額 消費税額
        ' The label of spare item 2 is written unchecked, followed by its amount and then its tax
        ' amount.
        objStreamW.WriteLine(Trim(PubStr予備2(ArrIndex) & "" & Space(1)))      '付属品計　予備２
        If Trim(PubDecYobi2Money(ArrIndex) & Space(1)) = "" Then
            PubDecYobi2Money(ArrIndex) = 0                                  '付属品(計)予備２
        End If
        If Not (IsNumeric(PubDecYobi2Money(ArrIndex)) = True) Then
            PubDecYobi2Money(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecYobi2Money(ArrIndex) & "" & Space(1)))     '付属品(計)予備２
        If Trim(PubDecYobi2TaxKin(ArrIndex) & Space(1)) = "" Then
            PubDecYobi2TaxKin(ArrIndex) = 0                                  '付属品(計)　予備２ 消費税額
        End If
        If Not (IsNumeric(PubDecYobi2TaxKin(ArrIndex)) = True) Then
            PubDecYobi2TaxKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecYobi2TaxKin(ArrIndex) & "" & Space(1)))    '付属品(計)　予備２ 消費税額
        If Trim(PubDecGenkinHanbaiKakakuKin(ArrIndex) & Space(1)) = "" Then
            PubDecGenkinHanbaiKakakuKin(ArrIndex) = 0                  '現金販売価格/現金販売合計額(計)（別？）
        End If
        If Not (IsNumeric(PubDecGenkinHanbaiKakakuKin(ArrIndex)) = True) Then
            PubDecGenkinHanbaiKakakuKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecGenkinHanbaiKakakuKin(ArrIndex) & "" & Space(1)))    '現金販売価格/現金販売合計額(計)（別？）
        ' The agency fees, delivery fee and trade-in assessment fee that follow are each defaulted
        ' to 0 on their own, so one bad value does not affect its neighbours.
        If Trim(PubDecKensaTorokuDaikoHiyo(ArrIndex) & Space(1)) = "" Then
            PubDecKensaTorokuDaikoHiyo(ArrIndex) = 0                        '検査登録代行費用
        End If
        If Not (IsNumeric(PubDecKensaTorokuDaikoHiyo(ArrIndex)) = True) Then
            PubDecKensaTorokuDaikoHiyo(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecKensaTorokuDaikoHiyo(ArrIndex) & "" & Space(1)))      '検査登録代行費用
        If Trim(PubDecShakoShomeiDaikoHiyo(ArrIndex) & Space(1)) = "" Then
            PubDecShakoShomeiDaikoHiyo(ArrIndex) = 0                     '車庫証明手続代行費用
        End If
        If Not (IsNumeric(PubDecShakoShomeiDaikoHiyo(ArrIndex)) = True) Then
            PubDecShakoShomeiDaikoHiyo(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShakoShomeiDaikoHiyo(ArrIndex) & "" & Space(1)))    '車庫証明手続代行費用
        If Trim(PubDecNoshaHiyo(ArrIndex) & Space(1)) = "" Then
            PubDecNoshaHiyo(ArrIndex) = 0                                '下取車登録費用(納車費用)
        End If
        If Not (IsNumeric(PubDecNoshaHiyo(ArrIndex)) = True) Then
            PubDecNoshaHiyo(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecNoshaHiyo(ArrIndex) & "" & Space(1)))       '下取車登録費用(納車費用)
        If Trim(PubDecShitadorishaDaikoHiyo(ArrIndex) & Space(1)) = "" Then
            PubDecShitadorishaDaikoHiyo(ArrIndex) = 0                      '下取車代行費用(手数料)
        End If
        If Not (IsNumeric(PubDecShitadorishaDaikoHiyo(ArrIndex)) = True) Then
            PubDecShitadorishaDaikoHiyo(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShitadorishaDaikoHiyo(ArrIndex) & "" & Space(1)))        '下取車代行費用(手数料)
        If Trim(PubDecShitadoriSateiryo(ArrIndex) & Space(1)) = "" Then
            PubDecShitadoriSateiryo(ArrIndex) = 0                                '下取車査定料
        End If
        If Not (IsNumeric(PubDecShitadoriSateiryo(ArrIndex)) = True) Then
            PubDecShitadoriSateiryo(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShitadoriSateiryo(ArrIndex) & "" & Space(1)))       '下取車査定料
        If Trim(PubDecShokeihiKazeiYobiKin1(ArrIndex) & Space(1)) = "" Then
            PubDecShokeihiKazeiYobiKin1(ArrIndex) = 0                        '予 1
        End If
        If Not (IsNumeric(PubDecShokeihiKazeiYobiKin1(ArrIndex)) = True) Then
            PubDecShokeihiKazeiYobiKin1(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShokeihiKazeiYobiKin1(ArrIndex) & "" & Space(1)))       '予 1
        ' For spare taxable items 2 and 3, the free-text name line comes directly before its
        ' amount line. Item 1 has only its amount here, and its name is written near the end of
        ' the file.
        objStreamW.WriteLine(Trim(PubStrShokeihiKazeiYobiNm2(ArrIndex) & "" & Space(1)))       '予 2
        If Trim(PubDecShokeihiKazeiYobiKin2(ArrIndex) & Space(1)) = "" Then
            PubDecShokeihiKazeiYobiKin2(ArrIndex) = 0                       '予 2
        End If
        If Not (IsNumeric(PubDecShokeihiKazeiYobiKin2(ArrIndex)) = True) Then
            PubDecShokeihiKazeiYobiKin2(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShokeihiKazeiYobiKin2(ArrIndex) & "" & Space(1)))        '予 2
        objStreamW.WriteLine(Trim(PubStrShokeihiKazeiYobiNm3(ArrIndex) & "" & Space(1)))       '予 3
        If Trim(PubDecShokeihiKazeiYobiKin3(ArrIndex) & Space(1)) = "" Then
            PubDecShokeihiKazeiYobiKin3(ArrIndex) = 0                      '予 3
        End If
        If Not (IsNumeric(PubDecShokeihiKazeiYobiKin3(ArrIndex)) = True) Then
            PubDecShokeihiKazeiYobiKin3(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShokeihiKazeiYobiKin3(ArrIndex) & "" & Space(1)))         '予 3
        ' The rate, tax amount and taxable total for these fees follow, each defaulted to 0.
        If Trim(PubDblShohiyouKazeiTaxRitsu(ArrIndex) & Space(1)) = "" Then
            PubDblShohiyouKazeiTaxRitsu(ArrIndex) = 0                              '消費税税率
        End If
        If Not (IsNumeric(PubDblShohiyouKazeiTaxRitsu(ArrIndex)) = True) Then
            PubDblShohiyouKazeiTaxRitsu(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDblShohiyouKazeiTaxRitsu(ArrIndex) & "" & Space(1)))        '消費税税率
        If Trim(PubDecShohiyoKazeiTaxKin(ArrIndex) & Space(1)) = "" Then
            PubDecShohiyoKazeiTaxKin(ArrIndex) = 0                            '消費税額( 課税 )
        End If
        If Not (IsNumeric(PubDecShohiyoKazeiTaxKin(ArrIndex)) = True) Then
            PubDecShohiyoKazeiTaxKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShohiyoKazeiTaxKin(ArrIndex) & "" & Space(1)))    '消費税額( 課税 )
        If Trim(PubDecShohiyoKazeiTotalKin(ArrIndex) & Space(1)) = "" Then
            PubDecShohiyoKazeiTotalKin(ArrIndex) = 0                         '課税対象額計
        End If
        If Not (IsNumeric(PubDecShohiyoKazeiTotalKin(ArrIndex)) = True) Then
            PubDecShohiyoKazeiTotalKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShohiyoKazeiTotalKin(ArrIndex) & "" & Space(1)))     '課税対象額計
        ' The inspection registration, garage certificate and trade-in deposit amounts are each
        ' defaulted to 0.
        If Trim(PubDec検査登録(ArrIndex) & Space(1)) = "" Then
            PubDec検査登録(ArrIndex) = 0                              '検査登録
        End If
        If Not (IsNumeric(PubDec検査登録(ArrIndex)) = True) Then
            PubDec検査登録(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec検査登録(ArrIndex) & "" & Space(1)))       '検査登録
        If Trim(PubDec車庫証明(ArrIndex) & Space(1)) = "" Then
            PubDec車庫証明(ArrIndex) = 0                               '車庫証明
        End If
        If Not (IsNumeric(PubDec車庫証明(ArrIndex)) = True) Then
            PubDec車庫証明(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec車庫証明(ArrIndex) & "" & Space(1)))         '車庫証明
        If Trim(PubDec下取車預法定費用(ArrIndex) & Space(1)) = "" Then
            PubDec下取車預法定費用(ArrIndex) = 0                  '下取車預法定費用
        End If
        If Not (IsNumeric(PubDec下取車預法定費用(ArrIndex)) = True) Then
            PubDec下取車預法定費用(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec下取車預法定費用(ArrIndex) & "" & Space(1)))      '下取車預法定費用
        ' Non-taxable items 1 and 2 are written as a name line followed by an amount line. Items 3
        ' and 4 use the same pair layout but appear much later, after the rounding settings.
        objStreamW.WriteLine(Trim(PubStr非課税他1名称(ArrIndex) & "" & Space(1)))      '非課税他1名称
        If Trim(PubDec非課税他1(ArrIndex) & Space(1)) = "" Then
            PubDec非課税他1(ArrIndex) = 0                                    '非課税他1
        End If
        If Not (IsNumeric(PubDec非課税他1(ArrIndex)) = True) Then
            PubDec非課税他1(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec非課税他1(ArrIndex) & "" & Space(1)))          '非課税他1
        objStreamW.WriteLine(Trim(PubStr非課税他2名称(ArrIndex) & "" & Space(1)))      '非課税他2名称
        If Trim(PubDec非課税他2(ArrIndex) & Space(1)) = "" Then
            PubDec非課税他2(ArrIndex) = 0                                    '非課税他2
        End If
        If Not (IsNumeric(PubDec非課税他2(ArrIndex)) = True) Then
            PubDec非課税他2(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec非課税他2(ArrIndex) & "" & Space(1)))           '非課税他2
        If Trim(PubDecShohiyoHikazeiTotalKin(ArrIndex) & Space(1)) = "" Then
            PubDecShohiyoHikazeiTotalKin(ArrIndex) = 0                       '消費税額( 非課税 )
        End If
        If Not (IsNumeric(PubDecShohiyoHikazeiTotalKin(ArrIndex)) = True) Then
            PubDecShohiyoHikazeiTotalKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShohiyoHikazeiTotalKin(ArrIndex) & "" & Space(1)))     '消費税額( 非課税 )

        ' The start month is only forced to be numeric. No range such as 1 to 12 is checked here,
        ' so 13 would be written as it is.
        If Trim(PubInt自動車税開始月(ArrIndex) & Space(1)) = "" Then
            PubInt自動車税開始月(ArrIndex) = 0                            '自動車税月割額 開始月
        End If
        If Not (IsNumeric(PubInt自動車税開始月(ArrIndex)) = True) Then
            PubInt自動車税開始月(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt自動車税開始月(ArrIndex) & "" & Space(1)))       '自動車税月割額 開始月
        If Trim(PubDec自動車税額(ArrIndex) & Space(1)) = "" Then
            PubDec自動車税額(ArrIndex) = 0                                 '自動車税額
        End If
        If Not (IsNumeric(PubDec自動車税額(ArrIndex)) = True) Then
            PubDec自動車税額(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec自動車税額(ArrIndex) & "" & Space(1)))    '自動車税額
        If Trim(PubDec自動車取得税(ArrIndex) & Space(1)) = "" Then
            PubDec自動車取得税(ArrIndex) = 0                               '自動車取得税
        End If
        If Not (IsNumeric(PubDec自動車取得税(ArrIndex)) = True) Then
            PubDec自動車取得税(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec自動車取得税(ArrIndex) & "" & Space(1)))    '自動車取得税
        If Trim(PubDec自動車重量税(ArrIndex) & Space(1)) = "" Then
            PubDec自動車重量税(ArrIndex) = 0                               '自動車重量税
        End If
        If Not (IsNumeric(PubDec自動車重量税(ArrIndex)) = True) Then
            PubDec自動車重量税(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec自動車重量税(ArrIndex) & "" & Space(1)))   '自動車重量税
        If Trim(PubDec下取車未納自動車税(ArrIndex) & Space(1)) = "" Then
            PubDec下取車未納自動車税(ArrIndex) = 0                    '下取車未納自動車税
        End If
        If Not (IsNumeric(PubDec下取車未納自動車税(ArrIndex)) = True) Then
            PubDec下取車未納自動車税(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec下取車未納自動車税(ArrIndex) & "" & Space(1)))      '下取車未納自動車税
        If Trim(PubDec自賠責保険料(ArrIndex) & Space(1)) = "" Then
            PubDec自賠責保険料(ArrIndex) = 0                               '自賠責保険料
        End If
        If Not (IsNumeric(PubDec自賠責保険料(ArrIndex)) = True) Then
            PubDec自賠責保険料(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec自賠責保険料(ArrIndex) & "" & Space(1)))    '自賠責保険料
        ' Only blank or non-numeric values are replaced, so a negative or fractional month count
        ' passes IsNumeric and is written unchanged.
        If Trim(PubDec自賠責保険月数(ArrIndex) & Space(1)) = "" Then
            PubDec自賠責保険月数(ArrIndex) = 0                              '自賠責保険月数
        End If
        If Not (IsNumeric(PubDec自賠責保険月数(ArrIndex)) = True) Then
            PubDec自賠責保険月数(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec自賠責保険月数(ArrIndex) & "" & Space(1)))    '自賠責保険月数
        If Trim(PubDecJAF(ArrIndex) & Space(1)) = "" Then
            PubDecJAF(ArrIndex) = 0                                             'ＪＡＦ　抜きケース？
        End If
        If Not (IsNumeric(PubDecJAF(ArrIndex)) = True) Then
            PubDecJAF(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecJAF(ArrIndex) & "" & Space(1)))        'ＪＡＦ　抜きケース？
        ' The insurance type, age and the personal and property class lines are text written as
        ' stored; the numeric kind, deductible and amount lines between them get the 0 default.
        objStreamW.WriteLine(Trim(PubStr任意保険種類(ArrIndex) & "" & Space(1)))       '任意保険種類
        If Trim(PubDec任意車両免責(ArrIndex) & Space(1)) = "" Then
            PubDec任意車両免責(ArrIndex) = 0                             '任意車両免責
        End If
        If Not (IsNumeric(PubDec任意車両免責(ArrIndex)) = True) Then
            PubDec任意車両免責(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec任意車両免責(ArrIndex) & "" & Space(1)))      '任意車両免責
        If Trim(PubInt任意車両種類(ArrIndex) & Space(1)) = "" Then
            PubInt任意車両種類(ArrIndex) = 0                                    '任意車両種類
        End If
        If Not (IsNumeric(PubInt任意車両種類(ArrIndex)) = True) Then
            PubInt任意車両種類(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt任意車両種類(ArrIndex) & "" & Space(1)))        '任意車両種類
        If Trim(PubDec任意車両保険金(ArrIndex) & Space(1)) = "" Then
            PubDec任意車両保険金(ArrIndex) = 0                                '任意車両保険金
        End If
        If Not (IsNumeric(PubDec任意車両保険金(ArrIndex)) = True) Then
            PubDec任意車両保険金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec任意車両保険金(ArrIndex) & "" & Space(1)))      '任意車両保険金
        objStreamW.WriteLine(Trim(PubStr任意保険年齢(ArrIndex) & "" & Space(1)))     '任意保険年齢 
        objStreamW.WriteLine(Trim(PubStr任意対人区分(ArrIndex) & "" & Space(1)))      '任意対人区分
        If Trim(PubInt任意対人種類(ArrIndex) & Space(1)) = "" Then
            PubInt任意対人種類(ArrIndex) = 0                                              ' 任意対人種類
        End If
        If Not (IsNumeric(PubInt任意対人種類(ArrIndex)) = True) Then
            PubInt任意対人種類(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt任意対人種類(ArrIndex) & "" & Space(1)))       ' 任意対人種類
        If Trim(PubDec任意対人保険金(ArrIndex) & Space(1)) = "" Then
            PubDec任意対人保険金(ArrIndex) = 0                                        '任意対人保険金
        End If
        If Not (IsNumeric(PubDec任意対人保険金(ArrIndex)) = True) Then
            PubDec任意対人保険金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec任意対人保険金(ArrIndex) & "" & Space(1)))      '任意対人保険金
        objStreamW.WriteLine(Trim(PubStr任意対物区分(ArrIndex) & "" & Space(1)))      '任意対物区分
        If Trim(PubDec任意対物免責(ArrIndex) & Space(1)) = "" Then
            PubDec任意対物免責(ArrIndex) = 0                                     '任意対物免責
        End If
        If Not (IsNumeric(PubDec任意対物免責(ArrIndex)) = True) Then
            PubDec任意対物免責(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec任意対物免責(ArrIndex) & "" & Space(1)))      ' 任意対物免責
        If Trim(PubInt任意対物種類(ArrIndex) & Space(1)) = "" Then
            PubInt任意対物種類(ArrIndex) = 0                                     '任意対物種類
        End If
        If Not (IsNumeric(PubInt任意対物種類(ArrIndex)) = True) Then
            PubInt任意対物種類(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt任意対物種類(ArrIndex) & "" & Space(1)))        ' 任意対物種類
        If Trim(PubDec任意対物保険金(ArrIndex) & Space(1)) = "" Then
            PubDec任意対物保険金(ArrIndex) = 0                               '任意対物保険金
        End If
        If Not (IsNumeric(PubDec任意対物保険金(ArrIndex)) = True) Then
            PubDec任意対物保険金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec任意対物保険金(ArrIndex) & "" & Space(1)))   ' 任意対物保険金
        If Trim(PubInt任意搭乗者種類(ArrIndex) & Space(1)) = "" Then
            PubInt任意搭乗者種類(ArrIndex) = 0                                      ' 任意搭乗者種類
        End If
        If Not (IsNumeric(PubInt任意搭乗者種類(ArrIndex)) = True) Then
            PubInt任意搭乗者種類(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt任意搭乗者種類(ArrIndex) & "" & Space(1)))        ' 任意搭乗者種類
        If Trim(PubDec任意搭乗者保険金(ArrIndex) & Space(1)) = "" Then
            PubDec任意搭乗者保険金(ArrIndex) = 0                            '任意搭乗者保険金
        End If
        If Not (IsNumeric(PubDec任意搭乗者保険金(ArrIndex)) = True) Then
            PubDec任意搭乗者保険金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec任意搭乗者保険金(ArrIndex) & "" & Space(1)))      '任意搭乗者保険金
        ' The insurance total is written as held in its array after defaulting; it is not
        ' recomputed from the coverage amounts above.
        If Trim(PubDecW任意保険金合計(ArrIndex) & Space(1)) = "" Then
            PubDecW任意保険金合計(ArrIndex) = 0                            '任意保険金合計
        End If
        If Not (IsNumeric(PubDecW任意保険金合計(ArrIndex)) = True) Then
            PubDecW任意保険金合計(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW任意保険金合計(ArrIndex) & "" & Space(1)))      '任意保険金合計
        ' The overall tax amounts and the grand total are likewise taken from the arrays and not
        ' recalculated here. They agree with the item amounts only if the caller computed them
        ' beforehand.
        If Trim(PubDecShohiyoAllTotalKin(ArrIndex) & Space(1)) = "" Then
            PubDecShohiyoAllTotalKin(ArrIndex) = 0                         '総額にかかる消費税相当額
        End If
        If Not (IsNumeric(PubDecShohiyoAllTotalKin(ArrIndex)) = True) Then
            PubDecShohiyoAllTotalKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShohiyoAllTotalKin(ArrIndex) & "" & Space(1)))      '総額にかかる消費税相当額          
        If Trim(PubDecTaxAllTotalKin(ArrIndex) & Space(1)) = "" Then
            PubDecTaxAllTotalKin(ArrIndex) = 0                               '消費税額（計）
        End If
        If Not (IsNumeric(PubDecTaxAllTotalKin(ArrIndex)) = True) Then
            PubDecTaxAllTotalKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecTaxAllTotalKin(ArrIndex) & "" & Space(1)))      '消費税額（計）
        If Trim(PubDecSogokeiKin(ArrIndex) & Space(1)) = "" Then
            PubDecSogokeiKin(ArrIndex) = 0                          '総合計/お見積金額
        End If
        If Not (IsNumeric(PubDecSogokeiKin(ArrIndex)) = True) Then
            PubDecSogokeiKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecSogokeiKin(ArrIndex) & "" & Space(1)))    '総合計/お見積金額

        ' The payment section starts here. Cash and application money are defaulted to 0, and the
        ' application money date after them follows the date rule.
        If Trim(PubDecW現金(ArrIndex) & Space(1)) = "" Then
            PubDecW現金(ArrIndex) = 0                                                 '現金
        End If
        If Not (IsNumeric(PubDecW現金(ArrIndex)) = True) Then
            PubDecW現金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW現金(ArrIndex) & "" & Space(1)))
        If Trim(PubDecW申込金(ArrIndex) & Space(1)) = "" Then
            PubDecW申込金(ArrIndex) = 0                                                 '申込金
        End If
        If Not (IsNumeric(PubDecW申込金(ArrIndex)) = True) Then
            PubDecW申込金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW申込金(ArrIndex) & "" & Space(1)))
        If MidaVoStringProc.P_IsDate(Trim(PubStr申込金日付(ArrIndex) & Space(1))) = True Then   '申込金入金日付
            PubStr申込金日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr申込金日付(ArrIndex), 0)
        Else
            PubStr申込金日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr申込金日付(ArrIndex) & "" & Space(1)))         '申込金入金日付
        If Trim(PubDecW下取車査定額(ArrIndex) & Space(1)) = "" Then
            PubDecW下取車査定額(ArrIndex) = 0                        '下取車査定額
        End If
        If Not (IsNumeric(PubDecW下取車査定額(ArrIndex)) = True) Then
            PubDecW下取車査定額(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW下取車査定額(ArrIndex) & "" & Space(1)))         '下取車査定額
        If Trim(PubDecW下取車価格(ArrIndex) & Space(1)) = "" Then
            PubDecW下取車価格(ArrIndex) = 0                         '下取車価格
        End If
        If Not (IsNumeric(PubDecW下取車価格(ArrIndex)) = True) Then
            PubDecW下取車価格(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW下取車価格(ArrIndex) & "" & Space(1)))        '下取車価格
        ' The taxable-business class is text written without a check, between the trade-in price
        ' and the trade-in tax amount.
        objStreamW.WriteLine(Trim(PubStr課税事業者区分(ArrIndex) & "" & Space(1)))       '課税事業者区分

        If Trim(PubDecShitadorishaTaxKin(ArrIndex) & Space(1)) = "" Then
            PubDecShitadorishaTaxKin(ArrIndex) = 0                '下取車消費税額
        End If
        If Not (IsNumeric(PubDecShitadorishaTaxKin(ArrIndex)) = True) Then
            PubDecShitadorishaTaxKin(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShitadorishaTaxKin(ArrIndex) & "" & Space(1)))         '下取車消費税額
        If Trim(PubDecW下取車残債額(ArrIndex) & Space(1)) = "" Then
            PubDecW下取車残債額(ArrIndex) = 0                                   '下取車残債額
        End If
        If Not (IsNumeric(PubDecW下取車残債額(ArrIndex)) = True) Then
            PubDecW下取車残債額(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW下取車残債額(ArrIndex) & "" & Space(1)))          '下取車残債額
        If Trim(PubDecW頭金合計(ArrIndex) & Space(1)) = "" Then
            PubDecW頭金合計(ArrIndex) = 0                            '頭金
        End If
        If Not (IsNumeric(PubDecW頭金合計(ArrIndex)) = True) Then
            PubDecW頭金合計(ArrIndex) = 0
        End If
        ' The down payment total is written as held after defaulting; it is not derived here from
        ' cash, application money or the trade-in price.
        objStreamW.WriteLine(Trim(PubDecW頭金合計(ArrIndex) & "" & Space(1)))           '頭金
        If Trim(PubDecW割賦元金(ArrIndex) & Space(1)) = "" Then
            PubDecW割賦元金(ArrIndex) = 0                                 '割賦元金
        End If
        If Not (IsNumeric(PubDecW割賦元金(ArrIndex)) = True) Then
            PubDecW割賦元金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW割賦元金(ArrIndex) & "" & Space(1)))          '割賦元金
        If Trim(PubDecW割賦手数料(ArrIndex) & Space(1)) = "" Then
            PubDecW割賦手数料(ArrIndex) = 0                                '割賦手数料
        End If
        If Not (IsNumeric(PubDecW割賦手数料(ArrIndex)) = True) Then
            PubDecW割賦手数料(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW割賦手数料(ArrIndex) & "" & Space(1)))          '割賦手数料
        ' The spare payment-condition field is plain text and is not checked.
        objStreamW.WriteLine(Trim(PubStrW支払条件予備(ArrIndex) & "" & Space(1)))         '支払条件予備

        If Trim(PubDecWご予算(ArrIndex) & Space(1)) = "" Then
            PubDecWご予算(ArrIndex) = 0                    'ご予算
        End If
        If Not (IsNumeric(PubDecWご予算(ArrIndex)) = True) Then
            PubDecWご予算(ArrIndex) = 0
        End If
        ' The budget, payment total and payment count each receive the 0 default.
        objStreamW.WriteLine(Trim(PubDecWご予算(ArrIndex) & "" & Space(1)))       'ご予算
        If Trim(PubDecW支払金合計(ArrIndex) & Space(1)) = "" Then
            PubDecW支払金合計(ArrIndex) = 0                            '支払金合計
        End If
        If Not (IsNumeric(PubDecW支払金合計(ArrIndex)) = True) Then
            PubDecW支払金合計(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW支払金合計(ArrIndex) & "" & Space(1)))          '支払金合計
        If Trim(PubIntW支払回数(ArrIndex) & Space(1)) = "" Then
            PubIntW支払回数(ArrIndex) = 0                                             '支払回数
        End If
        If Not (IsNumeric(PubIntW支払回数(ArrIndex)) = True) Then
            PubIntW支払回数(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW支払回数(ArrIndex) & "" & Space(1)))        '支払回数
        ' Each installment amount is followed by its count. The first, second and bonus-month
        ' pairs are written in that order, and each element is defaulted to 0 on its own.
        If Trim(PubDecW第1回分割支払金(ArrIndex) & Space(1)) = "" Then
            PubDecW第1回分割支払金(ArrIndex) = 0                       '分割支払金 (1)
        End If
        If Not (IsNumeric(PubDecW第1回分割支払金(ArrIndex)) = True) Then
            PubDecW第1回分割支払金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW第1回分割支払金(ArrIndex) & "" & Space(1)))         '分割支払金 (1)
        If Trim(PubIntW第1回分割支払回数(ArrIndex) & Space(1)) = "" Then
            PubIntW第1回分割支払回数(ArrIndex) = 0                      '分割支払回数 (1) 
        End If
        If Not (IsNumeric(PubIntW第1回分割支払回数(ArrIndex)) = True) Then
            PubIntW第1回分割支払回数(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW第1回分割支払回数(ArrIndex) & "" & Space(1)))        '分割支払回数 (1) 
        If Trim(PubDecW第2回分割支払金(ArrIndex) & Space(1)) = "" Then
            PubDecW第2回分割支払金(ArrIndex) = 0                                  '分割支払金 (2)
        End If
        If Not (IsNumeric(PubDecW第2回分割支払金(ArrIndex)) = True) Then
            PubDecW第2回分割支払金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW第2回分割支払金(ArrIndex) & "" & Space(1)))         '分割支払金 (2)
        If Trim(PubIntW第2回分割支払回数(ArrIndex) & Space(1)) = "" Then
            PubIntW第2回分割支払回数(ArrIndex) = 0                          '分割支払回数 (2) 
        End If
        If Not (IsNumeric(PubIntW第2回分割支払回数(ArrIndex)) = True) Then
            PubIntW第2回分割支払回数(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW第2回分割支払回数(ArrIndex) & "" & Space(1)))        '分割支払回数 (2) 
        If Trim(PubDecW賞与月加算分割支払金(ArrIndex) & Space(1)) = "" Then
            PubDecW賞与月加算分割支払金(ArrIndex) = 0                   '賞与月加算分割支払金
        End If
        If Not (IsNumeric(PubDecW賞与月加算分割支払金(ArrIndex)) = True) Then
            PubDecW賞与月加算分割支払金(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW賞与月加算分割支払金(ArrIndex) & "" & Space(1)))    '賞与月加算分割支払金
        If Trim(PubIntW賞与月加算分割支払回数(ArrIndex) & Space(1)) = "" Then
            PubIntW賞与月加算分割支払回数(ArrIndex) = 0                              '賞与月加算分割支払回数
        End If
        If Not (IsNumeric(PubIntW賞与月加算分割支払回数(ArrIndex)) = True) Then
            PubIntW賞与月加算分割支払回数(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW賞与月加算分割支払回数(ArrIndex) & "" & Space(1)))        '賞与月加算分割支払回数

        ' The payment method class is text and is not checked.
        objStreamW.WriteLine(Trim(PubStrW支払方法区分(ArrIndex) & "" & Space(1)))        '支払方法区分
        If Trim(PubIntW分割払種類(ArrIndex) & Space(1)) = "" Then
            ' A blank installment kind becomes 1 instead of 0, because Fix of the text 1 converts
            ' it to the number 1. There is no IsNumeric step for this field, so non-blank,
            ' non-numeric text is written as it stands.
            PubIntW分割払種類(ArrIndex) = Fix("1")
        End If
        objStreamW.WriteLine(Trim(PubIntW分割払種類(ArrIndex) & "" & Space(1)))        '分割払種類
        If Trim(PubIntW支払回数2(ArrIndex) & Space(1)) = "" Then
            PubIntW支払回数2(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW支払回数2(ArrIndex)) = True) Then
            PubIntW支払回数2(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW支払回数2(ArrIndex) & "" & Space(1)))          '支払回数
        '20120425 追加---------------------------START-
        objStreamW.WriteLine(Trim(PubStrW支払開始日付(ArrIndex) & "" & Space(1)))          '支払期間（開始日）
        ' The payment start date above and the end date here are written as plain text. Unlike the
        ' other dates, they do not go through P_IsDate or P_DateFormat2, so their format is
        ' whatever the array holds.
        objStreamW.WriteLine(Trim(PubStrW支払満了日付(ArrIndex) & "" & Space(1)))          '支払期間（満了日）
        '20120425 追加-----------------------------END-
        If Trim(PubStrW支払日(ArrIndex) & Space(1)) = "" Then
            PubStrW支払日(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubStrW支払日(ArrIndex)) = True) Then
            PubStrW支払日(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubStrW支払日(ArrIndex) & "" & Space(1)))           '支払日
        ' The bank and branch names are free text and are not checked.
        objStreamW.WriteLine(Trim(PubStrW金融機関名(ArrIndex) & "" & Space(1)))        '金融機関名
        objStreamW.WriteLine(Trim(PubStrW金融機関支店名(ArrIndex) & "" & Space(1)))      '金融機関支店名
        ' Bonus months 1 and 2 are only checked for being numeric; their values are not limited to
        ' valid months here.
        If Trim(PubIntWボーナス返済月1(ArrIndex) & Space(1)) = "" Then
            PubIntWボーナス返済月1(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntWボーナス返済月1(ArrIndex)) = True) Then
            PubIntWボーナス返済月1(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntWボーナス返済月1(ArrIndex) & "" & Space(1)))       'ボーナス返済月1
        If Trim(PubIntボーナス返済月2(ArrIndex) & Space(1)) = "" Then
            PubIntボーナス返済月2(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntボーナス返済月2(ArrIndex)) = True) Then
            PubIntボーナス返済月2(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntボーナス返済月2(ArrIndex) & "" & Space(1)))        'ボーナス返済月2

        ' The trade-in vehicle identity lines, from name to registration number 2, are text
        ' written without checks.
        objStreamW.WriteLine(Trim(PubStr下取車名(ArrIndex) & "" & Space(1)))         '下取車名
        objStreamW.WriteLine(Trim(PubStr下取車種(ArrIndex) & "" & Space(1)))          '下取車種
        objStreamW.WriteLine(Trim(PubStr下取車年式元号(ArrIndex) & "" & Space(1)))       '下取車年式 元号 
        objStreamW.WriteLine(Trim(PubStr下取車年式(ArrIndex) & "" & Space(1)))        '下取車年式 (西暦)
        objStreamW.WriteLine(Trim(PubStr下取車型式(ArrIndex) & "" & Space(1)))         '型式
        objStreamW.WriteLine(Trim(PubStr下取車車台番号(ArrIndex) & "" & Space(1)))       '下取車車台番号
        objStreamW.WriteLine(Trim(PubStr下取車陸運局(ArrIndex) & "" & Space(1)))        '下取車陸運局
        objStreamW.WriteLine(Trim(PubStr下取車番号1(ArrIndex) & "" & Space(1)))        '下取車・登録番号1
        objStreamW.WriteLine(Trim(PubStr下取車記号(ArrIndex) & "" & Space(1)))          '下取車・登録番号(記号)
        objStreamW.WriteLine(Trim(PubStr下取車番号2(ArrIndex) & "" & Space(1)))        '下取車・登録番号2
        ' The mileage gets the 0 default; a value of 0 is written as 0, not as an empty line.
        If Trim(PubInt下取車走行距離(ArrIndex) & Space(1)) = "" Then
            PubInt下取車走行距離(ArrIndex) = 0      '下取車走行距離数 1999/09/06 change  PubInt下取車走行距離 = 0 の時 PubInt下取車走行距離(Index)= 0
        End If
        If Not (IsNumeric(PubInt下取車走行距離(ArrIndex)) = True) Then          '下取車走行距離数
            PubInt下取車走行距離(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt下取車走行距離(ArrIndex) & "" & Space(1)))         '下取車走行距離数
        ' The trade-in assessment date and inspection expiry below both use the date rule, so both
        ' are normalised in the array.
        If MidaVoStringProc.P_IsDate(Trim(PubStr下取車査定日(ArrIndex) & Space(1))) = True Then  '下取車査定日
            PubStr下取車査定日(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr下取車査定日(ArrIndex), 0)
        Else
            PubStr下取車査定日(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr下取車査定日(ArrIndex) & "" & Space(1)))          '下取車査定日
        '   20081006 add
        If MidaVoStringProc.P_IsDate(Trim(PubStr下取車車検満了日(ArrIndex) & Space(1))) = True Then
            PubStr下取車車検満了日(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr下取車車検満了日(ArrIndex), 0)
        Else
            PubStr下取車車検満了日(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr下取車車検満了日(ArrIndex) & "" & Space(1)))         '下取車車検満了日
        ' The owner, user and remaining-debt payment method of the trade-in are text lines written
        ' unchanged.
        objStreamW.WriteLine(Trim(PubStrW下取車所有者名(ArrIndex) & "" & Space(1)))       '下取車所有者名
        objStreamW.WriteLine(Trim(PubStrW下取車使用者名(ArrIndex) & "" & Space(1)))        '下取車使用者名
        objStreamW.WriteLine(Trim(PubStrW下取車残債支払方法(ArrIndex) & "" & Space(1)))     '下取車残債支払方法
        If Trim(PubDecW下取車自賠責未経過額(ArrIndex) & Space(1)) = "" Then
            PubDecW下取車自賠責未経過額(ArrIndex) = 0                  '下取車自賠責未経過額　//20070708 add
        End If
        If Not (IsNumeric(PubDecW下取車自賠責未経過額(ArrIndex)) = True) Then
            PubDecW下取車自賠責未経過額(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW下取車自賠責未経過額(ArrIndex) & "" & Space(1)))         '下取車自賠責未経過額 // 20070708 add
        If Trim(PubDecW下取車自動車税未経過額(ArrIndex) & Space(1)) = "" Then
            PubDecW下取車自動車税未経過額(ArrIndex) = 0                              '下取車自動車税未経過額 //20070924 add
        End If
        If Not (IsNumeric(PubDecW下取車自動車税未経過額(ArrIndex)) = True) Then
            PubDecW下取車自動車税未経過額(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecW下取車自動車税未経過額(ArrIndex) & "" & Space(1)))         '下取車自動車税未経過額
        ' The registration holder and referrer names, postcodes and addresses are text written as
        ' stored.
        objStreamW.WriteLine(Trim(PubStrW登録名義人(ArrIndex) & "" & Space(1)))         '登録名義人
        objStreamW.WriteLine(Trim(PubStrW登録名義人_POST_NO(ArrIndex) & "" & Space(1)))        '登録名義人：郵便番号
        objStreamW.WriteLine(Trim(PubStrW登録名義人住所(ArrIndex) & "" & Space(1)))        '登録名義人：住所
        objStreamW.WriteLine(Trim(PubStrW紹介者名(ArrIndex) & "" & Space(1)))        '紹介者名
        objStreamW.WriteLine(Trim(PubStrW紹介者_POST_NO(ArrIndex) & "" & Space(1)))        '紹介者：郵便番号
        objStreamW.WriteLine(Trim(PubStrW紹介者住所(ArrIndex) & "" & Space(1)))        '紹介者：住所
        ' The remarks are written as held. Trim removes only spaces, so a value containing line
        ' breaks would add lines to the file and shift every field after it; values must stay on
        ' one line.
        objStreamW.WriteLine(Trim(PubStrW備考(ArrIndex) & "" & Space(1)))        '備考
        ' The seven document flags, from seal certificate to transfer certificate, each get the 0
        ' default, so a missing flag is written as 0.
        If Trim(PubIntW印鑑証明書(ArrIndex) & Space(1)) = "" Then
            PubIntW印鑑証明書(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW印鑑証明書(ArrIndex)) = True) Then
            PubIntW印鑑証明書(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW印鑑証明書(ArrIndex) & "" & Space(1)))          '印鑑証明書
        If Trim(PubIntW住民票(ArrIndex) & Space(1)) = "" Then
            PubIntW住民票(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW住民票(ArrIndex)) = True) Then
            PubIntW住民票(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW住民票(ArrIndex) & "" & Space(1)))         '住民票
        If Trim(PubIntW下取車納税証明(ArrIndex) & Space(1)) = "" Then
            PubIntW下取車納税証明(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW下取車納税証明(ArrIndex)) = True) Then
            PubIntW下取車納税証明(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW下取車納税証明(ArrIndex) & "" & Space(1)))        '下取車納税証明
        If Trim(PubIntW保証人印鑑証明(ArrIndex) & Space(1)) = "" Then
            PubIntW保証人印鑑証明(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW保証人印鑑証明(ArrIndex)) = True) Then
            PubIntW保証人印鑑証明(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW保証人印鑑証明(ArrIndex) & "" & Space(1)))        '保証人印鑑証明
        If Trim(PubIntW自認書_承諾書(ArrIndex) & Space(1)) = "" Then
            PubIntW自認書_承諾書(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW自認書_承諾書(ArrIndex)) = True) Then
            PubIntW自認書_承諾書(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW自認書_承諾書(ArrIndex) & "" & Space(1)))        '自認書_承諾書
        If Trim(PubIntW委任状(ArrIndex) & Space(1)) = "" Then
            PubIntW委任状(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW委任状(ArrIndex)) = True) Then
            PubIntW委任状(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW委任状(ArrIndex) & "" & Space(1)))           '委任状
        If Trim(PubIntW譲渡証明(ArrIndex) & Space(1)) = "" Then
            PubIntW譲渡証明(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW譲渡証明(ArrIndex)) = True) Then
            PubIntW譲渡証明(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW譲渡証明(ArrIndex) & "" & Space(1)))          '譲渡証明
        ' The person in charge is text; the customer number below gets the 0 default.
        objStreamW.WriteLine(Trim(PubStrW担当者(ArrIndex) & "" & Space(1)))
        If Trim(PubIntW顧客番号(ArrIndex) & Space(1)) = "" Then
            PubIntW顧客番号(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW顧客番号(ArrIndex)) = True) Then
            PubIntW顧客番号(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW顧客番号(ArrIndex) & "" & Space(1)))         '顧客番号
        ' The customer name, reading, postcode, addresses, phone number and fax number are text
        ' written unchanged.
        objStreamW.WriteLine(Trim(PubStrW氏名(ArrIndex) & "" & Space(1)))
        objStreamW.WriteLine(Trim(PubStrW氏名カナ(ArrIndex) & "" & Space(1)))
        objStreamW.WriteLine(Trim(PubStrW郵便番号(ArrIndex) & "" & Space(1)))
        objStreamW.WriteLine(Trim(PubStrW住所1(ArrIndex) & "" & Space(1)))     '住所1
        objStreamW.WriteLine(Trim(PubStrW住所2(ArrIndex) & "" & Space(1)))      '住所2
        objStreamW.WriteLine(Trim(PubStrW電話番号(ArrIndex) & "" & Space(1)))   '電話番号
        objStreamW.WriteLine(Trim(PubStrWFAX番号(ArrIndex) & "" & Space(1)))    'FAX番号
        ' The sales date, installment principal payment date, cash payment date and payment
        ' completion date each go through the date rule.
        If MidaVoStringProc.P_IsDate(Trim(PubStrW売上日付(ArrIndex) & Space(1))) = True Then   '売上日付
            PubStrW売上日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStrW売上日付(ArrIndex), 0)
        Else
            PubStrW売上日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStrW売上日付(ArrIndex) & "" & Space(1)))          '売上日付
        If MidaVoStringProc.P_IsDate(Trim(PubStrW割賦元金入金日付(ArrIndex) & Space(1))) = True Then
            PubStrW割賦元金入金日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStrW割賦元金入金日付(ArrIndex), 0)
        Else
            PubStrW割賦元金入金日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStrW割賦元金入金日付(ArrIndex) & "" & Space(1)))        '割賦元金入金日付
        If MidaVoStringProc.P_IsDate(Trim(PubStr現金入金日付(ArrIndex) & Space(1))) = True Then   '現金入金日付
            PubStr現金入金日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStr現金入金日付(ArrIndex), 0)
        Else
            PubStr現金入金日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStr現金入金日付(ArrIndex) & "" & Space(1)))      '現金入金日付
        If MidaVoStringProc.P_IsDate(Trim(PubStrW入金完了日付(ArrIndex) & Space(1))) = True Then   '入金完了日付
            PubStrW入金完了日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStrW入金完了日付(ArrIndex), 0)
        Else
            PubStrW入金完了日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStrW入金完了日付(ArrIndex) & "" & Space(1)))         '入金完了日付
        ' The equipment fields, from air conditioner to the three other entries, are text written
        ' as held, so whatever marker the caller stores passes straight into the file.
        objStreamW.WriteLine(Trim(PubStrWE_AC(ArrIndex) & "" & Space(1)))   'エアコン
        objStreamW.WriteLine(Trim(PubStrWE_ABS(ArrIndex) & "" & Space(1)))  'ABS
        objStreamW.WriteLine(Trim(PubStrWE_PS(ArrIndex) & "" & Space(1)))   'PS
        objStreamW.WriteLine(Trim(PubStrWE_PW(ArrIndex) & "" & Space(1)))   'PW
        objStreamW.WriteLine(Trim(PubStrWE_AW(ArrIndex) & "" & Space(1)))   'AW
        objStreamW.WriteLine(Trim(PubStrWE_ST(ArrIndex) & "" & Space(1)))   'ST
        objStreamW.WriteLine(Trim(PubStrWE_TV(ArrIndex) & "" & Space(1)))   'TV
        objStreamW.WriteLine(Trim(PubStrWE_AB(ArrIndex) & "" & Space(1)))   'エアバッグ
        objStreamW.WriteLine(Trim(PubStrWE_FOG(ArrIndex) & "" & Space(1)))  'フォグランプ
        objStreamW.WriteLine(Trim(PubStrWE_1(ArrIndex) & "" & Space(1)))    'その他1
        objStreamW.WriteLine(Trim(PubStrWE_2(ArrIndex) & "" & Space(1)))    'その他2
        objStreamW.WriteLine(Trim(PubStrWE_3(ArrIndex) & "" & Space(1)))    'その他3
        ' The creation and update dates are single module-level values, not arrays, so they do not
        ' depend on ArrIndex. They still follow the date rule and are overwritten in place.
        If MidaVoStringProc.P_IsDate(Trim(PubStrW作成日付 & Space(1))) = True Then
            PubStrW作成日付 = MidaVoStringProc.P_DateFormat2(PubStrW作成日付, 0)
        Else
            PubStrW作成日付 = ""
        End If
        objStreamW.WriteLine(Trim(PubStrW作成日付 & "" & Space(1)))    '作成日付
        ' The creator and updater names are written unchanged.
        objStreamW.WriteLine(Trim(PubStrW作成者 & "" & Space(1)))      '作成者
        If MidaVoStringProc.P_IsDate(Trim(PubStrW更新日付 & Space(1))) = True Then
            PubStrW更新日付 = MidaVoStringProc.P_DateFormat2(PubStrW更新日付, 0)
        Else
            PubStrW更新日付 = ""
        End If
        objStreamW.WriteLine(Trim(PubStrW更新日付 & "" & Space(1)))  '更新日付
        objStreamW.WriteLine(Trim(PubStrW更新者 & "" & Space(1)))    '更新者
        ' The type designation number and the classification text are not checked.
        objStreamW.WriteLine(Trim(PubStr型式指定番号(ArrIndex) & "" & Space(1)))        '型式指定番号
        objStreamW.WriteLine(Trim(PubStrW類別(ArrIndex) & "" & Space(1)))               '2006/10/05 追加 仕入先名　(追加で入力可能へ 2006/10/05)
        ' The staff code is defaulted to 0 when blank or non-numeric. It is written after the
        ' classification and before the installment contract number.
        If Trim(PubInt担当者CODE(ArrIndex) & Space(1)) = "" Then                           '2008/11/19 担当者Codeの有無
            PubInt担当者CODE(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubInt担当者CODE(ArrIndex)) = True) Then
            PubInt担当者CODE(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt担当者CODE(ArrIndex) & "" & Space(1)))         '担当者CODE
        objStreamW.WriteLine(Trim(PubStrW割賦契約NO(ArrIndex) & "" & Space(1)))        '割賦契約NO
        ' The trade-in collection date follows the date rule.
        If MidaVoStringProc.P_IsDate(Trim(PubStrW下取車引取日付(ArrIndex) & Space(1))) = True Then    '下取り営業所引き取り
            PubStrW下取車引取日付(ArrIndex) = MidaVoStringProc.P_DateFormat2(PubStrW下取車引取日付(ArrIndex), 0)
        Else
            PubStrW下取車引取日付(ArrIndex) = ""
        End If
        objStreamW.WriteLine(Trim(PubStrW下取車引取日付(ArrIndex) & "" & Space(1)))         '下取り営業所引き取り
        ' The back margin and the bonus normal count below each get the 0 default.
        If Trim(PubDec割賦バックマージン(ArrIndex) & Space(1)) = "" Then
            PubDec割賦バックマージン(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubDec割賦バックマージン(ArrIndex)) = True) Then
            PubDec割賦バックマージン(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec割賦バックマージン(ArrIndex) & "" & Space(1)))          '割賦バックマージン
        If Trim(PubIntW賞与通常回数(ArrIndex) & Space(1)) = "" Then
            PubIntW賞与通常回数(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW賞与通常回数(ArrIndex)) = True) Then
            PubIntW賞与通常回数(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW賞与通常回数(ArrIndex) & "" & Space(1)))          '賞与通常回数
        ' The cash-received flag is written as stored, with no default, so a blank value gives an
        ' empty line. The vehicle category, use and private or business class after it are also
        ' unchecked text.
        objStreamW.WriteLine(Trim(PubDecW現金入金有無FLG(ArrIndex) & "" & Space(1)))        '現金入金有無FLG
        objStreamW.WriteLine(Trim(PubStrW自動車種別(ArrIndex) & "" & Space(1)))        '自動車種別
        objStreamW.WriteLine(Trim(PubStrW用途(ArrIndex) & "" & Space(1)))               '用途
        objStreamW.WriteLine(Trim(PubStrW自家_事業区分(ArrIndex) & "" & Space(1)))      '自家_事業区分
        ' The maximum load, the two gross weights and the two capacities each get the 0 default.
        If Trim(PubIntW最大積載量(ArrIndex) & Space(1)) = "" Then
            PubIntW最大積載量(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW最大積載量(ArrIndex)) = True) Then
            PubIntW最大積載量(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW最大積載量(ArrIndex) & "" & Space(1)))        '最大積載量
        If Trim(PubIntW車両総重量1(ArrIndex) & Space(1)) = "" Then
            PubIntW車両総重量1(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW車両総重量1(ArrIndex)) = True) Then
            PubIntW車両総重量1(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW車両総重量1(ArrIndex) & "" & Space(1)))       '車両総重量１
        If Trim(PubIntW車両総重量2(ArrIndex) & Space(1)) = "" Then
            PubIntW車両総重量2(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubIntW車両総重量2(ArrIndex)) = True) Then
            PubIntW車両総重量2(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubIntW車両総重量2(ArrIndex) & "" & Space(1)))       '車両総重量２
        If Trim(PubInt乗車定員1(ArrIndex) & Space(1)) = "" Then
            PubInt乗車定員1(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubInt乗車定員1(ArrIndex)) = True) Then
            PubInt乗車定員1(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt乗車定員1(ArrIndex) & "" & Space(1)))         '乗車定員1
        If Trim(PubInt乗車定員2(ArrIndex) & Space(1)) = "" Then
            PubInt乗車定員2(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubInt乗車定員2(ArrIndex)) = True) Then
            PubInt乗車定員2(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubInt乗車定員2(ArrIndex) & "" & Space(1)))         '乗車定員2
        ' The order number is written a second time here. It appears both as the first value after
        ' the header and at this position, and both lines come from the same element.
        objStreamW.WriteLine(Trim(PubStr注文番号(ArrIndex) & "" & Space(1)))   '注文番号
        ' The accessory block has 18 rows, index 0 to 17, each written as five lines: name, code,
        ' quantity, unit price and amount, giving 90 lines. Rows are written even when empty, so
        ' the block length never changes. An empty row becomes an empty name line followed by four
        ' lines of 0.
        For IntDoor = 0 To 17
            ' The name is text and is not checked; the four lines after it get the 0 default for
            ' each row.
            objStreamW.WriteLine(Trim(PubStrFusokuhinNm(ArrIndex, IntDoor) & "" & Space(1)))        'セット品数_商品名
            If Trim(PubStrFusokuhinCD(ArrIndex, IntDoor) & Space(1)) = "" Then
                PubStrFusokuhinCD(ArrIndex, IntDoor) = 0
            End If
            If Not (IsNumeric(PubStrFusokuhinCD(ArrIndex, IntDoor)) = True) Then
                PubStrFusokuhinCD(ArrIndex, IntDoor) = 0
            End If
            objStreamW.WriteLine(Trim(PubStrFusokuhinCD(ArrIndex, IntDoor) & "" & Space(1)))        'セット品数_コード
            If Trim(PubStrFusokuhinSU(ArrIndex, IntDoor) & Space(1)) = "" Then
                PubStrFusokuhinSU(ArrIndex, IntDoor) = 0
            End If
            If Not (IsNumeric(PubStrFusokuhinSU(ArrIndex, IntDoor)) = True) Then
                PubStrFusokuhinSU(ArrIndex, IntDoor) = 0
            End If
            objStreamW.WriteLine(Trim(PubStrFusokuhinSU(ArrIndex, IntDoor) & "" & Space(1)))        'セット品数_個数
            ' The unit price and the amount are written separately. The amount is taken as stored,
            ' not computed from quantity times unit price.
            If Trim(PubStrFusokuhinUnitPrice(ArrIndex, IntDoor) & Space(1)) = "" Then
                PubStrFusokuhinUnitPrice(ArrIndex, IntDoor) = 0
            End If
            If Not (IsNumeric(PubStrFusokuhinUnitPrice(ArrIndex, IntDoor)) = True) Then
                PubStrFusokuhinUnitPrice(ArrIndex, IntDoor) = 0
            End If
            objStreamW.WriteLine(Trim(PubStrFusokuhinUnitPrice(ArrIndex, IntDoor) & "" & Space(1)))        'セット品数_単価
            If Trim(PubStrFusokuhinMeisaiKin(ArrIndex, IntDoor) & Space(1)) = "" Then
                PubStrFusokuhinMeisaiKin(ArrIndex, IntDoor) = 0
            End If
            If Not (IsNumeric(PubStrFusokuhinMeisaiKin(ArrIndex, IntDoor)) = True) Then
                PubStrFusokuhinMeisaiKin(ArrIndex, IntDoor) = 0
            End If
            objStreamW.WriteLine(Trim(PubStrFusokuhinMeisaiKin(ArrIndex, IntDoor) & "" & Space(1)))        'セット品数_金額
        Next
        ''master には存在しない 
        If Trim(PubDblYobi2TaxRitsu(ArrIndex) & Space(1)) = "" Then
            ' The spare item 2 tax rate gets the 0 default, although it is written after the
            ' accessory block.
            PubDblYobi2TaxRitsu(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubDblYobi2TaxRitsu(ArrIndex)) = True) Then
            PubDblYobi2TaxRitsu(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDblYobi2TaxRitsu(ArrIndex) & "" & Space(1)))    'マスタテーブルからの移行のためのデータ
        ' The installment calculation class defaults to 1, not 0, when blank or non-numeric, so a
        ' missing value is written as 1.
        If Trim(PubIntW割賦計算区分(ArrIndex) & Space(1)) = "" Then
            PubIntW割賦計算区分(ArrIndex) = 1
        End If
        If Not (IsNumeric(PubIntW割賦計算区分(ArrIndex)) = True) Then
            PubIntW割賦計算区分(ArrIndex) = 1
        End If
        objStreamW.WriteLine(Trim(PubIntW割賦計算区分(ArrIndex) & "" & Space(1)))    'マスタテーブルからの移行のためのデータ
        ' The initial tax rate, tax handling and rounding settings are written without any
        ' default; a blank value gives an empty line.
        objStreamW.WriteLine(Trim(PubDbl税率(ArrIndex) & "" & Space(1)))    '初期税率
        objStreamW.WriteLine(Trim(PubInt税処理(ArrIndex) & "" & Space(1)))    '税処理
        objStreamW.WriteLine(Trim(PubInt端数処理(ArrIndex) & "" & Space(1)))    '端数処理
        ' Non-taxable items 3 and 4 repeat the name-then-amount pair layout of items 1 and 2, with
        ' the amount defaulted to 0.
        objStreamW.WriteLine(Trim(PubStr非課税他3名称(ArrIndex) & "" & Space(1)))   '非課税他3
        If Trim(PubDec非課税他3(ArrIndex) & Space(1)) = "" Then
            PubDec非課税他3(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubDec非課税他3(ArrIndex)) = True) Then
            PubDec非課税他3(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec非課税他3(ArrIndex) & "" & Space(1)))     '非課税他3
        objStreamW.WriteLine(Trim(PubStr非課税他4名称(ArrIndex) & "" & Space(1)))   '非課税他4
        If Trim(PubDec非課税他4(ArrIndex) & Space(1)) = "" Then
            PubDec非課税他4(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubDec非課税他4(ArrIndex)) = True) Then
            PubDec非課税他4(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDec非課税他4(ArrIndex) & "" & Space(1)))     '非課税他4
        ' Spare taxable item 4 has its name and amount here. The name of item 1, whose amount was
        ' written much earlier, follows right after it.
        objStreamW.WriteLine(Trim(PubStrShokeihiKazeiYobiNm4(ArrIndex) & "" & Space(1))) '消費税課税予備4
        If Trim(PubDecShokeihiKazeiYobiKin4(ArrIndex) & Space(1)) = "" Then
            PubDecShokeihiKazeiYobiKin4(ArrIndex) = 0
        End If
        If Not (IsNumeric(PubDecShokeihiKazeiYobiKin4(ArrIndex)) = True) Then
            PubDecShokeihiKazeiYobiKin4(ArrIndex) = 0
        End If
        objStreamW.WriteLine(Trim(PubDecShokeihiKazeiYobiKin4(ArrIndex) & "" & Space(1)))    '消費税課税予備4金額
        objStreamW.WriteLine(Trim(PubStrShokeihiKazeiYobiNm1(ArrIndex) & "" & Space(1)))      '消費税課税予備1名称
        ' The last fields, from displacement unit to repair history, are written as stored with no
        ' defaulting, so blank values give empty lines.
        objStreamW.WriteLine(Trim(PubStr排気量単位(ArrIndex) & "" & Space(1)))          '排気量単位
        objStreamW.WriteLine(Trim(PubDblW手数料率(ArrIndex) & "" & Space(1)))         '手数料率
        ' The trade-in agency tax rate and the trade-in recycle amount are also written without
        ' the 0 default, unlike most other rates and amounts in the file.
        objStreamW.WriteLine(Trim(PubDblShitadorishaTaxRitsu(ArrIndex) & "" & Space(1)))     '下取代行消費税率
        objStreamW.WriteLine(Trim(PubDecShitadoriRecycleKin(ArrIndex) & "" & Space(1)))     '下取リサイクル
        objStreamW.WriteLine(Trim(PubStrShuHukuUmu(ArrIndex) & "" & Space(1)))        '修復歴有無
        ' Closing flushes the buffered text to the file; True is returned only after this
        ' succeeds.
        objStreamW.Close()
        ' Exit Function keeps the success path from falling through into the error handler label
        ' below.
        P_WorkWrite = True
        Exit Function

' Reached on any run-time error after the handler was installed, including failure to create the
' file or an index outside an array's bounds. It shows the error text and number in a plain
' message box.
Err_Renamed:
        ' 例外処理
        Call MsgBox(ErrorToString(Err.Number) & vbCr & CStr(Err.Number))                       '例外情報表示
        P_WorkWrite = False
        ' The writer is Nothing when the constructor itself failed, so Close is called only when
        ' the file was opened. Closing flushes the lines already written, so the file then holds
        ' only part of the record.
        If Not objStreamW Is Nothing Then objStreamW.Close()
        Exit Function
    End Function
End Module
