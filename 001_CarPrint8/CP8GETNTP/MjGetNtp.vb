' Queries a time server over SNTP and stores the server's transmit time, converted to local time,
' as a "yyyy/MM/dd HH:mm:ss" string in the shared PubStrNtpDateTime. The server comes from the
' NtpServer app setting. P_GetNtpDayTime sends a 48-byte client request over UDP and reads the
' whole seconds from the reply, trying again up to the given count after socket errors or
' timeouts. Callers should read PubStrNtpDateTime only after a True return, because a failure
' leaves the earlier value in place.
Imports System.Configuration
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' インターネット時刻（SNTP）の取得。MjGetRegist の日付チェックが使う。
''' 時刻サーバは設定（CarPrint8.exe.config の appSettings "NtpServer"、"ホスト名[:ポート]"）で指定する。
''' </summary>
Public Module MjGetNtp

    ''' <summary>最後に取得できたインターネット時刻（"yyyy/MM/dd HH:mm:ss"）</summary>
    Public PubStrNtpDateTime As String

    Private Const CnIntNtpPort As Integer = 123
    Private Const CnIntTimeout As Integer = 2000

    '------------------------------------------------------------------------------------
    '   機能：時刻サーバから現在時刻を取得し PubStrNtpDateTime に設定する
    '   引数：InIntRetry = 試行回数
    '   戻値：True = 取得できた  False = 応答なし（PubStrNtpDateTime は変えない）
    '------------------------------------------------------------------------------------
    Public Function P_GetNtpDayTime(ByVal InIntRetry As Integer) As Boolean
        ' Appending "" turns a missing setting into "", so Split still yields one element and the
        ' blank check below returns False; a value such as "host:1123" yields host and port 1123.
        Dim StrServer() As String = (ConfigurationManager.AppSettings("NtpServer") & "").Split(":"c)
        ' This conversion runs outside the retry Try, so a non-numeric port text raises its error
        ' here rather than counting as a failed attempt.
        Dim IntPort As Integer = If(StrServer.Length > 1, CInt(StrServer(1)), CnIntNtpPort)
        Dim BytRequest(47) As Byte

        If Trim(StrServer(0)) = "" Then Return False
        ' LI=0, VN=3, Mode=3（クライアント）
        BytRequest(0) = &H1B
        ' An InIntRetry of 0 or less skips the loop and returns False.
        For IntLoop As Integer = 1 To InIntRetry
            Try
                Using ObjUdp As New UdpClient()
                    ' Receive waits at most 2000 ms; a timeout raises SocketException, which the
                    ' Catch turns into the next attempt.
                    ObjUdp.Client.ReceiveTimeout = CnIntTimeout
                    ObjUdp.Connect(StrServer(0), IntPort)
                    ObjUdp.Send(BytRequest, BytRequest.Length)
                    Dim ObjEndPoint As IPEndPoint = Nothing
                    Dim BytReply() As Byte = ObjUdp.Receive(ObjEndPoint)
                    ' A reply shorter than 48 bytes is ignored and the loop moves on to the next
                    ' attempt.
                    If BytReply.Length >= 48 Then
                        ' 送信タイムスタンプ（40バイト目から、1900/01/01 UTC からの秒）
                        Dim DblSeconds As Double = 0
                        ' Bytes 40 to 43 are read big-endian as the seconds count, for example
                        ' 1,0,0,0 gives 1*256^3 = 16,777,216. The fraction bytes 44 to 47 are not
                        ' read, so the time is truncated to whole seconds.
                        For IntByte As Integer = 40 To 43
                            DblSeconds = DblSeconds * 256 + BytReply(IntByte)
                        Next
                        ' The seconds are added to the 1900 UTC epoch and then shifted to the
                        ' machine's local time zone before formatting.
                        Dim DtmNtp As Date = New Date(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(DblSeconds).ToLocalTime()
                        PubStrNtpDateTime = DtmNtp.ToString("yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture)
                        Return True
                    End If
                End Using
            Catch ex As SocketException
                ' 応答なし：次の試行へ
            End Try
        Next
        Return False
    End Function

End Module
