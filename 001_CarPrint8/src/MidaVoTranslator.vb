' Reads the program's data files from PubStrCurrentPath and turns their content into strings and
' counts for the forms: a chassis-number head built from a model string, a text from CarPrn11.dat,
' rate lists from CarPrn01.dat, company details from CarPrn06.dat, print positions from
' CarPrn05.dat, a count of car-type entries from CarPrn16.dat and keyed values from CarPrn17.ini.
' Most readers set a fallback result first, read the file, replace the fallback only with data
' that passes their checks, and show a message through MidaVoMsgBox when an error is caught. Text
' stored as comma-separated character codes is turned back into text with P_StringDecode.
' P_GetPrintMarginInfo calls P_TransGetDefaultFile for one paper type. Several readers open VB
' file number 1, so that number must not be in use when they start.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text
Module MidaVoTranslator

    '■処理概要：型式から車台番号の頭部分取得処理()
    '■関連テーブル：
    '■備考：
    Function P_GetShadaiNoHeadFrmKatashiki(ByVal InStrKatashikiNo As String) As String
        ' Returns the text after the first hyphen with a hyphen appended. For example "ABC-123"
        ' gives "123-", "A-B-C" gives "B-C-", and "ABC" with no hyphen gives just "-". A blank or
        ' Nothing argument returns "".
        Dim wRtnString As String
        Dim IntLoop As Integer
        Dim StrWork As String
        Dim StrOutString As String
        Dim StrWorkChar As String
        Dim BlnHyphen As Boolean

        wRtnString = ""

        ' Adding Space(1) before Trim makes a Nothing argument act as blank, so this check works
        ' for Nothing too.
        If Trim(InStrKatashikiNo & Space(1)) = "" Then Return wRtnString
        InStrKatashikiNo = Trim(InStrKatashikiNo & Space(1))

        StrOutString = ""
        BlnHyphen = False
        For IntLoop = 1 To InStrKatashikiNo.Length
            StrWorkChar = MidaVoStringProc.P_GetStringMid(InStrKatashikiNo, IntLoop, 1)
            ' Only the first hyphen is a separator. Every character after it, including later
            ' hyphens, is copied as it is.
            If BlnHyphen = False Then
                ' Four hyphen forms count: ASCII, half-width katakana long mark, full-width
                ' hyphen-minus and full-width long mark.
                If StrWorkChar = "-" Or StrWorkChar = "ｰ" Or StrWorkChar = "－" Or StrWorkChar = "ー" Then
                    ' The hyphen that is found is not copied itself, so copying starts with the
                    ' character after it.
                    BlnHyphen = True
                End If
            Else
                StrOutString = StrOutString & StrWorkChar
            End If
        Next

        ' The trailing hyphen is always added, even when nothing was copied.
        wRtnString = StrOutString & "-"

        P_GetShadaiNoHeadFrmKatashiki = wRtnString

    End Function

    '**********************************************************************
    '■処理概要：廃棄量連絡ファイル読出し処理(処理パターンa)(プリンタ設定から移動)
    '           返す値として廃棄量を求める
    '■関連テーブル：
    '■備考：
    Public Function P_TransGetInitHaikiryo() As String
        Dim StrWkHaikiryo As String

        ' This value is returned when the first line is blank or when an exception is caught,
        ' because the result is only replaced after a non-blank line has been read.
        P_TransGetInitHaikiryo = "ℓ"
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor                     'CUR(WAIT)

        Try
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox("P_TransGetInitHaikiryo (*1)" & vbCrLf & ex.Message, "S", 1)
            Exit Function
        End Try

        Try
            ' The file is read as UTF-16 little-endian. Only its first line is used.
            Dim wsr As New System.IO.StreamReader(PubStrCurrentPath & "CarPrn11.dat", System.Text.Encoding.GetEncoding("unicode"))
            StrWkHaikiryo = wsr.ReadLine
            ' ReadLine gives Nothing on an empty file, and the Space(1) concatenation keeps Trim
            ' working then.
            If Trim(StrWkHaikiryo & Space(1)) <> "" Then
                P_TransGetInitHaikiryo = Trim(StrWkHaikiryo & Space(1))
            End If
            wsr.Close()
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox("P_TransGetInitHaikiryo (*2)" & vbCrLf & ex.Message, "S", 1)
            Exit Function
        End Try

        Try
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox("P_TransGetInitHaikiryo (*3)" & vbCrLf & ex.Message, "S", 1)
            Exit Function
        End Try

        Cursor.Current = System.Windows.Forms.Cursors.Default                            'CUR(才"デフォルト")

    End Function

    '**********************************************************************
    '■処理概要：課税取引毎割合ファイルの読込
    '■関数(返り値)：該当データの有無をブール値で返す
    '■関連テーブル：
    '■備考：
    Public Function P_KappuFileRead(ByRef OutStrRound As String, ByRef OutStrRitsu As String, ByRef OutStrBonusRound As String) As Boolean
        Dim IntKappuCount As Integer
        Dim StrReadLine As String               'ファイルから読み込んだ一行
        Dim StrReadBufferWork() As String       'ファイルから読み込んだバッファの格納
        Dim StrReadBuffer() As String
        Dim StrRitsu As String
        Dim StrBonusRound As String

        P_KappuFileRead = False
        ' OutStrRound always receives this fixed list of 36 entries, which is the same 18 values
        ' twice. No branch below changes it.
        OutStrRound = "06,10,12,15,18,20,24,30,36,42,48,54,60,66,72,78,84,90,06,10,12,15,18,20,24,30,36,42,48,54,60,66,72,78,84,90"

        ' The first line is read only to choose the layout. The file is opened again below so the
        ' loop starts from the ID line.
        StrReadLine = ""
        ' If the file is missing, StrReadLine stays "", the Select below takes Case Else, and the
        ' built-in values are returned with a False result.
        If File.Exists(PubStrCurrentPath & "CarPrn01.dat") Then
            FileOpen(1, PubStrCurrentPath & "CarPrn01.dat", OpenMode.Input, OpenAccess.Read)
            StrReadLine = LineInput(1)
            FileClose(1)
        End If

        ReDim StrReadBufferWork(0)
        ReDim StrReadBuffer(0)

        ' *****************************************************
        Select Case StrReadLine
            ' Only a first line exactly equal to this ID text reads the file data and returns
            ' True. Any other first line falls through to the built-in values.
            Case "CarPrn01_200505"

                FileOpen(1, PubStrCurrentPath & "CarPrn01.dat", OpenMode.Input, OpenAccess.Read)
                '最初の行は、IDが入っているので読み飛ばす。
                Dim IntCount As Integer
                IntCount = 0
                ' IntCount is the zero-based number of the line just read, so data line n is
                ' stored in slot n - 1. For example, a file with the ID line and 13 data lines
                ' gives 13 entries in each output.
                Do Until EOF(1)
                    'ファイルから一行読み込む
                    StrReadLine = LineInput(1)
                    '１行目を除く
                    If IntCount <> 0 Then
                        ReDim Preserve StrReadBufferWork(IntCount - 1)
                        ' Both arrays are resized together so that slot i of each comes from the
                        ' same data line, which keeps the two joined outputs aligned entry for
                        ' entry.
                        ReDim Preserve StrReadBuffer(IntCount - 1)
                        '==============================================================================
                        'IntCount=1:01:07600,02:07700,03:02800,04:04000,05:08200,06:53300,07:06370,08:09450,
                        '09:05200,10:11120,11:12730,12:14360,13:16000
                        '==============================================================================
                        '第１引数、複数の課税取引
                        'MID(data,4,7)：4バイト目から7バイトの文字列を取得
                        If IsNumeric(Mid$(StrReadLine, 4, 7)) Then
                            ' Each data line keeps a prefix in characters 1-3, the rate in
                            ' characters 4-10 and the second value in characters 12-13.
                            StrReadBufferWork(IntCount - 1) = P_NumFormatVB(CDbl(Mid$(StrReadLine, 4, 7)), "00.0000")
                        Else
                            StrReadBufferWork(IntCount - 1) = "0"
                        End If

                        '第２引数、複数の割増率
                        If IsNumeric(Mid$(StrReadLine, 12, 2)) Then
                            StrReadBuffer(IntCount - 1) = P_NumFormatVB(CDbl(Mid$(StrReadLine, 12, 2)), "00.0000")
                        Else
                            StrReadBuffer(IntCount - 1) = "0"
                        End If
                    End If
                    IntCount = IntCount + 1
                Loop
                FileClose(1)

                StrRitsu = ""
                StrBonusRound = ""
                ' Both arrays are joined in file order with commas, one entry per data line. If
                ' the file holds only the ID line, slot 0 stays Nothing, both outputs are "" and
                ' the result is still True.
                For IntKappuCount = 0 To UBound(StrReadBufferWork)
                    If IntKappuCount = 0 Then
                        StrRitsu = StrRitsu & StrReadBufferWork(IntKappuCount)
                        StrBonusRound = StrBonusRound & StrReadBuffer(IntKappuCount)
                    Else
                        StrRitsu = StrRitsu & "," & StrReadBufferWork(IntKappuCount)
                        StrBonusRound = StrBonusRound & "," & StrReadBuffer(IntKappuCount)
                    End If

                Next IntKappuCount
                OutStrRitsu = StrRitsu
                OutStrBonusRound = StrBonusRound
                P_KappuFileRead = True
                Exit Function
                ' *****************************************************
            Case Else
                '"未対応バージョン"を表示しないで標準設定を表示する 2015.07.09
        End Select

        ' Any error from closing file number 1 again is ignored.
        On Error Resume Next
        FileClose(1)

        '標準値を返す ※括弧内でバージョン毎の数値を入力
        StrRitsu = "01.7600,02.7700,03.2800,04.0500,04.8200,05.3300,06.3700,07.9400,09.5200,11.1200,12.7300,14.3600,16.0000"
        StrRitsu = StrRitsu & ",00,00,00,00,00"
        StrBonusRound = "01,01,02,02,03,03,04,05,06,07,08,09,10,00,00,00,00,00"
        OutStrRitsu = StrRitsu
        OutStrBonusRound = StrBonusRound

    End Function

    '**********************************************************************
    '■処理概要：自社情報ファイルの読込
    '■関数(返り値)：
    '■関連テーブル：
    '■備考：
    Public Function P_JishaJohoRead() As String
        Dim IntCount As Integer
        Dim StrReadBuffer_CarPrn06 As String
        Dim StrReadCheck_CarPrn06 As String
        Dim StrReadBuffer_CarPrn07 As String
        Dim StrReadCheck_CarPrn07 As String
        Dim BlnReadEOF As Boolean
        Dim StrWork As String
        Dim StrBufferTmp As String

        StrBufferTmp = Space(1)
        For IntCount = 1 To 17
            StrBufferTmp = StrBufferTmp & vbTab & Space(1)
        Next
        ' This 18-field line of single blanks matches the field count of a complete file. It is
        ' replaced by StrBufferTmp at the end whatever happens while reading.
        P_JishaJohoRead = StrBufferTmp

        '---------------------------------------
        'ファイルオープンする前の初期値を表示
        '１行目，２行目，郵便番号，住所(地域名，市区町村)，住所(その他)
        StrBufferTmp = PubStr_UserName1 & vbTab &
            PubStr_UserName2 & vbTab &
            PubStr_PostNo & vbTab &
            PubStr_Pref & vbTab &
            PubStr_City

        Try
            FileOpen(1, PubStrCurrentPath & "CarPrn06.dat", OpenMode.Input, OpenAccess.Read)

            IntCount = 0
            BlnReadEOF = False                                                             'readEOF初期化

            ' The inner loop reads up to the end of the file, so the outer loop runs only once. A
            ' shorter file simply yields fewer fields, because nothing is added for lines that are
            ' not present.
            Do Until BlnReadEOF = True Or EOF(1)
                Do Until EOF(1)
                    StrReadBuffer_CarPrn06 = LineInput(1)
                    Select Case IntCount
                        Case 3                                                                 '1行目
                            ' Each selected line adds one tab and one field, so field positions in
                            ' the result depend on the file having every earlier line.
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 4                                                                 '2行目
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 5                                                                 '郵便番号
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 6                                                                 '住所(地域名，市区町村)
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 7                                                                 '住所(その他)
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 8                                                                 '振込銀行
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 9                                                                 '支店
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 10                                                                '口座番号
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 11                                                                '口座名義人
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 12                                                                '預金種目
                            ' Only "1" maps to 当座. Any other value, including a blank, gives 普通.
                            If StrReadBuffer_CarPrn06 = "1" Then
                                StrBufferTmp = StrBufferTmp & vbTab & "当座"
                            Else
                                StrBufferTmp = StrBufferTmp & vbTab & "普通"
                            End If
                        Case 13                                                                '振込み手数料
                            ' The fee line is only trimmed. Unlike the other fields it is not
                            ' decoded from character codes.
                            StrBufferTmp = StrBufferTmp & vbTab & Trim(StrReadBuffer_CarPrn06 & Space(1))
                        Case 15
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                        Case 16
                            StrBufferTmp = StrBufferTmp & vbTab & P_StringDecode(StrReadBuffer_CarPrn06 & "")
                    End Select
                    If EOF(1) Then
                        BlnReadEOF = True
                    End If
                    IntCount = IntCount + 1
                Loop
            Loop
            FileClose(1)
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message & vbCrLf & "P_JishaJohoRead", "S", 1)
        End Try

        Try
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message & vbCrLf & "P_JishaJohoRead", "S", 1)
        End Try

        P_JishaJohoRead = StrBufferTmp

    End Function

    '********************************************************************************************************
    '■処理概要：プリント開始位置情報
    '■関数(返り値)：
    '■関連テーブル：
    '■備考：余白データのからメニューフォーム用の数値を抜粋する
    Public Function P_GetPrintMarginInfo(ByVal InIntPaperType As Integer) As String
        ' Returns tab-separated print settings for paper types 1 to 4 and a single value for types
        ' 10 and 11. The default built below is assigned to the return value first, so it is what
        ' comes back if CarPrn05.dat cannot be read, or if the file is too short and an index
        ' further down is out of range. Types other than 1 to 4 get "" at this stage.
        Dim wRetStr As String
        Dim IntLoop As Integer
        Dim strLinePosition() As String
        Dim EOLDFlg As Boolean

        wRetStr = ""

        '用紙の種類が指定サイズだった場合の基本はデフォルト値を返すが、ファイルが読めた場合はそれを返す
        Select Case InIntPaperType
            Case 1
                '改行位置
                wRetStr = wRetStr & "10" & vbTab _
                & "10" & vbTab _
                & "※お見積書※" & vbTab _
                & "下記の通り御見積申し上げます。" & vbTab _
                & "1" & vbTab _
                & "あと" & vbTab _
                & "お返しは" & vbTab _
                & "1"
            Case 2
                '改行位置
                wRetStr = wRetStr & "10" & vbTab _
                & "15" & vbTab _
                & "下記の通り御見積申し上げます。" & vbTab _
                & "1" & vbTab _
                & "あと" & vbTab _
                & "お返しは" & vbTab _
                & "1"
            Case 3  '請求書
                '改行位置
                wRetStr = wRetStr & "10" & vbTab _
                & "10" & vbTab _
                & "0" & vbTab _
                & "1" & vbTab _
                & "お支払い不足金額は" & vbTab _
                & "お支払い超過金額は" & vbTab _
                & "1"
            Case 4  '売上表
                '改行位置
                wRetStr = wRetStr & "5" & vbTab _
                & "10" & vbTab _
                & "0" & vbTab _
                & "1" & vbTab _
                & "お支払い不足金額は" & vbTab _
                & "お支払い超過金額は" & vbTab _
                & "1"
        End Select

        P_GetPrintMarginInfo = wRetStr

        Try
            ' File lines are stored 1-based in strLinePosition, and slot 0 is unused.
            Dim wsr As New System.IO.StreamReader(PubStrCurrentPath & "CarPrn05.dat", System.Text.Encoding.GetEncoding("unicode"))

            '行数
            IntLoop = 0

            ReDim strLinePosition(IntLoop)

            'EOF
            EOLDFlg = False
            ' wRetStr is reused as the line buffer here, and it is cleared again before the result
            ' is built.
            Do While EOLDFlg = False
                ' Peek returns -1 at the end of the file, so the outer loop runs only once.
                Do While wsr.Peek() > -1

                    '１行読む（CSV）
                    wRetStr = wsr.ReadLine

                    '行数カウントアップ
                    IntLoop = IntLoop + 1
                    ' The array grows by one slot for each line, and slot 0 is present from the
                    ' start. Slot IntLoop therefore always holds file line IntLoop.
                    ReDim Preserve strLinePosition(IntLoop)

                    'データチェック
                    If IntLoop >= 1 And IntLoop <= 12 Then
                        If IsNumeric(Trim(wRetStr & Space(1))) = True Then
                            strLinePosition(IntLoop) = wRetStr
                        Else
                            Select Case IntLoop
                                Case 1
                                    strLinePosition(IntLoop) = "10"
                                Case 2
                                    strLinePosition(IntLoop) = "15"
                                Case 4
                                    strLinePosition(IntLoop) = "5"
                                Case 5
                                    strLinePosition(IntLoop) = "10"
                                Case 7
                                    strLinePosition(IntLoop) = "10"
                                Case 8
                                    strLinePosition(IntLoop) = "10"
                                Case 10
                                    strLinePosition(IntLoop) = "10"
                                Case 11
                                    strLinePosition(IntLoop) = "10"
                                Case Else
                                    strLinePosition(IntLoop) = "0"
                            End Select
                        End If
                    Else
                        strLinePosition(IntLoop) = wRetStr
                    End If
                Loop
                'EOFUP
                EOLDFlg = True
            Loop
            wsr.Close()
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message.ToString & vbCrLf & "P_GetPrintMarginInfo1", "S", 1)
            Exit Function
        End Try

        Try
            '戻り値の初期化
            wRetStr = ""

            '用紙の種類が指定サイズだった場合の基本はデフォルト値を返すが、ファイルが読めた場合はそれを返す
            Select Case InIntPaperType
                ' Each paper type takes fixed file lines. Type 1 needs at least 27 lines, for
                ' example. A shorter file raises an out-of-range error, which is caught below, and
                ' the default set earlier stays as the result.
                Case 1
                    wRetStr = wRetStr &
                        strLinePosition(7) & vbTab &
                        strLinePosition(8) & vbTab &
                        strLinePosition(13) & vbTab &
                        strLinePosition(14) & vbTab &
                        strLinePosition(17) & vbTab &
                        strLinePosition(18) & vbTab &
                        strLinePosition(19) & vbTab &
                        strLinePosition(23) & vbTab &
                        strLinePosition(26) & vbTab &
                        strLinePosition(27)
                Case 2
                    wRetStr = wRetStr &
                        strLinePosition(1) & vbTab &
                        strLinePosition(2) & vbTab &
                        strLinePosition(17) & vbTab &
                        strLinePosition(18) & vbTab &
                        strLinePosition(19) & vbTab &
                        strLinePosition(23) & vbTab &
                        strLinePosition(26) & vbTab &
                        strLinePosition(27)
                Case 3
                    wRetStr = wRetStr &
                        strLinePosition(10) & vbTab &
                        strLinePosition(11) & vbTab &
                        strLinePosition(15) & vbTab &
                        strLinePosition(20) & vbTab &
                        strLinePosition(21) & vbTab &
                        strLinePosition(22) & vbTab &
                        strLinePosition(24) & vbTab &
                        strLinePosition(25)
                Case 4
                    wRetStr = wRetStr &
                        strLinePosition(4) & vbTab &
                        strLinePosition(5) & vbTab &
                        strLinePosition(15) & vbTab &
                        strLinePosition(20) & vbTab &
                        strLinePosition(21) & vbTab &
                        strLinePosition(22) & vbTab &
                        strLinePosition(24)
                Case 10 '現金出納帳
                    wRetStr = ""
                    If UBound(strLinePosition) >= 28 Then
                        If IsNumeric(Trim(strLinePosition(28) & Space(1))) = True Then
                            wRetStr = strLinePosition(28)
                        End If
                    End If
                    If wRetStr = "" Then
                        wRetStr = P_TransGetDefaultFile(1)
                    End If
                Case 11 '月間売上帳
                    wRetStr = ""
                    If UBound(strLinePosition) >= 29 Then
                        If IsNumeric(Trim(strLinePosition(29) & Space(1))) = True Then
                            wRetStr = strLinePosition(29)
                        End If
                    End If
                    If wRetStr = "" Then
                        wRetStr = "1"
                    End If
            End Select

            ' Once the file has been read, a paper type with no case here returns "".
            P_GetPrintMarginInfo = wRetStr
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message.ToString & vbCrLf & "P_GetPrintMarginInfo2", "S", 1)
        End Try

    End Function

    '******************************************************************************************************
    '■処理概要：車種数取得処理
    '※ドロップダウンリストの数が2000を超えると表示されなく，デザイン段階で設定してもリセットされる
    '　 したがって、コンボボックスに直接AddItemを行う
    '■関連テーブル：車種数取得
    '■備考：
    '■機能(返り値)：
    '******************************************************************************************************
    Function P_GetKindOfCarCount(ByVal InStrCarName As String) As Integer
        ' Counts how many entries in CarPrn16.dat have a decoded name equal to InStrCarName. Each
        ' line holds a name and a key, separated by a tab and written as character codes. Named
        ' entries are collected in file order, and only the names are compared. Asking for a blank
        ' name therefore gives 0, because blank names are never stored.
        Dim IntCount1 As Integer
        Dim IntCount2 As Integer
        Dim IntCount3 As Integer
        Dim StrTmpArray() As String                                                  '一時列保存用
        Dim StrReadBufferWorkCarName() As Object                                     'ファイルから読み込んだバッファの格納(車名)
        Dim StrReadBufferWorkCarKey() As Object                                      'ファイルから読み込んだバッファの格納(車種入力キー)

        P_GetKindOfCarCount = 0
        IntCount3 = 0

        ' Slot 0 stays empty and stored entries start at 1, so IntCount3 always equals the number
        ' of entries stored.
        ReDim StrReadBufferWorkCarName(IntCount3)
        ReDim StrReadBufferWorkCarKey(IntCount3)

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor                     'CUR(WAIT)

        Try
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message & " SetAttr1=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
            Exit Try
        End Try

        Try
            ' If opening fails, a message is shown and the EOF call below then fails and is
            ' caught. The count then stays 0.
            FileOpen(1, PubStrCurrentPath & "CarPrn16.dat", OpenMode.Input, OpenAccess.Read)
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message & " FileOpen=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
            Exit Try
        End Try

        Try
            Do Until EOF(1)
                'IntCount1=1:::83:001:202117 ad電動
                Dim ReadBufferWork As String
                ReadBufferWork = LineInput(1)

                If Trim(ReadBufferWork & Space(1)) <> "" Then
                    ' Any fields after the second are ignored.
                    StrTmpArray = ReadBufferWork.Split(vbTab)

                    ' Lines with fewer than two tab-separated fields are ignored.
                    If UBound(StrTmpArray) >= 1 Then
                        StrTmpArray(0) = P_StringDecode(Trim(StrTmpArray(0) & Space(1)))   '車種名格納
                        StrTmpArray(1) = P_StringDecode(Trim(StrTmpArray(1) & Space(1)))   '車種キー格納

                        ' A blank name is replaced by the placeholder, is not stored and does not
                        ' advance IntCount3.
                        If Trim(StrTmpArray(0) & Space(1)) = "" Then
                            StrTmpArray(0) = "　未設定　"
                        Else
                            ' Entries already named with the placeholder are not stored, so they
                            ' are never counted.
                            If StrTmpArray(0) = "　未設定　" Then
                                'nop
                            Else
                                IntCount3 = IntCount3 + 1
                                ReDim Preserve StrReadBufferWorkCarName(IntCount3)
                                ReDim Preserve StrReadBufferWorkCarKey(IntCount3)
                                StrReadBufferWorkCarName(IntCount3) = StrTmpArray(0)           '車種名格納
                                StrReadBufferWorkCarKey(IntCount3) = StrTmpArray(1)            '車種キー格納
                            End If
                        End If
                    End If
                End If
            Loop
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message & " WorkSet=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
            Exit Try
        End Try

        Try
            FileClose(1)
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message & " FileClose=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
            Exit Try
        End Try

        Try
        Catch ex As Exception
            MidaVoMsgBox.S_MsgBox(ex.Message & " SetAttr2=" & PubStrCurrentPath & "CarPrn16.dat", "S", 1)
            Exit Try
        End Try

        'カウント0へ
        IntCount2 = 0

        '車種カウント数を取得
        For IntCount1 = 1 To IntCount3
            ' For example, three stored entries named "X" with InStrCarName = "X" give 3.
            If StrReadBufferWorkCarName(IntCount1) = InStrCarName Then
                IntCount2 = IntCount2 + 1
            End If
        Next IntCount1

        P_GetKindOfCarCount = IntCount2

        Cursor.Current = System.Windows.Forms.Cursors.Default                       'CUR(才"デフォルト")

    End Function

    '**********************************************************
    '    'InIntTargetkey = 0 : 車種入力キー　選択処理(UC_PrintCarSelect)
    '    'InIntTargetkey = 1 : プリント
    '                         (UC_PrintKanseijuryo)
    '                         (UC_PrintHoshoRishu)
    '    'InIntTargetkey = 4 : 売上伝票(税込バーコード用)
    '                         (FrmSalesSlipTaxIn)
    '    'InIntTargetkey = 5 : 中途解約精算書
    '                         (UC_PrintChutoSeisan)
    '
    '■処理概要：デフォルトファイルの値を読出す処理
    Public Function P_TransGetDefaultFile(ByVal InIntTargetkey As Integer) As String
        ' Reads the value under key number InIntTargetkey in section CarPrn17 of CarPrn17.ini,
        ' decodes it from character codes and trims it. For key 1 a value from 0 to 2 is returned
        ' and anything else leaves "0", so "2" gives "2" and "5" gives "0". Keys 2 to 5 return the
        ' decoded text as read. Any other key returns "".
        Dim StrReadBufferWork As String      'ファイルから読み込んだバッファの格納

        P_TransGetDefaultFile = ""
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor                     'CUR(WAIT)

        '処理を行うパターンで該当するデフォルト値を返す：リストボックス
        Select Case InIntTargetkey
            Case 1   'プリント                         (UC_PrintKanseijuryo)
                ' With Option Strict Off the integer 0 becomes the string "0".
                P_TransGetDefaultFile = 0
            Case 2, 3, 4, 5
                P_TransGetDefaultFile = ""
        End Select

        Try
        Catch ex As Exception
            Exit Function
        End Try

        'ファイルから読込み
        StrReadBufferWork = MjAPI.P_IniRead(PubStrCurrentPath & "CarPrn17.ini",
                                            "CarPrn17", InIntTargetkey, "")
        ' The decode runs before the numeric check, so the stored value must be in P_StringEncode
        ' form. A plain "2" in the file decodes to the character with code 2 and fails the check.
        StrReadBufferWork = P_StringDecode(Trim(StrReadBufferWork & Space(1)))

        'データの退避と確認および初期値の代入
        Select Case InIntTargetkey
            Case 1   'プリント                         (UC_PrintKanseijuryo)

                If IsNumeric(Trim(StrReadBufferWork & Space(1))) = True Then
                    ' Comparing the string with numbers converts it to a number, so fractions such
                    ' as "1.5" also pass.
                    If Trim(StrReadBufferWork & Space(1)) >= 0 And Trim(StrReadBufferWork & Space(1)) <= 2 Then
                        P_TransGetDefaultFile = Trim(StrReadBufferWork & Space(1))
                    End If
                End If
            Case 2, 3, 4, 5
                P_TransGetDefaultFile = Trim(StrReadBufferWork & Space(1))
            Case Else


        End Select

        Try
        Catch ex As Exception
            Exit Function
        End Try

        Cursor.Current = System.Windows.Forms.Cursors.Default                       'CUR(才"デフォルト")

    End Function

End Module
