' Stand-in for kernel32's GetPrivateProfileStringA and WritePrivateProfileStringA, which Mono does not
' have: INI files of "[section]" and "key=value" lines (UTF-8), section and key names compared
' without regard to case, with the call shapes that MjAPI's P_IniRead and P_IniWrite use.
Imports System
Imports System.Collections.Generic
Imports System.IO

Public Module PrivateProfile

    ' Puts the key's value, or InDefault when the file, section or key is missing, into
    ' lpReturnedString (ended by a null character, cut to nSize - 1 characters) and returns its length.
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim StrLines As List(Of String) = ReadLines(lpFileName)
        Dim IntLine As Integer = FindKey(StrLines, FindSection(StrLines, lpAppName), lpKeyName)
        Dim StrValue As String = If(IntLine < 0, If(lpDefault, ""), StrLines(IntLine).Substring(StrLines(IntLine).IndexOf("="c) + 1).Trim())

        If StrValue.Length > nSize - 1 Then StrValue = StrValue.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString = StrValue & ControlChars.NullChar
        Return StrValue.Length
    End Function

    ' Sets the key to lpString: an existing key is replaced where it stands, a new one goes at the
    ' end of its section, and a missing section or file is created. Returns 1, or 0 when the file
    ' cannot be written.
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim StrLines As List(Of String) = ReadLines(lpFileName)
        Dim IntSection As Integer = FindSection(StrLines, lpAppName)
        Dim IntLine As Integer = FindKey(StrLines, IntSection, lpKeyName)
        Dim StrLine As String = lpKeyName & "=" & lpString

        If IntLine >= 0 Then
            StrLines(IntLine) = StrLine
        ElseIf IntSection < 0 Then
            StrLines.Add("[" & lpAppName & "]")
            StrLines.Add(StrLine)
        Else
            Dim IntEnd As Integer = IntSection + 1
            Do While IntEnd < StrLines.Count AndAlso Not StrLines(IntEnd).TrimStart().StartsWith("[")
                IntEnd += 1
            Loop
            Do While IntEnd > IntSection + 1 AndAlso StrLines(IntEnd - 1).Trim() = ""
                IntEnd -= 1
            Loop
            StrLines.Insert(IntEnd, StrLine)
        End If
        Try
            File.WriteAllLines(lpFileName, StrLines)
            Return 1
        Catch ex As IOException
            Return 0
        Catch ex As UnauthorizedAccessException
            Return 0
        End Try
    End Function

    Private Function ReadLines(ByVal InFileName As String) As List(Of String)
        If File.Exists(InFileName) Then Return New List(Of String)(File.ReadAllLines(InFileName))
        Return New List(Of String)
    End Function

    ' The index of the "[name]" line, or -1.
    Private Function FindSection(ByVal InLines As List(Of String), ByVal InName As String) As Integer
        Return InLines.FindIndex(Function(x) String.Equals(x.Trim(), "[" & InName & "]", StringComparison.OrdinalIgnoreCase))
    End Function

    ' The index of the "name=" line within the section that starts at InSection, or -1.
    Private Function FindKey(ByVal InLines As List(Of String), ByVal InSection As Integer, ByVal InName As String) As Integer
        If InSection < 0 Then Return -1
        For IntLine As Integer = InSection + 1 To InLines.Count - 1
            Dim StrLine As String = InLines(IntLine).Trim()
            If StrLine.StartsWith("[") Then Exit For
            Dim IntEqual As Integer = StrLine.IndexOf("="c)
            If IntEqual > 0 AndAlso String.Equals(StrLine.Substring(0, IntEqual).Trim(), InName, StringComparison.OrdinalIgnoreCase) Then Return IntLine
        Next
        Return -1
    End Function

End Module
