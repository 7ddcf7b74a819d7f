''' <summary>
''' Loads and checks the licence data for the program, and falls back to a trial mode when that data
''' is missing, damaged, expired, or when the clock looks wrong. P_GetUserInformation reads an
''' eight-field tab-separated record through GETEV_Class1 from a licence file in PubStrCurrentPath
''' and fills the shared public fields: product ID, use period, limit date, user names and address.
''' S_SetTrialVersion is the common fallback that puts trial values into those same fields. The date
''' checks compare entered dates, or the current date, against PubStrLimitMaxDate. The network-time
''' routines keep the last network date and a failure counter in the registry, so they can compare
''' later starts against them. P_GetNewRegistFile replaces the licence file, keeping a timestamped
''' backup of the old one.
''' </summary>
Module MjGetRegist

    ''' <summary>
    ''' True while running as the trial. S_SetTrialVersion sets it, and only P_GetUserInformation
    ''' clears it, when the licence limit parses as a date and is today or later.
    ''' S_InformationLimit, P_GetLimitDateSysDayCheck and the network-time routines all branch on
    ''' it.
    ''' </summary>
    Public PubBlnDemo As Boolean

    ''' <summary>
    ''' The trial placeholders below are copied into the shared user fields by S_SetTrialVersion,
    ''' and into the candidate values by P_GetNewRegistFile when a trial licence file is chosen.
    ''' </summary>
    Private Const CnStrDemoUserName1 As String = "評価版ユーザ名１"
    Private Const CnStrDemoUserName2 As String = "評価版ユーザ名２"
    Private Const CnStrDemoPostNo As String = "000-0000"
    Private Const CnStrDemoPref As String = "○○県"
    Private Const CnStrDemoCity As String = "◇△市"
    ''' <summary>
    ''' The product ID that marks a trial licence. A record whose first field equals it keeps the
    ''' trial values, and S_SetTrialVersion writes it into PubStr_ProductID.
    ''' </summary>
    Private Const CnStrDemoUserID As String = "SKCP-0800-4187938-935500"
    '------------------------------------------------------------------------------------
    '   機能：試用版として動作させる（名称の設定等）
    ' 
    '   引数：InBlnMessage  = メッセージ表示有無（True:表示）
    ' 
    '
    '   備考：
    '------------------------------------------------------------------------------------
    Public Sub S_SetTrialVersion(ByVal InBlnMessage As Boolean)

        ' Trial mode is switched on first, so every later check sees it. Callers that go on to
        ' confirm a valid licence must clear it again themselves.
        PubBlnDemo = True

        PubStr_ProductID = CnStrDemoUserID

        ' The trial period runs from today to twelve months later. PubStrLimitMaxDate is derived
        ' from the finish string, so it has the same layout as a limit loaded from a real licence
        ' file, which the string comparisons elsewhere rely on.
        PubStr_UseStart = P_DateFormat(15, CStr(Date.Today))
        PubStr_UseFinish = P_DateFormat(15, P_GetDateAddMonth(12, CStr(Date.Today)))
        PubStrLimitMaxDate = P_DateFormatFrmYYYYMMDD(PubStr_UseFinish)

        PubStr_UserName1 = CnStrDemoUserName1
        PubStr_UserName2 = CnStrDemoUserName2
        PubStr_PostNo = CnStrDemoPostNo
        PubStr_Pref = CnStrDemoPref
        PubStr_City = CnStrDemoCity

        'V8.0.0(S) UPDATE 消費税変更対応
        PubStr_UseStart_2 = PubStr_UseStart
        ' The _2 copies get the same trial values here. In P_GetUserInformation they take the file
        ' data even when the licence has expired, and every S_LogWrite call passes the _2 start
        ' and finish dates.
        PubStr_UseFinish_2 = PubStr_UseFinish
        PubStr_UserName1_2 = PubStr_UserName1
        PubStr_UserName2_2 = PubStr_UserName2
        PubStr_PostNo_2 = PubStr_PostNo
        ' Prefecture and city come straight from the constants, which hold the same values just
        ' assigned to PubStr_Pref and PubStr_City.
        PubStr_Pref_2 = CnStrDemoPref
        PubStr_City_2 = CnStrDemoCity
        'V8.0.0(E) UPDATE 消費税変更対応

        If InBlnMessage = True Then
            ' The notice appears only on request. P_GetUserInformation and the network-time checks
            ' pass False, and S_InformationLimit passes True when the licence has already expired.
            Call S_MsgBox("評価版として動作します。", "I", 1)
        End If

    End Sub

    '------------------------------------------------------------------------------------
    '   機能：利用ユーザ情報の取得処理
    ' 
    '   引数：無し
    ' 
    '   戻値： True  = ユーザ情報取得完了　False = ユーザ情報取得失敗
    ' 
    '
    '   備考：カープリント８プログラムの起動時に実行する
    '------------------------------------------------------------------------------------
    Public Function P_GetUserInformation() As Boolean

        Dim Sts As Boolean
        Dim objGETEV As CP8GETEV.GETEV_Class1
        Dim PstrGetUserIinfo As String
        Dim strWk() As String

        Sts = False
        ' Trial values are loaded before anything else. Every failing branch below (missing file,
        ' wrong field count, trial ID, unparsable or past limit) therefore leaves the shared
        ' fields in trial state, and only a valid, current licence overwrites them.
        Call S_SetTrialVersion(False)

        ' Both the reader library and the licence file must be present in the program folder. Dir
        ' returns "" when a file is absent, and either absence shows an error and returns False.
        If Dir(PubStrCurrentPath & "CP8GETEV.dll", FileAttribute.Normal) = "" Then
            Call S_MsgBox("環境設定ファイル無し (*1)", "S", 1)

        ElseIf Dir(PubStrCurrentPath & "CP8EVRON.DLL", FileAttribute.Normal) = "" Then
            Call S_MsgBox("環境設定ファイル無し(*2)", "S", 1)

        Else
            objGETEV = New CP8GETEV.GETEV_Class1
            ' ReadFile must come before GetUserInformation, which returns the record of the file
            ' just read.
            objGETEV.ReadFile(PubStrCurrentPath & "CP8EVRON.DLL")
            PstrGetUserIinfo = objGETEV.GetUserInformation()

            ' The record must split into exactly eight tab-separated fields (UBound 7). They are
            ' the product ID, start, finish, two user names, postal digits, prefecture and city.
            ' Any other count is treated as a damaged file.
            strWk = PstrGetUserIinfo.Split(ControlChars.Tab)

            If UBound(strWk) <> 7 Then
                Call S_MsgBox("環境設定ファイル破損", "S", 1)

            Else
                ' The product ID is stored even for the trial ID. In that case the empty branch
                ' leaves all the trial values from S_SetTrialVersion untouched.
                PubStr_ProductID = "" & strWk(0)

                '評価版
                If PubStr_ProductID = CnStrDemoUserID Then

                Else
                    ' The start and finish dates are taken before the expiry test, so they reflect
                    ' the file even when the licence has already run out.
                    PubStr_UseStart = "" & strWk(1)
                    PubStr_UseFinish = "" & strWk(2)

                    PubStrLimitMaxDate = P_DateFormatFrmYYYYMMDD(PubStr_UseFinish)

                    'V8.0.0(S) ADD 消費税変更対応
                    PubStr_UseStart_2 = PubStr_UseStart
                    PubStr_UseFinish_2 = PubStr_UseFinish

                    ' The _2 fields always receive the file's user data. The plain fields below
                    ' are filled only when the limit is still current, so an expired licence keeps
                    ' the trial name and address for display.
                    PubStr_UserName1_2 = "" & strWk(3)
                    PubStr_UserName2_2 = "" & strWk(4)
                    ' The digits are padded with zeros on the right for the three-digit part and
                    ' on the left for the four-digit part. For example, "1234567" gives
                    ' "123-4567", and a short "12" gives "120-0012".
                    PubStr_PostNo_2 = P_GetStringLeft("" & strWk(5) & "000", 3) & "-" & P_GetStringRight("0000" & strWk(5), 4)
                    PubStr_Pref_2 = "" & strWk(6)
                    PubStr_City_2 = "" & strWk(7)
                    'V8.0.0(E) ADD 消費税変更対応

                    If P_IsDate(PubStrLimitMaxDate) = True Then
                        ' The two dates are compared as strings, so the result follows date order
                        ' only while both values share the same fixed-width layout. A limit equal
                        ' to today still counts as valid.
                        If PubStrLimitMaxDate >= P_GetDayOfNow(0) Then
                            PubStr_UserName1 = "" & strWk(3)
                            PubStr_UserName2 = "" & strWk(4)
                            PubStr_PostNo = P_GetStringLeft("" & strWk(5) & "000", 3) & "-" & P_GetStringRight("0000" & strWk(5), 4)
                            PubStr_Pref = "" & strWk(6)
                            PubStr_City = "" & strWk(7)

                            ' This is the only place that clears the trial flag, and it does so
                            ' after all the plain user fields hold the licence data.
                            PubBlnDemo = False
                        End If
                    End If

                End If

                ' True means a well-formed record was read, not that the licence is valid.
                ' Trial-ID and expired records also return True, with PubBlnDemo left True.
                Sts = True

            End If

        End If

        Return Sts

    End Function

    '------------------------------------------------------------------------------------
    '   機能：利用ユーザ情報の再取得
    ' 
    '   引数：無し
    ' 
    '   戻値： True  = ユーザ情報取得一致　False = ユーザ情報取得でない
    ' 
    '
    '   備考：
    '------------------------------------------------------------------------------------
    Public Function P_ReGetUserInformation() As Boolean
        ' Re-reads the licence file with the same presence and field-count checks as
        ' P_GetUserInformation, but changes no shared field. It returns True only when the file's
        ' product ID still matches the one loaded earlier.
        Dim Sts As Boolean
        Dim objGETEV As New CP8GETEV.GETEV_Class1
        Dim PstrGetUserIinfo As String
        Dim strWk() As String

        Sts = False

        If Dir(PubStrCurrentPath & "CP8GETEV.dll", FileAttribute.Normal) = "" Then
            Call S_MsgBox("環境設定ファイル無し(*1)", "S", 1)

        ElseIf Dir(PubStrCurrentPath & "CP8EVRON.DLL", FileAttribute.Normal) = "" Then
            Call S_MsgBox("環境設定ファイル無し(*2)", "S", 1)

        Else
            objGETEV.ReadFile(PubStrCurrentPath & "CP8EVRON.DLL")
            PstrGetUserIinfo = objGETEV.GetUserInformation()

            strWk = PstrGetUserIinfo.Split(ControlChars.Tab)

            If UBound(strWk) <> 7 Then
                Call S_MsgBox("環境設定ファイル破損", "S", 1)

            Else
                ' Only the product ID is compared. A file with different dates or user data but
                ' the same ID still returns True.
                If PubStr_ProductID = "" & strWk(0) Then
                    Sts = True
                End If
            End If
        End If

        Return Sts

    End Function

    '------------------------------------------------------------------------------------
    '   機能：運用期限を越えている帳票が有るか、日付チェックします。
    '  
    '   引数：無し
    ' 
    '   戻値： True  = 全て期限内　False = 期限外の日付有り
    ' 
    '
    '   備考：
    '------------------------------------------------------------------------------------
    Public Function P_CheckDateAllLimit() As Boolean
        Dim Sts As Boolean
        Dim Ret As Boolean
        Dim strErrMsg As String = ""

        ' Sts here means "some date failed". It is inverted into the return value at the end.
        Sts = False

        '--  見積書  -----------------------------------------------------------------
        If P_IsDate(Trim(PubStr見積日付(1) & Space(1))) = True Then
            ' Each form's first slot is checked only when it holds a parsable date. Trim(x &
            ' Space(1)) turns an unset value into "", so blank entries are skipped. Mode 0 allows
            ' dates up to one month beyond both the licence limit and today.
            Ret = P_GetLimitDateCheck(0, 0, PubStr見積日付(1), strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        '--  注文書  -----------------------------------------------------------------
        If P_IsDate(Trim(PubStr注文日付(1) & Space(1))) = True Then
            Ret = P_GetLimitDateCheck(0, 0, PubStr注文日付(1), strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        '--  納品・検収書  -----------------------------------------------------------
        If P_IsDate(Trim(PubStr希望納期(1) & Space(1))) = True Then
            ' The desired delivery date uses mode 2 (twelve months ahead). Inspection expiry dates
            ' below use mode 1 (38 months), since those dates legitimately lie further in the
            ' future.
            Ret = P_GetLimitDateCheck(2, 0, PubStr希望納期(1), strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        '--  車検見積書  -------------------------------------------------------------
        If P_IsDate(Trim(PubStr車検有効期限(1) & Space(1))) = True Then
            Ret = P_GetLimitDateCheck(1, 0, PubStr車検有効期限(1), strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        '--  預り証（申込金）  -------------------------------------------------------
        If P_IsDate(Trim(PubStr申込金日付(1) & Space(1))) = True Then
            Ret = P_GetLimitDateCheck(0, 0, PubStr申込金日付(1), strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        '--  下取車査定書  -----------------------------------------------------------
        If P_IsDate(Trim(PubStr下取車査定日(1) & Space(1))) = True Then
            Ret = P_GetLimitDateCheck(0, 0, PubStr下取車査定日(1), strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        '--  下取車車検満了日  -------------------------------------------------------
        If P_IsDate(Trim(PubStr下取車車検満了日(1) & Space(1))) = True Then
            Ret = P_GetLimitDateCheck(1, 0, PubStr下取車車検満了日(1), strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        '--  請求書  -----------------------------------------------------------------
        If P_IsDate(Trim(PubStrW支払開始日付(1) & Space(1)) & "/01") = True Then
            ' The payment start value lacks a day, so "/01" is appended to make it a full date. It
            ' is then checked with the 38-month allowance.
            Ret = P_GetLimitDateCheck(1, 0, Trim(PubStrW支払開始日付(1) & Space(1)) & "/01", strErrMsg)
            If Ret = False Then
                Sts = True
            End If
        End If

        ' Every form is checked even after a failure. Messages are off (mode 0) and strErrMsg is
        ' overwritten on each call, so the caller gets only the combined flag.
        If Sts = True Then
            P_CheckDateAllLimit = False
        Else
            P_CheckDateAllLimit = True
        End If
    End Function

    '------------------------------------------------------------------------------------
    '   機能：運用期限をチェックする
    '  
    '   引数：InIntCheckMode   = チェックモード　0:使用期限＋1ケ月 1:使用期限＋38ケ月　2:使用期限＋12ケ月
    '   　　  InIntMsgMode     = メッセージモード　0:エラー時メッセージ無し 1:エラー時メッセージ有り
    '         InStrDate        = チェック日付
    '         OutStrErrMsg     = エラー時の表示メッセージ
    ' 
    '   戻値： True  = OK　False = NG
    ' 
    '
    '   備考：システム日付を基準としてチェックを行う
    '------------------------------------------------------------------------------------
    Public Function P_GetLimitDateCheck(ByVal InIntCheckMode As Integer, ByVal InIntMsgMode As Integer, ByVal InStrDate As String, ByRef OutStrErrMsg As String) As Boolean
        Dim Sts As Boolean
        Dim strLimitMaxDate As String
        Dim strMsg As String
        Dim strMsgLimit As String
        Dim strMsgSysday As String
        Dim strNowDate As String


        Sts = False
        ' The message is cleared first, so it stays "" on success and on blank input.
        OutStrErrMsg = ""

        ' A blank date counts as acceptable, because there is nothing to check.
        If Trim(InStrDate & Space(1)) = "" Then
            Sts = True
        Else
            If P_IsDate(InStrDate) = False Then
                OutStrErrMsg = "入力日付に誤りがあります。"
                ' In mode 0 no dialog is shown, but the message is still returned through
                ' OutStrErrMsg.
                If InIntMsgMode = 1 Then
                    Call S_MsgBox(OutStrErrMsg, "S", 1)
                End If
            Else
                strNowDate = P_GetDayOfNow(0)

                Select Case InIntCheckMode
                    Case 0                      '使用期限＋1ケ月
                        ' The licence limit and today's date are pushed forward by the same number
                        ' of months, and the input must not exceed either bound. For example, with
                        ' 3 months left on the licence, mode 0 allows dates up to 1 month from
                        ' today, because that bound is the earlier one.
                        strLimitMaxDate = P_DateFormat2(P_GetDateAddMonth(1, PubStrLimitMaxDate), 0)
                        strNowDate = P_DateFormat2(P_GetDateAddMonth(1, strNowDate), 0)
                        strMsgLimit = "認められる日付は " & strLimitMaxDate & "[" & P_DateFormat2(strLimitMaxDate, 2) & "](使用有効期限＋1ケ月)までの日付です。"
                        strMsgSysday = "認められる日付は " & strNowDate & "[" & P_DateFormat2(strNowDate, 2) & "](システム日付＋1ケ月)までの日付です。"
                    Case 1                      '使用期限＋38ケ月
                        strLimitMaxDate = P_DateFormat2(P_GetDateAddMonth(38, PubStrLimitMaxDate), 0)
                        strNowDate = P_DateFormat2(P_GetDateAddMonth(38, strNowDate), 0)
                        strMsgLimit = "認められる日付は " & strLimitMaxDate & "[" & P_DateFormat2(strLimitMaxDate, 2) & "](使用有効期限＋38ケ月)までの日付です。"
                        strMsgSysday = "認められる日付は " & strNowDate & "[" & P_DateFormat2(strNowDate, 2) & "](システム日付＋38ケ月)までの日付です。"
                    Case Else                   '使用期限＋12ケ月
                        strLimitMaxDate = P_DateFormat2(P_GetDateAddMonth(12, PubStrLimitMaxDate), 0)
                        strNowDate = P_DateFormat2(P_GetDateAddMonth(12, strNowDate), 0)
                        strMsgLimit = "認められる日付は " & strLimitMaxDate & "[" & P_DateFormat2(strLimitMaxDate, 2) & "](使用有効期限＋12ケ月)までの日付です。"
                        strMsgSysday = "認められる日付は " & strNowDate & "[" & P_DateFormat2(strNowDate, 2) & "](システム日付＋12ケ月)までの日付です。"
                End Select

                ' The message names whichever bound is earlier, since that is the one actually
                ' restricting the input. With the limit 3 months away, limit plus 1 month falls
                ' after today plus 1 month, so the system-date message is chosen.
                If strLimitMaxDate < strNowDate Then
                    strMsg = strMsgLimit
                Else
                    strMsg = strMsgSysday
                End If

                ' Three nested tests: the input must be at or before the limit bound, at or before
                ' the today bound, and not earlier than the fixed earliest-date literal. All
                ' comparisons are string comparisons of values formatted with mode 0.
                If strLimitMaxDate >= P_DateFormat2(InStrDate, 0) Then
                    If strNowDate >= P_DateFormat2(InStrDate, 0) Then
                        If "1945/01/01" <= P_DateFormat2(InStrDate, 0) Then
                            Sts = True
                        Else
                            OutStrErrMsg = "設定日付が古すぎます。認められる日付は " & "1945/01/01[" & P_DateFormat2("1945/01/01", 2) & "] 以降の日付です。"
                            If InIntMsgMode = 1 Then
                                Call S_MsgBox(OutStrErrMsg, "S", 1)
                            End If
                        End If
                    Else
                        ' Exceeding either upper bound gives the same message, which names the
                        ' tighter bound.
                        OutStrErrMsg = strMsg
                        If InIntMsgMode = 1 Then
                            Call S_MsgBox(OutStrErrMsg, "S", 1)
                        End If
                    End If
                Else
                    OutStrErrMsg = strMsg
                    If InIntMsgMode = 1 Then
                        Call S_MsgBox(OutStrErrMsg, "S", 1)
                    End If
                End If
            End If
        End If

        Return Sts

    End Function

    '------------------------------------------------------------------------------------
    '   機能：運用期限をチェックする
    ' 
    '   引数：InIntCheckMode   = チェックモード　0:システム日付で判定  0以外:インターネット時刻で判定
    ' 
    '   戻値： True  = OK　False = NG
    ' 
    '
    '   備考：
    '------------------------------------------------------------------------------------
    Public Function P_GetLimitDateSysDayCheck(ByVal InIntCheckMode As Integer) As Boolean
        Dim Sts As Boolean
        Dim strSysDate As String

        Sts = False

        ' In trial mode the function returns False without looking at any date.
        If PubBlnDemo = True Then
        Else
            If InIntCheckMode = 0 Then
                strSysDate = P_GetDayOfNow(0)
            Else
                ' If P_GetNtpDayTime reports failure, the local system date is used instead.
                ' Otherwise the shared PubStrNtpDateTime supplies the date.
                If P_GetNtpDayTime(3) = False Then
                    strSysDate = P_GetDayOfNow(0)
                Else
                    strSysDate = P_DateFormat2(PubStrNtpDateTime, 0)
                End If
            End If

            ' Both sides are formatted with mode 0 so their string layouts match. A limit equal to
            ' the checked date still passes.
            If P_DateFormat2(PubStrLimitMaxDate, 0) >= P_DateFormat2(strSysDate, 0) Then
                Sts = True
            End If
        End If

        P_GetLimitDateSysDayCheck = Sts

    End Function

    '------------------------------------------------------------------------------------
    '   機能：Ntp処理が成功した時の後処理
    ' 
    '   引数：無し
    ' 
    '   戻値： True  = 誤差は許容範囲内　False = 許容範囲外
    ' 
    '
    '   備考：月を跨いだ場合は年月日の８桁文字列 
    '------------------------------------------------------------------------------------
    Public Function P_GetNtpDayTimeAfterProc() As Boolean
        Dim strWk As String
        Dim strUpSysDate As String
        Dim strDownSysDate As String
        Dim strLanDate As String
        Dim StrYear As String
        Dim StrMonth As String
        Dim StrDay As String
        Dim Sts As Boolean

        Sts = False
        ' The network date is formatted with 202 and cut into year, month and day at positions
        ' 1–4, 5–6 and 7–8, then rebuilt with "/" separators for the date arithmetic.
        strWk = P_DateFormat2(PubStrNtpDateTime, 202)
        StrYear = P_GetStringLeft(strWk, 4)
        StrMonth = P_GetStringMid(strWk, 5, 2)
        StrDay = P_GetStringMid(strWk, 7, 2)

        '--　　システム日付を取得　　----------------------------------------------
        strLanDate = P_GetDayOfNow(100)

        Dim StrSysYear As String        'システム年
        Dim StrSysMonth As String       'システム月
        Dim StrSysDay As String         'システム日
        ' The local date from P_GetDayOfNow(100) is cut at the same positions, so both dates can
        ' be rebuilt in one layout.
        StrSysYear = P_GetStringLeft(strLanDate, 4)
        StrSysMonth = P_GetStringMid(strLanDate, 5, 2)
        StrSysDay = P_GetStringMid(strLanDate, 7, 2)

        'レジストリに記録
        Call P_RegistryPut("N001", P_StringEncode(PubStrNtpDateTime))
        ' The network time is kept in N001, and the failure counter N002 is reset, both encoded.
        ' S_GetNtpFailAfterProcX later reads these two keys.
        Call P_RegistryPut("N002", P_StringEncode("0"))

        '許容範囲
        strUpSysDate = P_DateFormat2(P_GetDateAddDay(1, StrYear & "/" & StrMonth & "/" & StrDay), 201)
        ' The window accepts one day either side of the network date, in 201 layout. If the
        ' network date is day D, a local date of D-1, D or D+1 passes and D+2 fails.
        strDownSysDate = P_DateFormat2(P_GetDateAddDay(-1, StrYear & "/" & StrMonth & "/" & StrDay), 201)
        ' The local date is rebuilt from its parts so that it matches the layout of the window
        ' bounds.
        strLanDate = StrSysYear & StrSysMonth & StrSysDay


        If strUpSysDate >= strLanDate And strDownSysDate <= strLanDate Then
            Sts = True      '誤差は許容範囲内
        Else
            ' Outside the window, only a licensed run is downgraded to trial and warned. A run
            ' already in trial mode just returns False silently.
            If PubBlnDemo = False Then
                Call S_SetTrialVersion(False)                     '評価版として起動
                Call S_MsgBox("システム日付(コンピュータの日付)の誤差が許容範囲外です。" & vbCrLf & "評価版として動作しますので、製品版として動作させる場合は" & vbCrLf & "一旦、カープリント８を終了させ、コンピュータの日時を正しく修正してから" & vbCrLf & "再度、カープリント８を起動して下さい。", "S", 1)
            End If
        End If

        P_GetNtpDayTimeAfterProc = Sts
    End Function

    ''' <summary>
    ''' Runs after a failed network-time fetch. It counts failures in registry key N002: 30 to 59
    ''' failures show a warning, and 60 or more downgrade a licensed run to trial. It then compares
    ''' the local date with the network date last stored in N001. A local date earlier than that
    ''' downgrades to trial, and one more than two months later only warns.
    ''' </summary>
    Public Sub S_GetNtpFailAfterProcX()
        Dim strWk As String
        Dim strChkCnt As String
        Dim strChkDate As String
        Dim strSysYM As String
        Dim strSysY As String
        Dim strSysM As String
        Dim strSysD As String
        Dim strSysUpChkDate As String

        Dim strLanDate As String

        'カウント取得
        strLanDate = P_GetDayOfNow(100)

        strChkCnt = P_RegistryGet("N002", "0")
        If strChkCnt = "0" Then
            ' The default "0" means no counter is stored yet. Starting at 29 makes the first
            ' stored value 30, so the next failed start already lands in the warning band.
            strChkCnt = 29

        Else
            ' The stored count is decoded and converted from full-width to narrow digits, because
            ' it is written in full-width form below.
            strChkCnt = StrConv(P_StringDecode(strChkCnt), vbNarrow)
            ' A non-numeric count is logged and reported, then treated as 29, as if the key had
            ' been missing.
            If IsNumeric(strChkCnt) = False Then
                Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "S_GetNtpFailAfterProc", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "運用環境が破損してます。暫定値で処理を継続します。 (*1)")
                Call S_MsgBox("運用環境が破損してます。" & vbCrLf & "暫定値で処理を継続します。 (*1)", "S", 1)
                strChkCnt = 29
            ElseIf CDbl(strChkCnt) >= 30 And CDbl(strChkCnt) < 60 Then
                Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "S_GetNtpFailAfterProc", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "インターネットからの情報取得に失敗しました。早い時期にインターネット接続環境下で本プログラムを起動して下さい。暫定値で処理を継続します。(*1)")
                Call S_MsgBox("インターネットからの情報取得に失敗しました。" & vbCrLf & "早い時期にインターネット接続環境下で本プログラムを起動して下さい。" & vbCrLf & "暫定値で処理を継続します。(*1)", "S", 1)
            ElseIf CDbl(strChkCnt) >= 60 Then
                If PubBlnDemo = False Then
                    Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "S_GetNtpFailAfterProc", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "インターネットからの情報取得に失敗しました。評価版として動作しますので、製品版として動作させる場合は一旦、カープリント８を終了させ、インターネット接続環境下で再度、カープリント８を起動して下さい。(*1)")
                    Call S_SetTrialVersion(False)                          '評価版として起動
                    Call S_MsgBox("インターネットからの情報取得に失敗しました。" & vbCrLf & _
                      "評価版として動作しますので、製品版として動作させる場合は" & vbCrLf & _
                      "一旦、カープリント８を終了させ、インターネット接続環境下で" & vbCrLf & _
                      "再度、カープリント８を起動して下さい。(*1)", "S", 1)
                End If
            End If
        End If

        '取得カウント＋１
        strChkCnt = Fix(strChkCnt) + 1
        ' Fix drops any fraction before adding one, and the new count is stored encoded in
        ' full-width form. For example, a decoded "45" is stored as 46.
        Call P_RegistryPut("N002", P_StringEncode(StrConv(strChkCnt, vbWide)))

        '記録された管理システム日付取得処理
        strChkDate = ""
        ' The date comparison runs only when still licensed. A downgrade just above sets
        ' PubBlnDemo and so skips it.
        If PubBlnDemo = False Then
            ' "X" is the default that marks a missing N001 key, meaning no network date has ever
            ' been stored.
            strWk = P_RegistryGet("N001", "X")
            If strWk = "X" Then
                Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "S_GetNtpFailAfterProc", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "インターネットからの情報取得に失敗しました。早い時期にインターネット接続環境下で本プログラムを起動して下さい。暫定値で処理を継続します。(*2)")
                Call S_MsgBox("インターネットからの情報取得に失敗しました。" & vbCrLf & "早い時期にインターネット接続環境下で本プログラムを起動して下さい。" & vbCrLf & "暫定値で処理を継続します。(*2)", "S", 1)
            Else
                strChkDate = P_StringDecode(strWk)
                If P_IsDate(strChkDate) = False Then
                    Call S_MsgBox("運用環境が破損してます。" & vbCrLf & "暫定値で処理を継続します。 (*2)", "S", 1)
                    Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "S_GetNtpFailAfterProc", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "運用環境が破損してます。暫定値で処理を継続します。 (*2)")
                Else
                    ' The stored date is reformatted with 201 and split into parts for the month
                    ' arithmetic below.
                    strSysYM = P_DateFormat2(strChkDate, 201)
                    strSysY = P_GetStringLeft(strSysYM, 4)
                    strSysM = P_GetStringMid(strSysYM, 5, 2)
                    strSysD = P_GetStringMid(strSysYM, 7, 2)

                    'レジストリに記録されている日付より、プログラム起動日付が過去
                    If P_GetStringLeft(strLanDate, 8) < strSysYM Then
                        If PubBlnDemo = False Then
                            Call S_SetTrialVersion(False)                          '評価版として起動
                            Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "S_GetNtpFailAfterProc", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "システム日付(コンピュータの日付)の誤差が許容範囲外です。" & _
                              "評価版として動作しますので、製品版として動作させる場合は" & _
                              "一旦、カープリント８を終了させ、コンピュータの日時を正しく修正してから" & _
                              "再度、カープリント８を起動して下さい。(*2)")
                            Call S_MsgBox("システム日付(コンピュータの日付)の誤差が許容範囲外です。" & vbCrLf & _
                              "評価版として動作しますので、製品版として動作させる場合は" & vbCrLf & _
                              "一旦、カープリント８を終了させ、コンピュータの日時を正しく修正してから" & vbCrLf & _
                              "再度、カープリント８を起動して下さい。(*2)", "S", 1)
                        End If
                    Else
                        ' The upper bound is the stored network date plus two months. A local date
                        ' beyond it only produces a warning and keeps the licence active.
                        strSysUpChkDate = P_DateFormat2(P_GetDateAddMonth(2, strSysY & "/" & strSysM & "/" & strSysD), 201)
                        If P_GetStringLeft(strLanDate, 8) > strSysUpChkDate Then

                            ' パソコンの日付に誤差が有る場合
                            Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "S_GetNtpFailAfterProc", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "インターネットからの情報取得に失敗しました。早い時期にインターネット接続環境下で本プログラムを起動して下さい。暫定値で処理を継続します。(*3)")
                            Call S_MsgBox("インターネットからの情報取得に失敗しました。" & vbCrLf & "早い時期にインターネット接続環境下で本プログラムを起動して下さい。" & vbCrLf & "暫定値で処理を継続します。(*3)", "S", 1)

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    '------------------------------------------------------------------------------------
    '   機能：有効期限終了までの残日数を通知する
    ' 
    '   引数：InStrNowDateString    = 基準日付
    ' 
    '   戻値：無し
    '
    '
    '   備考：
    '------------------------------------------------------------------------------------
    Public Sub S_InformationLimit(ByVal InStrNowDateString As String)
        Dim strWk As String                         '汎用ワーク
        Dim strMsgBoard As String                   'TopMessage
        Dim intSeconds As Integer
        Dim intLimitDate As String
        Dim strBeepWord As String
        Dim strBeepWordWk As String

        ' Nothing is shown in trial mode, or when either date fails to parse.
        If PubBlnDemo = True Then Exit Sub

        If P_IsDate(Trim(InStrNowDateString & Space(1))) = False Then Exit Sub

        If P_IsDate(Trim(PubStrLimitMaxDate & Space(1))) = False Then Exit Sub

        ' The cases below read the result as days left until the licence limit. Negative values
        ' mean the limit has passed.
        intLimitDate = P_GetDateDiff("d", PubStrLimitMaxDate, InStrNowDateString)
        If IsNumeric(intLimitDate) = False Then Exit Sub

        strMsgBoard = ""
        intSeconds = 0
        strBeepWord = ""

        ' Select Case takes the first matching case, so 21 falls in the 21–30 band. Values above
        ' 60 match no case and leave both the panel and the popup unchanged.
        Select Case CDbl(intLimitDate)
            Case 31 To 60
                strBeepWordWk = "YUKOKIGENINFO"
                strBeepWord = ""
                ' In the 31–60 and 21–30 bands the popup appears once per day. The registry key
                ' YUKOKIGENINFO holds the date last shown, and a repeat on the same date only
                ' refreshes the side panel.
                strWk = P_RegistryGet(strBeepWordWk, strBeepWord)
                If strWk <> InStrNowDateString Then
                    strBeepWord = "YUKOKIGENINFO"
                    Call P_RegistryPut(strBeepWord, InStrNowDateString)
                    Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "InStrNowDateString", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "ご利用有効期限終了まで６０日以内になりました。ご利用期間の延長手続をお受けしますので延長手続を行って引き続きご利用頂けますようお願い申し上げます。ご利用期間終了日：" & PubStrLimitMaxDate)
                    strMsgBoard = "ご利用有効期限終了まで６０日以内になりました。" & vbCrLf & "ご利用期間の延長手続をお受けしますので延長手続を行って" & vbCrLf & "引き続きご利用頂けますようお願い申し上げます。" & vbCrLf & vbCrLf & _
                                  "ご利用期間終了日：" & PubStrLimitMaxDate
                    ' The value passed to S_MsgBoxAutoClose grows as the limit nears (4000, 5000,
                    ' 7000, 10000), and the last-day and expired cases pass 0.
                    intSeconds = 4000
                    strBeepWord = "I"
                End If
                ' The panel text is vertical, one character per line, and its colours mark the
                ' urgency band.
                faMain.txtLicenseInfo.Text = "有" & vbCrLf & "効" & vbCrLf & "期" & vbCrLf & "限" & vbCrLf & "終" & vbCrLf & "了" & vbCrLf & "ま" & vbCrLf & "で" & vbCrLf & _
                                             "６" & vbCrLf & "０" & vbCrLf & "日" & vbCrLf & "以" & vbCrLf & "内"
                faMain.txtLicenseInfo.ForeColor = System.Drawing.Color.Blue
            Case 21 To 30
                strBeepWordWk = ""
                strBeepWord = "YUKOKIGENINFO"
                strWk = P_RegistryGet(strBeepWord, strBeepWordWk)
                If strWk <> InStrNowDateString Then
                    strBeepWord = "YUKOKIGENINFO"
                    Call P_RegistryPut(strBeepWord, InStrNowDateString)
                    Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "InStrNowDateString", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "ご利用有効期限終了まで一ヶ月以内になりました。ご利用期間を延長手続を行って引き続きご利用頂けますようお願い申し上げます。ご利用期間終了日：" & PubStrLimitMaxDate)
                    strMsgBoard = "ご利用有効期限終了まで一ヶ月以内になりました。" & vbCrLf & "ご利用期間を延長手続を行って" & vbCrLf & "引き続きご利用頂けますようお願い申し上げます。" & vbCrLf & vbCrLf & _
                                  "ご利用期間終了日：" & PubStrLimitMaxDate
                    intSeconds = 5000
                    strBeepWord = "I"
                End If
                faMain.txtLicenseInfo.Text = "有" & vbCrLf & "効" & vbCrLf & "期" & vbCrLf & "限" & vbCrLf & "終" & vbCrLf & "了" & vbCrLf & "ま" & vbCrLf & "で" & vbCrLf & _
                                             "一" & vbCrLf & "ヶ" & vbCrLf & "月" & vbCrLf & "以" & vbCrLf & "内"
                faMain.txtLicenseInfo.ForeColor = System.Drawing.Color.Yellow
                faMain.txtLicenseInfo.BackColor = System.Drawing.Color.Navy
            Case 8 To 21
                ' From 21 days down, the warning is logged and shown on every call, with no
                ' once-per-day registry check.
                Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "InStrNowDateString", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "間もなくご利用有効期限が終了します。ご利用期間を延長手続を行って引き続きご利用頂けますようお願い申し上げます。ご利用期間終了日：" & PubStrLimitMaxDate)
                strMsgBoard = "間もなくご利用有効期限が終了します。" & vbCrLf & "ご利用期間を延長手続を行って" & vbCrLf & "引き続きご利用頂けますようお願い申し上げます。" & vbCrLf & vbCrLf & _
                              "ご利用期間終了日：" & PubStrLimitMaxDate
                intSeconds = 7000
                strBeepWord = "S"
                faMain.txtLicenseInfo.Text = "間" & vbCrLf & "も" & vbCrLf & "な" & vbCrLf & "く" & vbCrLf & vbCrLf & "ご" & vbCrLf & "利" & vbCrLf & "用" & vbCrLf & "有" & vbCrLf & "効" & vbCrLf & "期" & vbCrLf & "限" & vbCrLf & vbCrLf & "終" & vbCrLf & "了"
                faMain.txtLicenseInfo.ForeColor = System.Drawing.Color.Red
            Case 1 To 7
                Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "InStrNowDateString", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "有効期限終了まで一週間以内です。ご利用期間を延長手続を行って引き続きご利用頂けますようお願い申し上げます。ご利用期間終了日：" & PubStrLimitMaxDate)
                strMsgBoard = "有効期限終了まで一週間以内です。" & vbCrLf & "ご利用期間を延長手続を行って" & vbCrLf & "引き続きご利用頂けますようお願い申し上げます。" & vbCrLf & vbCrLf & _
                              "ご利用期間終了日：" & PubStrLimitMaxDate
                intSeconds = 10000
                strBeepWord = "S"
                faMain.txtLicenseInfo.Text = "有" & vbCrLf & "効" & vbCrLf & "期" & vbCrLf & "限" & vbCrLf & "終" & vbCrLf & "了" & vbCrLf & "ま" & vbCrLf & "で" & vbCrLf & vbCrLf & "一" & vbCrLf & "週" & vbCrLf & "間" & vbCrLf & "以" & vbCrLf & "内"
                faMain.txtLicenseInfo.ForeColor = System.Drawing.Color.Black
                faMain.txtLicenseInfo.BackColor = System.Drawing.Color.Red
            Case 0
                Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "InStrNowDateString", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "本日でご利用有効期限が終了します。ご利用期間を延長手続を行って引き続きご利用頂けますようお願い申し上げます。ご利用期間終了日：" & PubStrLimitMaxDate)
                strMsgBoard = "本日でご利用有効期限が終了します。" & vbCrLf & "ご利用期間を延長手続を行って" & vbCrLf & "引き続きご利用頂けますようお願い申し上げます。" & vbCrLf & vbCrLf & _
                              "ご利用期間終了日：" & PubStrLimitMaxDate
                intSeconds = 0
                strBeepWord = "S"
                faMain.txtLicenseInfo.Text = "本" & vbCrLf & "日" & vbCrLf & "で" & vbCrLf & vbCrLf & "ご" & vbCrLf & "利" & vbCrLf & "用" & vbCrLf & "有" & vbCrLf & "効" & vbCrLf & "期" & vbCrLf & "限" & vbCrLf & vbCrLf & "終" & vbCrLf & "了"
                faMain.txtLicenseInfo.ForeColor = System.Drawing.Color.Black
                faMain.txtLicenseInfo.BackColor = System.Drawing.Color.Red
            Case Is < 0
                Call S_LogWrite("ER:" & PubStr_UserName1, PubStr_UserName2, PubStr_PostNo, PubStr_City, PubBlnDemo, PubStr_ProductID, "InStrNowDateString", PubStr_UseStart_2, PubStr_UseFinish_2, P_GetVersion(2), "", "ご利用有効期限が終了しています。ご利用期間を延長手続を行って引き続きご利用頂けますようお願い申し上げます。ご利用期間終了日：" & PubStrLimitMaxDate)
                strMsgBoard = "ご利用有効期限が終了しています。" & vbCrLf & "ご利用期間を延長手続を行って" & vbCrLf & "再度、ご利用頂けますようお願い申し上げます。" & vbCrLf & vbCrLf & _
                              "ご利用期間終了日：" & PubStrLimitMaxDate
                ' The message text was built before this call, so it still shows the old limit
                ' date. S_SetTrialVersion then replaces PubStrLimitMaxDate with the trial limit
                ' and shows its own notice.
                Call S_SetTrialVersion(True)                     '評価版として起動
                intSeconds = 0
                strBeepWord = "S"
                faMain.txtLicenseInfo.Text = "評" & vbCrLf & vbCrLf & "価" & vbCrLf & vbCrLf & "版" & vbCrLf & vbCrLf & "で" & vbCrLf & vbCrLf & "す"
                faMain.txtLicenseInfo.ForeColor = System.Drawing.Color.Yellow
                faMain.txtLicenseInfo.BackColor = System.Drawing.Color.Navy
        End Select

        ' The popup appears only when a band built a message. It stays empty in the once-per-day
        ' bands on repeat dates.
        If strMsgBoard <> "" Then
            Call S_MsgBoxAutoClose(strMsgBoard, strBeepWord, 1, intSeconds)
        End If


    End Sub

    '------------------------------------------------------------------------------------
    '   機能：利用ユーザファイルの再読み込み
    ' 
    '   引数：
    '　　　　
    ' 
    '   戻値：
    '
    '
    '   備考：
    '------------------------------------------------------------------------------------
    Public Function P_GetNewRegistFile() As Boolean
        Dim Rtn As DialogResult
        Dim Rtn2 As Boolean
        Dim Sts As Boolean
        Dim VarMsg As String

        Sts = False
        Rtn2 = False

        If P_ReGetUserInformation() = False Then
            Rtn2 = True
        End If

        'デモ版では無い時にはライセンス期限があるか調べる
        If PubBlnDemo = False Then
            Dim DiffDay As String

            ' In a licensed run with more than 60 days left, the user must confirm. Any non-zero
            ' answer from P_MsgYorN cancels through END without touching files.
            DiffDay = P_GetDateDiff("d", PubStrLimitMaxDate, P_GetDayOfNow(0))
            If IsNumeric(DiffDay) = True Then
                If DiffDay > 60 Then
                    VarMsg = "ご利用期限まで、まだ " & DiffDay & " 日ありますが、更新処理を継続しますか？"
                    If P_MsgYorN(VarMsg, 1, 1, 1) <> 0 Then
                        '中止
                        Call S_MsgBox("中止します。", "I", 1)
                        GoTo P_GetNewRegistFile_END
                    End If
                End If
                Rtn2 = True
            End If
            If IsNumeric(DiffDay) = False Then
                Rtn2 = True
            End If
        Else
            Rtn2 = True
        End If

        Dim StrTrialDate As String
        StrTrialDate = ""

        ' The dialog lists only files with the licence file name and starts in PubStrDataPath.
        With faMain.OpenFileDialog1
            .Title = "ライセンスファイル選択"
            .CheckPathExists = True
            .CheckFileExists = True
            .Filter = "ライセンスファイル(CP8EVRON.DLL)|CP8EVRON.DLL"
            .FileName = ""
            .InitialDirectory = PubStrDataPath
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        Rtn = faMain.OpenFileDialog1.ShowDialog()

        If Rtn = DialogResult.OK Then
            Dim objGETEV As CP8GETEV.GETEV_Class1
            Dim PstrGetUserIinfo As String
            Dim TestFileName As String
            Dim strWk() As String
            Dim newProductID As String
            Dim newUseStart As String
            Dim newUseFinish As String
            Dim newLimitMaxDate As String
            Dim newUserName1 As String
            Dim newUserName2 As String
            Dim newPostNo As String
            Dim newPref As String
            Dim newCity As String

            TestFileName = faMain.OpenFileDialog1.FileName

            '選択したファイルに異常が無いかチェック
            If StrConv(P_GetFileName(TestFileName), vbUpperCase) <> StrConv("CP8EVRON.DLL", vbUpperCase) Then
                Call S_MsgBox("選択したファイルはカープリント８のラインセンスファイルではありません。", "S", 1)
                GoTo P_GetNewRegistFile_END
            End If
            objGETEV = New CP8GETEV.GETEV_Class1
            objGETEV.ReadFile(TestFileName)
            PstrGetUserIinfo = objGETEV.GetUserInformation()

            strWk = PstrGetUserIinfo.Split(ControlChars.Tab)

            ' The same eight-field rule as at startup applies. A wrong field count aborts with a
            ' damage message.
            If UBound(strWk) <> 7 Then
                Call S_MsgBox("選択したファイルは破損してます。処理を中止します。 (*1)", "S", 1)
                GoTo P_GetNewRegistFile_EXIT
            End If

            '読込テスト
            newUserName1 = ""
            newUserName2 = ""
            newPostNo = ""
            newPref = ""
            newCity = ""

            newProductID = "" & strWk(0)


            ' For a trial-ID file the user is asked whether to stop, and an answer of 0 aborts.
            ' Otherwise the candidate values are the trial ones, computed as in S_SetTrialVersion.
            If newProductID = CnStrDemoUserID Then
                VarMsg = "選択したファイルは評価版用のライセンスファイルです。" & vbCrLf & "処理を中止しますか？"
                If P_MsgYorN(VarMsg, 0, 1, 1) = 0 Then
                    GoTo P_GetNewRegistFile_EXIT
                End If

                newUseStart = P_DateFormat(15, CStr(Date.Today))
                newUseFinish = P_DateFormat(15, P_GetDateAddMonth(12, CStr(Date.Today)))
                newLimitMaxDate = P_DateFormatFrmYYYYMMDD(newUseFinish)

                newUserName1 = CnStrDemoUserName1
                newUserName2 = CnStrDemoUserName2
                newPostNo = CnStrDemoPostNo
                newPref = CnStrDemoPref
                newCity = CnStrDemoCity
            Else
                newUseStart = "" & strWk(1)
                newUseFinish = "" & strWk(2)
                newLimitMaxDate = P_DateFormatFrmYYYYMMDD(newUseFinish)
                If P_IsDate(newLimitMaxDate) = True Then
                    ' A licensed installation rejects a file whose limit is earlier than the
                    ' current one, using a string comparison of the two limit dates.
                    If PubStr_ProductID <> CnStrDemoUserID And newLimitMaxDate < PubStrLimitMaxDate Then
                        VarMsg = "現在のライセンスファイルのご利用期限の方が選択したファイルのご利用期限より未来の日付です。" & vbCrLf & "現在のライセンスファイルのご利用期限：" & PubStrLimitMaxDate & vbCrLf & "選択したライセンスファイルのご利用期限：" & newLimitMaxDate & vbCrLf & "処理を中止します。"
                        Call S_MsgBox(VarMsg, "S", 1)
                        GoTo P_GetNewRegistFile_EXIT
                    End If
                    ' An already expired file is rejected. Only a current file supplies user data,
                    ' with the postal code built as at startup.
                    If newLimitMaxDate >= P_GetDayOfNow(0) Then
                        newUserName1 = "" & strWk(3)
                        newUserName2 = "" & strWk(4)
                        newPostNo = P_GetStringLeft("" & strWk(5) & "000", 3) & "-" & P_GetStringRight("0000" & strWk(5), 4)
                        newPref = "" & strWk(6)
                        newCity = "" & strWk(7)
                    Else
                        VarMsg = "選択したファイルのご利用期限は既に終了しています。" & vbCrLf & "選択したライセンスファイルのご利用期限：" & newLimitMaxDate & vbCrLf & "処理を中止します。"
                        Call S_MsgBox(VarMsg, "S", 1)
                        GoTo P_GetNewRegistFile_EXIT
                    End If
                End If
            End If


            ' If every candidate field equals the loaded value, the file is treated as identical
            ' to the current licence and rejected.
            If newProductID = PubStr_ProductID And _
                newUseStart = PubStr_UseStart And _
                newUseFinish = PubStr_UseFinish And _
                newLimitMaxDate = PubStrLimitMaxDate And _
                newUserName1 = PubStr_UserName1 And _
                newUserName2 = PubStr_UserName2 And _
                newPostNo = PubStr_PostNo And _
                newPref = PubStr_Pref And _
                newCity = PubStr_City Then
                VarMsg = "選択したライセンファイルの内容は" & vbCrLf & "現在ご利用中のライセンスファイルと全く同じ内容です。" & vbCrLf & "処理を中止します。"
                Call S_MsgBox(VarMsg, "S", 1)
                GoTo P_GetNewRegistFile_EXIT
            End If

            'ファイルの内容を表示
            VarMsg = "☆下記のライセンスファイルを設定してよろしいですか？☆" & vbCrLf & vbCrLf
            ' The confirmation lists old and new values side by side, and a non-zero answer
            ' cancels.
            VarMsg = VarMsg & "☆ご利用期限" & vbCrLf
            VarMsg = VarMsg & Space(5) & "旧：" & PubStrLimitMaxDate & Space(5) & "新：" & newLimitMaxDate & vbCrLf & vbCrLf
            VarMsg = VarMsg & "ユーザ名１" & vbCrLf
            VarMsg = VarMsg & Space(5) & "旧：" & PubStr_UserName1 & Space(5) & "新：" & newUserName1 & vbCrLf & vbCrLf
            VarMsg = VarMsg & "ユーザ名２" & vbCrLf
            VarMsg = VarMsg & Space(5) & "旧：" & PubStr_UserName2 & Space(5) & "新：" & newUserName2 & vbCrLf & vbCrLf
            VarMsg = VarMsg & "郵便番号" & vbCrLf
            VarMsg = VarMsg & Space(5) & "旧：" & PubStr_PostNo & Space(5) & "新：" & newPostNo & vbCrLf & vbCrLf
            VarMsg = VarMsg & "都道府県名" & vbCrLf
            VarMsg = VarMsg & Space(5) & "旧：" & PubStr_Pref & Space(5) & "新：" & newPref & vbCrLf & vbCrLf
            VarMsg = VarMsg & "郡市区町村名" & vbCrLf
            VarMsg = VarMsg & Space(5) & "旧：" & PubStr_City & Space(5) & "新：" & newCity & vbCrLf

            If P_MsgYorN(VarMsg, 1, 1, 1) <> 0 Then
                Call S_MsgBox("処理を中止します。", "I", 1)
                GoTo P_GetNewRegistFile_EXIT
            End If

            ' The existing licence file is renamed to a backup named from P_GetDayOfNow(100) plus
            ' ".bak" before the copy. StrTrialDate keeps that name for the restore block.
            If Dir(PubStrCurrentPath & "CP8EVRON.DLL", FileAttribute.Normal) <> "" Then
                StrTrialDate = P_GetDayOfNow(100) & ".bak"
                Call System.IO.File.Move(PubStrCurrentPath & "CP8EVRON.DLL", PubStrCurrentPath & StrTrialDate)
            End If
            'ファイルのコピー
            Call System.IO.File.Copy(TestFileName, PubStrCurrentPath & "CP8EVRON.DLL", True)
            ' True means the file was replaced. The shared fields are not updated here, so they
            ' change only when P_GetUserInformation reads the new file.
            Sts = True

        End If

        ' Success and dialog cancellation skip the restore block.
        GoTo P_GetNewRegistFile_END

P_GetNewRegistFile_EXIT:

        ' If a backup was made, the current licence file is moved aside under a new timestamped
        ' name, and the backup is moved back into place.
        If StrTrialDate <> "" Then
            If Dir(PubStrCurrentPath & "CP8EVRON.DLL", FileAttribute.Normal) <> "" Then
                Dim strWk As String
                strWk = P_GetDayOfNow(100) & ".bak"
                Call System.IO.File.Move(PubStrCurrentPath & "CP8EVRON.DLL", PubStrCurrentPath & strWk)
            End If
            Call System.IO.File.Move(PubStrCurrentPath & StrTrialDate, PubStrCurrentPath & "CP8EVRON.DLL")
        End If

' Every path ends here. Sts stays False unless the copy completed.
P_GetNewRegistFile_END:

        Return Sts

    End Function
End Module
