''' <summary>
''' Runs a helper program from the start path, checks a date read from the registry, and opens or
''' closes one shared SQL Server connection. P_SqlOpen decodes the module's constants into a
''' connection string and opens the shared connection, and S_SqlClose closes and disposes that same
''' object, so callers open before any use and close afterwards. S_GetNewestVersion does nothing
''' when the helper program is missing. P_GetForDbSetString doubles single quotes so text can sit
''' inside an SQL literal.
''' </summary>
Module MjSqlLog
    ''' <summary>
    ''' These five constants are lists of comma-separated decimal numbers that P_SqlOpen turns into
    ''' text through P_StringDecode, giving the server, database, user, password and default
    ''' timeout.
    ''' </summary>
    Private Const CnStr1 As String = "109,115,115,113,108,49,46,119,105,110,115,101,114,118,101,114,46,110,101,46,106,112"
    Private Const CnStr2 As String = "119,105,115,101,115,111,102,116,45,106,112,95,99,111,109,95,68,97,116,97"
    Private Const CnStr3 As String = "119,105,115,101,115,111,102,116"
    Private Const CnStr4 As String = "115,97"
    Private Const CnStr5 As String = "48,51"

    ''' <summary>
    ''' The connection is created once when the module loads and is shared by P_SqlOpen and
    ''' S_SqlClose.
    ''' </summary>
    Private ObjCnSql As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection

    Public Sub S_GetNewestVersion(ByVal InFormObject As Object)
        Dim StrTempParaMeter As String

        Dim StrTempFileName As String

        StrTempFileName = PubStrCurrentPath & "CP8DB011.exe"

        ' Dir returns an empty string when the file is not found, so the helper program is never
        ' launched if it is missing.
        If Dir(StrTempFileName, FileAttribute.Normal) = "" Then
            '起動パスにCP8DB011.exeがない場合
            Exit Sub
        End If

        ' The parameter is "1" followed by a tab, and it is passed on together with the caller's
        ' form object.
        StrTempParaMeter = "1" & vbTab

        'タブ
        '最新版のVerチェックプロセス起動 MJからの起動であれば次の開始方法で起動完了
        S_OtherExeStartWait(PubStrCurrentPath & "CP8DB011.exe", StrTempParaMeter, InFormObject)

    End Sub
    Public Sub S_LogWrite(ByVal InStrUserName1 As String, _
                   ByVal InStrUserName2 As String, _
                   ByVal InStrPostNo As String, _
                   ByVal InStrCityNm As String, _
                   ByVal InBlnDemo As Boolean, _
                   ByVal InStrProductID As String, _
                   ByVal InStrUserId As String, _
                   ByVal InStrStaDay As String, _
                   ByVal InStrEndDay As String, _
                   ByVal InStrVersion As String, _
                   ByVal InStrTEMP1Ver As String, _
                   ByVal InStrMemo As String)

        Dim StrUnlockDate As String
        Dim StrRegist As String
        Dim strRegEADate As String

        StrRegist = "N006"
        strRegEADate = "12345"

        ' The stored value is fetched by P_RegistryGet using the keys "N006" and "12345", then
        ' decoded by P_StringDecode before the date check.
        StrUnlockDate = P_StringDecode(P_RegistryGet(StrRegist, strRegEADate))

        If P_IsDate(StrUnlockDate) = False Then
            StrUnlockDate = P_GetDayOfNow(1) & " INV"
            Exit Sub
        End If

    End Sub
    Private Function P_GetForDbSetString(ByVal InString As String) As String
        Dim P As Long
        Dim StrTemp As String

        P_GetForDbSetString = ""

        ' Appending a space means that Nothing, empty or all-space input all trim to "", so the
        ' function returns "" for them.
        If Trim(InString & Space(1)) = "" Then

            Exit Function
        End If

        StrTemp = ""

        For P = 1 To Len(InString)
            If P_GetStringMid(InString, P, 1) = "'" Then
                StrTemp = StrTemp & "''"
            Else
                StrTemp = StrTemp & P_GetStringMid(InString, P, 1)
            End If
        Next

        ' This Replace produces the returned value, so "O'Neil" becomes "O''Neil".
        InString = InString.Replace("'", "''")

        P_GetForDbSetString = InString

    End Function
    Public Function P_SqlOpen(ByVal InStrTimeOut As String) As Boolean
        Dim StrServer As String
        Dim StrDatabase As String
        Dim StrUser As String
        Dim StrPass As String
        Dim StrContimeout As String

        StrServer = P_StringDecode(CnStr1)
        StrDatabase = P_StringDecode(CnStr2)
        StrUser = P_StringDecode(CnStr3)
        StrPass = P_StringDecode(CnStr4)
        ' An empty argument uses the decoded default timeout, and any other argument sets a
        ' timeout of 1 second.
        If InStrTimeOut = "" Then
            StrContimeout = P_StringDecode(CnStr5)
        Else
            StrContimeout = 1
        End If

        P_SqlOpen = False

        ObjCnSql.ConnectionString = _
                                    "Server=" & StrServer & _
                                    ";DataBase=" & StrDatabase & _
                                    ";Uid=" & StrUser & _
                               ";pwd=" & StrPass & _
                               ";Connection Timeout=" & StrContimeout

        If Trim(ObjCnSql.ConnectionString & Space(1)) = "" Then

            Exit Function
        End If

        ' An exception from Open is caught and discarded, so a failed connection shows up only as
        ' a False result.
        Try
            ObjCnSql.Open()
            P_SqlOpen = True
            Exit Function

        Catch Ex As Exception

        End Try

    End Function
    Public Sub S_SqlClose()
        ' Errors from Close or Dispose are swallowed, so calling this when the connection is not
        ' open does not raise an error.
        Try
            ObjCnSql.Close()
            ObjCnSql.Dispose()
        Catch Ex As Exception

        End Try

    End Sub
End Module
