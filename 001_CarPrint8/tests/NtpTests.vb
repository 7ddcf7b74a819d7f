Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The date check against internet time at the start, with the stand-in time server on this
''' machine (the test configuration points NtpServer at localhost:12399).
''' </summary>
Public Class NtpTests

    <Fact>
    Public Sub AnAnswerRecordsTheTimeAndClearsTheFailureCount()
        Call P_RegistryPut("N002", P_StringEncode("5"))
        Using ObjUdp As New UdpClient(New IPEndPoint(IPAddress.Loopback, 12399))
            Call New Thread(Sub() SntpServer.Serve(ObjUdp)) With {.IsBackground = True}.Start()

            Assert.True(P_GetNtpDayTime(3))
            Assert.InRange(CDate(PubStrNtpDateTime), Date.Now.AddSeconds(-5), Date.Now.AddSeconds(5))
            Assert.True(P_GetNtpDayTimeAfterProc())
        End Using
        Assert.Equal(PubStrNtpDateTime, P_StringDecode(P_RegistryGet("N001", "")))
        Assert.Equal("0", P_StringDecode(P_RegistryGet("N002", "")))
    End Sub

    <Fact>
    Public Sub NoAnswerCountsAFailure()
        Call P_RegistryPut("N002", P_StringEncode(StrConv("5", VbStrConv.Wide)))

        Assert.False(P_GetNtpDayTime(2))
        Call S_GetNtpFailAfterProcX()

        Assert.Equal("６", P_StringDecode(P_RegistryGet("N002", "")))
    End Sub

End Class
