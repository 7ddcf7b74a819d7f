' Stand-in for an internet time server (no public server is called from here): a small SNTP server
' on this machine that answers every request with this machine's clock.
' Start: mono SntpServer.exe [port]   (default port 12300)
Imports System
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module SntpServer

    Public Sub Main(ByVal Args() As String)
        Dim IntPort As Integer = If(Args.Length > 0, CInt(Args(0)), 12300)
        Console.WriteLine("SNTP stand-in on port " & IntPort)
        Serve(New UdpClient(New IPEndPoint(IPAddress.Loopback, IntPort)))
    End Sub

    ' Answers requests until the socket is closed.
    Public Sub Serve(ByVal ObjUdp As UdpClient)
        Try
            Do
                Dim ObjClient As IPEndPoint = Nothing
                Dim BytRequest() As Byte = ObjUdp.Receive(ObjClient)
                If BytRequest.Length >= 48 Then
                    Dim BytReply As Byte() = Reply(BytRequest, DateTime.UtcNow)
                    ObjUdp.Send(BytReply, BytReply.Length, ObjClient)
                End If
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ' A server reply (mode 4, stratum 1) carrying InNow in its receive and transmit timestamps.
    Private Function Reply(ByVal InRequest() As Byte, ByVal InNow As DateTime) As Byte()
        Dim BytReply(47) As Byte
        Dim LngSeconds As Long = CLng(Math.Floor((InNow - New DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds))
        BytReply(0) = CByte((InRequest(0) And &H38) Or 4)
        BytReply(1) = 1
        Array.Copy(InRequest, 40, BytReply, 24, 8)
        For IntOffset As Integer = 32 To 40 Step 8
            For IntByte As Integer = 0 To 3
                BytReply(IntOffset + IntByte) = CByte((LngSeconds >> (8 * (3 - IntByte))) And &HFF)
            Next
        Next
        Return BytReply
    End Function

End Module
