' Declares two interop structures laid out like the Win32 OPENFILENAME and OSVERSIONINFO records,
' and sets the current DPI and its scale factor. S_SetDpiAdjustmentFactor stores both results in
' shared module fields, so it must run before any code that reads PubDblAdjustFactor.
Option Compare Text

Partial Module MjVariable

    '==========================================================================================================================
    ' GDI -> for Dpi 

    ' OSデフォルトのDPI値

    Public Structure OPENFILENAME
        Public IStructSize As Integer
        Public hwndOwner As Integer
        Public hlnstance As Integer
        Public lpstrFilter As String
        Public lpstrCustomFilter As String
        Public nMaxCustFilter As Integer
        Public nFilterIndex As Integer
        Public IpstrFile As String
        Public nMaxFile As Integer
        Public IpstrFileTitle As String
        Public nMaxFileTitle As Integer
        Public IpstrInitalDir As String
        Public IpstrTitle As String
        Public flags As Integer
        Public nFileOffset As Short
        Public nFileExtension As Short
        Public IpstrDefExt As String
        Public ICustData As Integer
        Public IpfnHook As Integer
        Public IpTemplateName As String
    End Structure

    '現在のDPI値

    '現在のDPI値とOSデフォルトのDPI値の比率（96で割る)

    ''' <summary>
    ''' 現在のDPI値を変換して調整する比率
    ''' </summary>
    ''' <param name="InStrNowDPI">現在のDPI値</param>
    Public Sub S_SetDpiAdjustmentFactor(ByVal InStrNowDPI As String)

        ' Appending "" turns Nothing into an empty string, so the numeric test sees text.
        ' Non-numeric input falls back to the default DPI and gives a factor of 1. With a default
        ' of 96, input " 144 " gives 144 / 96 = 1.5.
        If IsNumeric(Trim(InStrNowDPI & "")) Then
            '現在のDPI値
            PubIntNowDpiValue = CInt(Trim(InStrNowDPI & ""))
        Else
            'なんだかの理由でDPI値を取得ができない
            PubIntNowDpiValue = CnIntDevDpiValue
        End If

        '現在のDPI値とOSデフォルトのDPI値の比率（96で割る)
        PubDblAdjustFactor = PubIntNowDpiValue / CnIntDevDpiValue

    End Sub

    Public Structure OSVERSIONINFO
        Public dwOSVersionInfoSize As Integer
        Public dwMajorVersion As Integer
        Public dwMinorVersion As Integer
        Public dwBuildNumber As Integer
        Public dwPlatformId As Integer
        ''' <summary>
        ''' The 128 characters are marshaled inline as a fixed array, so the structure keeps a
        ''' constant size.
        ''' </summary>
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=128)> Public szCSDVersion As Char()
    End Structure

End Module
