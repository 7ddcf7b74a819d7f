' Reads a file's timestamp or version number and returns it as text. Each function also splits the
' result into four parts and stores them in the module's public fields. Every function first
' resets those four fields to zero-filled placeholders. It then checks with Dir that the file
' exists and returns an empty string if it does not, leaving the placeholders in place. All four
' functions share the fields, so each call overwrites the last and callers must read the parts
' right after the call they want.
Option Compare Text
Option Explicit On 

Imports System
Imports System.DateTimeFormatInfo
Imports Microsoft.VisualBasic

Module MidaVoFileCtrl
    ''' <summary>
    ''' The placeholder widths differ by caller: P_GetFileDateTime writes four, two, two and six
    ''' zeros, while the version functions write three zeros into each part.
    ''' </summary>
    Public PubStrVerMajor As String
    Public PubStrVerMinor As String
    Public PubStrVerBuild As String
    Public PubStrVerRevision As String

    ''' <summary>
    ''' InIntGetMode 0, 1 or 2 selects creation, last-write or last-access time. InIntOutFormatMode
    ''' 0 to 3 selects the text returned, and any other output mode returns an empty string.
    ''' </summary>
    Public Function P_GetFileDateTime(ByVal inStrFullFileName As String, ByVal InIntGetMode As Integer, ByVal InIntOutFormatMode As Integer) As String
        Dim PsReturnValue As String
        Dim DtmBuffdate As Date

        PsReturnValue = ""
        PubStrVerMajor = "0000"
        PubStrVerMinor = "00"
        PubStrVerBuild = "00"
        PubStrVerRevision = "000000"

        ' A vbNormal search misses hidden files, so a vbHidden search, which matches hidden and
        ' normal files, is tried before the file is treated as absent.
        If Dir(inStrFullFileName, vbNormal) = "" Then
            If Dir(inStrFullFileName, vbHidden) = "" Then
                Return PsReturnValue
            End If
        End If

        ' Any other mode value reads no timestamp and leaves DtmBuffdate at the default Date value
        ' before the date check.
        Select Case InIntGetMode
            Case 0
                DtmBuffdate = System.IO.File.GetCreationTime(inStrFullFileName)
            Case 1
                DtmBuffdate = System.IO.File.GetLastWriteTime(inStrFullFileName)
            Case 2
                DtmBuffdate = System.IO.File.GetLastAccessTime(inStrFullFileName)
        End Select

        If P_IsDate(DtmBuffdate) = True Then
            Dim StrWk As String

            ' Using the helpers' position arguments, the format 202 text is cut into four pieces:
            ' its first four characters, positions 5–6, positions 7–8 and its last six characters.
            StrWk = P_DateFormat2(DtmBuffdate, 202)
            PubStrVerMajor = P_GetStringLeft(StrWk, 4)
            PubStrVerMinor = P_GetStringMid(StrWk, 5, 2)
            PubStrVerBuild = P_GetStringMid(StrWk, 7, 2)
            PubStrVerRevision = P_GetStringRight(StrWk, 6)

            Select Case InIntOutFormatMode
                Case 0
                    ' Assigning a Date to a String relies on Visual Basic's implicit conversion,
                    ' so this text follows the current culture's date format.
                    PsReturnValue = DtmBuffdate

                Case 1
                    PsReturnValue = P_DateFormat2(DtmBuffdate, 202)

                Case 2
                    PsReturnValue = P_DateFormat2(DtmBuffdate, 0)

                Case 3
                    PsReturnValue = P_DateFormat2(DtmBuffdate, 201)

            End Select
        End If

        P_GetFileDateTime = PsReturnValue

    End Function

    ''' <summary>
    ''' The four fields receive the numeric file version parts, converted from Integer to text. The
    ''' returned value is the FileVersion string, which need not match those numbers.
    ''' </summary>
    Public Function P_GetFileVersion(ByVal InStrFullFileName As String) As String

        Dim PsReturnValue As String
        Dim VersionInfo As System.Diagnostics.FileVersionInfo
        PsReturnValue = ""

        PubStrVerMajor = "000"
        PubStrVerMinor = "000"
        PubStrVerBuild = "000"
        PubStrVerRevision = "000"

        ' Only vbNormal is searched here, so a hidden file counts as missing, unlike in
        ' P_GetFileDateTime.
        With Microsoft.VisualBasic.FileSystem.Dir(InStrFullFileName, vbNormal)
            'ファイルの存在チェック
            If (.ToString = "") Then Return PsReturnValue

        End With

        'ファイルバージョンを取得
        VersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(InStrFullFileName)

        '戻り値返還
        PubStrVerMajor = VersionInfo.FileMajorPart
        PubStrVerMinor = VersionInfo.FileMinorPart
        PubStrVerBuild = VersionInfo.FileBuildPart
        PubStrVerRevision = VersionInfo.FilePrivatePart

        PsReturnValue = VersionInfo.FileVersion
        P_GetFileVersion = PsReturnValue
    End Function

    ''' <summary>
    ''' Follows the same steps as P_GetFileVersion but reads the product version parts and the
    ''' ProductVersion string, which can differ from the file version of the same file.
    ''' </summary>
    Public Function P_GetProductVersion(ByVal InStrFullFileName As String) As String

        Dim PsReturnValue As String
        Dim VersionInfo As System.Diagnostics.FileVersionInfo
        PsReturnValue = ""

        PubStrVerMajor = "000"
        PubStrVerMinor = "000"
        PubStrVerBuild = "000"
        PubStrVerRevision = "000"

        With Microsoft.VisualBasic.FileSystem.Dir(InStrFullFileName, vbNormal)
            'ファイルの存在チェック
            If (.ToString = "") Then Return PsReturnValue

        End With

        'ファイルバージョンを取得
        VersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(InStrFullFileName)

        '戻り値返還
        PubStrVerMajor = VersionInfo.ProductMajorPart
        ' These fields get the product version parts.
        PubStrVerMinor = VersionInfo.ProductMinorPart
        PubStrVerBuild = VersionInfo.ProductBuildPart
        PubStrVerRevision = VersionInfo.ProductPrivatePart

        PsReturnValue = VersionInfo.ProductVersion

        P_GetProductVersion = PsReturnValue
    End Function

    ''' <summary>
    ''' AssemblyName.GetAssemblyName reads the version without loading the file into this process and
    ''' throws for a file that is not a .NET assembly.
    ''' </summary>
    Public Function P_GetAssemblVersion(ByVal InStrFullFileName As String) As String

        Dim PsReturnValue As String
        Dim PsTemp As String
        Dim BuffVersion As System.Version

        PsReturnValue = ""

        PubStrVerMajor = "000"
        PubStrVerMinor = "000"
        PubStrVerBuild = "000"
        PubStrVerRevision = "000"

        '存在チェック
        With Microsoft.VisualBasic.FileSystem.Dir(InStrFullFileName, vbNormal)
            'ファイルの存在チェック
            If (.ToString = "") Then Return PsReturnValue

        End With

        'ファイルバージョンを取得
        BuffVersion = System.Reflection.AssemblyName.GetAssemblyName(InStrFullFileName).Version

        PsTemp = BuffVersion.Major & "." _
                       & BuffVersion.Minor & "." _
                       & BuffVersion.Build & "." _
                       & BuffVersion.Revision

        PubStrVerMajor = BuffVersion.Major
        PubStrVerMinor = BuffVersion.Minor
        PubStrVerBuild = BuffVersion.Build
        PubStrVerRevision = BuffVersion.Revision

        PsReturnValue = PsTemp

        P_GetAssemblVersion = PsReturnValue
    End Function

End Module
