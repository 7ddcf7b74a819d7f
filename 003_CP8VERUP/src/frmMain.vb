' Updates the files named in CarPrnVU.dat in the program's own folder by copying newer copies from
' a folder the user picks. On load, the list is read and each installed file's version is shown
' and stored as four zero-padded parts; EXE and DLL files show a file version and other files a
' date. Picking a folder repeats this for the candidate files and flags each one whose version is
' greater. The update button copies only flagged files, renaming the old file with a P_GetDayOfNow
' prefix first, and closing the form starts CarPrint8.exe if it exists. All per-file arrays share
' 1-based indexes into the target list, so the list must be read before any version is gathered.
Imports System.IO

Imports MidaVo.MidaVoFunc.MidaVoFunc
Imports MidaVo.MidaVoStringProc.MidaVoStringProc
Imports MidaVo.MidaVoMsgBox.MidaVoMsgBox
Imports MidaVo.MidaVoFileCtrl.MidaVoFileCtrl

Public Class frmMain

    ''' <summary>
    ''' Program folder, always ending in a backslash; target paths and CarPrnVU.dat are built from
    ''' it.
    ''' </summary>
    Private ObjCurrentPath As String

    ''' <summary>
    ''' Folder chosen with Button1, normalized to end in a backslash; blank until a folder passes
    ''' the checks.
    ''' </summary>
    Private ObjStrDir As String
    ''' <summary>
    ''' Target file names from CarPrnVU.dat, stored at indexes 1 to ObjIntTargetFileCnt with index 0
    ''' unused; every per-file array below is sized to the same count and shares these indexes.
    ''' </summary>
    Private ObjStrTargetFileTbl() As String
    Private ObjIntTargetFileCnt As Integer

    ''' <summary>
    ''' Version parts of the installed files, each a string formatted with "000" such as "001";
    ''' "000" when a part is not numeric.
    ''' </summary>
    Private ObjStrVerMajor() As String
    Private ObjStrVerMinor() As String
    Private ObjStrVerBuild() As String
    Private ObjStrVerRevision() As String

    ''' <summary>
    ''' Version parts of the files in the chosen folder; all four stay "000" when the file is not
    ''' found there, which keeps it from being a candidate.
    ''' </summary>
    Private ObjStrVerMajorNew() As String
    Private ObjStrVerMinorNew() As String
    Private ObjStrVerBuildNew() As String
    Private ObjStrVerRevisionNew() As String

    ''' <summary>
    ''' True for files whose candidate version is greater than the installed one; only these are
    ''' copied by Button2.
    ''' </summary>
    Private ObjBlnGoFile() As Boolean
    ''' <summary>
    ''' Number of True entries in ObjBlnGoFile; zero until a folder is checked, and Button2 refuses
    ''' to run while it is zero.
    ''' </summary>
    Private ObjIintUpdateCnt As Integer

    ''' <summary>
    ''' Full installed path and full candidate path per file; a candidate path is blanked when that
    ''' file is missing from the chosen folder.
    ''' </summary>
    Private ObjStrFileName() As String
    Private ObjStrFileNameNew() As String

    ''' <summary>
    ''' Runs however the form closes, including after a successful update or a cancel; CarPrint8.exe
    ''' is started only when Dir finds it in the program folder.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Dir(ObjCurrentPath & "CarPrint8.exe", FileAttribute.Normal) <> "" Then
            S_OtherExeStartOnly(ObjCurrentPath & "CarPrint8.exe", "")
        End If

        Dispose()

    End Sub

    '''****************************************************************************************
    '''*  Method name : Private Sub frmMain_Load
    '''****************************************************************************************
    Private Sub frmMain_Load _
      ( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs _
      ) _
    Handles MyBase.Load

        Dim fvi As FileVersionInfo

        Dim StrMajor As String
        Dim StrMinor As String
        Dim StrBuild As String
        Dim StrRevision As String

        ' The trailing backslash lets file names be appended directly and makes the comparison
        ' with the chosen folder in Button_Click line up.
        ObjCurrentPath = My.Application.Info.DirectoryPath
        If Strings.Right(ObjCurrentPath, 1) <> "\" Then
            ObjCurrentPath = ObjCurrentPath & "\"
        End If

        ' The title shows this updater's own file version, read from its exe.
        fvi = FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe")

        StrMajor = CStr(fvi.FileMajorPart)
        StrMinor = CStr(fvi.FileMinorPart)
        StrBuild = CStr(fvi.FileBuildPart)
        StrRevision = CStr(fvi.FilePrivatePart)

        Text = My.Application.Info.Title & " カープリント８ バージョンアッププログラム " & _
        "(Ver." & StrMajor & "." & StrMinor & "." & StrBuild & "." & StrRevision & ")"

        lblInfo.Text = "バージョンアップ手順" & vbCrLf & vbCrLf
        lblInfo.Text = lblInfo.Text & "(1)バージョンアップファイルのあるフォルダを指定します。" & vbCrLf
        lblInfo.Text = lblInfo.Text & "   (※バージョンアップファイルは事前にダウンロード、解凍しておいて下さい)" & vbCrLf
        lblInfo.Text = lblInfo.Text & "(2)バージョンアップを開始します。" & vbCrLf
        lblInfo.Text = lblInfo.Text & "(3)カープリント８を起動します。"

        ' Order matters: S_GetVersionCurrent sizes its arrays from ObjIntTargetFileCnt, which
        ' P_ReadTargetFile sets.
        P_ReadTargetFile()
        S_GetVersionCurrent()

        ObjStrDir = ""
        lblSelectefDir.Text = ObjStrDir

        ' A zero count keeps Button2 from copying anything before a folder has been checked.
        ObjIintUpdateCnt = 0

    End Sub

    '*********************************************************************
    '*   処理名：ボタン処理
    '*********************************************************************
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click

        Dim FBD As FolderBrowserDialog
        Dim BlnResult As Boolean
        Dim IntCopiedCnt As Integer
        Dim StrErrFiles As String
        Dim i As Integer
        Dim StrMsg As String
        Dim StrMsgTitle As String
        Dim intDefaultBtn As Integer

        ' One handler serves all three buttons, choosing the action by the sender's Name.
        Select Case DirectCast(sender, System.Windows.Forms.Button).Name

            Case Button1.Name

                FBD = New FolderBrowserDialog
                FBD.SelectedPath = "c:\"
                FBD.ShowNewFolderButton = False
                FBD.Description = "バージョンアップファイルのあるフォルダを選択して下さい。"

                If FBD.ShowDialog() = DialogResult.OK Then

                    ObjStrDir = ""
                    lblSelectefDir.Text = ""

                    ObjStrDir = FBD.SelectedPath
                    ' Normalized the same way as ObjCurrentPath so the equality test below
                    ' compares like with like; it is a plain string comparison, so a different
                    ' letter case does not match.
                    If Strings.Right(ObjStrDir, 1) <> "\" Then
                        ObjStrDir = ObjStrDir & "\"
                    End If

                    If ObjStrDir = ObjCurrentPath Then
                        StrMsg = "選択したフォルダは現在使用しているプログラムのフォルダです。" & vbCrLf & _
                                 "選択したフォルダ：" & ObjStrDir
                        StrMsgTitle = "S"
                        intDefaultBtn = 1
                        S_MsgBox(StrMsg, StrMsgTitle, intDefaultBtn)
                        Exit Sub
                    End If

                    ' On success P_CheckSelectedDir has filled txtInfoNew, the New arrays,
                    ' ObjBlnGoFile and ObjIintUpdateCnt, which Button2 reads next.
                    If P_CheckSelectedDir(ObjStrDir) = False Then
                        Exit Sub
                    End If

                    lblSelectefDir.Text = "選択フォルダ：" & ObjStrDir

                End If

            Case Button2.Name

                ' txtInfoNew is only filled by P_CheckSelectedDir, so an empty box means no folder
                ' containing a listed file has been checked yet; appending a space before Trim
                ' treats Nothing and blank text alike.
                If Trim(txtInfoNew.Text & Space(1)) = "" Then
                    StrMsg = "バージョンアップファイルのあるフォルダを選択して下さい。"
                    StrMsgTitle = "S"
                    intDefaultBtn = 1
                    S_MsgBox(StrMsg, StrMsgTitle, intDefaultBtn)
                    Exit Sub
                End If

                If ObjIintUpdateCnt = 0 Then
                    StrMsg = "選択したフォルダにバージョンアップ対象ファイルはありません。"
                    StrMsgTitle = "S"
                    intDefaultBtn = 1
                    S_MsgBox(StrMsg, StrMsgTitle, intDefaultBtn)
                    Exit Sub
                End If

                ' BlnResult becomes True on the first failed copy, but the loop still tries every
                ' remaining flagged file.
                BlnResult = False
                IntCopiedCnt = 0
                StrErrFiles = ""
                For i = 1 To ObjIntTargetFileCnt

                    If ObjBlnGoFile(i) = True Then

                        ' ObjStrFileNameNew(i) is non-blank for every flagged file, since a
                        ' missing candidate keeps "000" parts and is not flagged.
                        If P_VerUpFileCopy(ObjStrFileNameNew(i), ObjStrFileName(i)) = False Then
                            StrErrFiles = StrErrFiles & ObjStrFileNameNew(i) & " " & _
                                           "ファイルのバージョンアップに失敗しました。" & vbCrLf
                            BlnResult = True
                        Else
                            IntCopiedCnt = IntCopiedCnt + 1
                        End If
                    End If

                Next i

                ' On any failure the form stays open so the update can be retried; only full
                ' success closes it, which also starts CarPrint8.exe through FormClosed.
                If BlnResult = True Then
                    StrErrFiles = StrErrFiles & _
                                  "バージョンアップ対象のファイルが使用されている可能性があります。"
                    StrMsgTitle = "S"
                    intDefaultBtn = 1
                    S_MsgBox(StrErrFiles, StrMsgTitle, intDefaultBtn)
                Else
                    StrMsg = "バージョンアップが終了しました。" & vbCrLf & vbCrLf & _
                             IntCopiedCnt & "本のファイルをバージョンアップしました。" & vbCrLf & vbCrLf & _
                             "バージョンアッププログラムを終了します。"
                    StrMsgTitle = "I"
                    intDefaultBtn = 1
                    S_MsgBox(StrMsg, StrMsgTitle, intDefaultBtn)
                    Close()
                    Exit Sub
                End If

            Case Button3.Name

                StrMsg = "中止・終了して宜しいですか？"
                intDefaultBtn = 1
                ' Any return other than 0 from P_MsgYorN leaves the form open.
                If P_MsgYorN(StrMsg, intDefaultBtn, 1, 1) <> 0 Then
                    Exit Sub
                End If
                Close()

        End Select

    End Sub

    ''' <summary>
    ''' Fills ObjStrFileName with the installed paths and lists each file's version in txtInfoNow,
    ''' then stores its four parts in the current-version arrays.
    ''' </summary>
    Private Sub S_GetVersionCurrent()

        Dim IntCnt As Integer
        Dim StrFileExtMark As String

        txtInfoNow.Text = ""

        ReDim ObjStrVerMajor(ObjIntTargetFileCnt)
        ReDim ObjStrVerMinor(ObjIntTargetFileCnt)
        ReDim ObjStrVerBuild(ObjIntTargetFileCnt)
        ReDim ObjStrVerRevision(ObjIntTargetFileCnt)

        ReDim ObjStrFileName(ObjIntTargetFileCnt)
        For IntCnt = 1 To ObjIntTargetFileCnt
            ObjStrFileName(IntCnt) = ObjCurrentPath & ObjStrTargetFileTbl(IntCnt)
        Next IntCnt

        For IntCnt = 1 To ObjIntTargetFileCnt

            ' The extension is compared in upper case, so "dll" and "DLL" are handled the same.
            StrFileExtMark = StrConv(P_GetFileExtMark(ObjStrFileName(IntCnt)), VbStrConv.Uppercase)

            If StrFileExtMark = "EXE" Or StrFileExtMark = "DLL" Then
                txtInfoNow.Text = txtInfoNow.Text & ObjStrFileName(IntCnt) & _
                                  "  =  Ver." & P_GetFileVersion(ObjStrFileName(IntCnt)) & vbCrLf & vbCrLf
            Else
                txtInfoNow.Text = txtInfoNow.Text & ObjStrFileName(IntCnt) & _
                                  "  =  Ver." & P_GetFileDateTime(ObjStrFileName(IntCnt), 1, 0) & vbCrLf & vbCrLf
            End If


            ' The parts are taken from the shared PubStrVer values right after the display call,
            ' so that call must run first for each file; & "" turns Nothing into an empty string.
            ObjStrVerMajor(IntCnt) = PubStrVerMajor & ""
            ObjStrVerMinor(IntCnt) = PubStrVerMinor & ""
            ObjStrVerBuild(IntCnt) = PubStrVerBuild & ""
            ObjStrVerRevision(IntCnt) = PubStrVerRevision & ""

            ' A blank or non-numeric part becomes "000"; a numeric one is formatted with "000",
            ' for example "2" becomes "002".
            If IsNumeric(Trim(ObjStrVerMajor(IntCnt) & Space(1))) = False Then
                ObjStrVerMajor(IntCnt) = "000"
            Else
                ObjStrVerMajor(IntCnt) = P_NumFormatVB(ObjStrVerMajor(IntCnt), "000")
            End If

            If IsNumeric(Trim(ObjStrVerMinor(IntCnt) & Space(1))) = False Then
                ObjStrVerMinor(IntCnt) = "000"
            Else
                ObjStrVerMinor(IntCnt) = P_NumFormatVB(ObjStrVerMinor(IntCnt), "000")
            End If

            If IsNumeric(Trim(ObjStrVerBuild(IntCnt) & Space(1))) = False Then
                ObjStrVerBuild(IntCnt) = "000"
            Else
                ObjStrVerBuild(IntCnt) = P_NumFormatVB(ObjStrVerBuild(IntCnt), "000")
            End If

            If IsNumeric(Trim(ObjStrVerRevision(IntCnt) & Space(1))) = False Then
                ObjStrVerRevision(IntCnt) = "000"
            Else
                ObjStrVerRevision(IntCnt) = P_NumFormatVB(ObjStrVerRevision(IntCnt), "000")
            End If

        Next IntCnt

    End Sub

    ''' <summary>
    ''' Fills the candidate arrays for folder InStrDir, lists each file found with its version and
    ''' whether it will be updated, and sets the flags and the update count. It returns True
    ''' whenever it reaches the end, even when nothing qualifies; that case is reported by message
    ''' and leaves ObjIintUpdateCnt at 0.
    ''' </summary>
    Private Function P_CheckSelectedDir(ByVal InStrDir As String) As Boolean

        Dim BlnExistDir As Boolean
        Dim IntCnt As Integer
        Dim StrFileExtMark As String
        Dim StrMsg As String
        Dim StrMsgTitle As String
        Dim intDefaultBtn As Integer

        P_CheckSelectedDir = False

        txtInfoNew.Text = ""

        ' Re-created on every folder choice, so values from a previously chosen folder never carry
        ' over.
        ReDim ObjStrVerMajorNew(ObjIntTargetFileCnt)
        ReDim ObjStrVerMinorNew(ObjIntTargetFileCnt)
        ReDim ObjStrVerBuildNew(ObjIntTargetFileCnt)
        ReDim ObjStrVerRevisionNew(ObjIntTargetFileCnt)

        ReDim ObjBlnGoFile(ObjIntTargetFileCnt)
        ReDim ObjStrFileNameNew(ObjIntTargetFileCnt)

        For IntCnt = 1 To ObjIntTargetFileCnt
            ObjStrFileNameNew(IntCnt) = InStrDir & _
                                        ObjStrTargetFileTbl(IntCnt)
        Next IntCnt

        For IntCnt = 1 To ObjIntTargetFileCnt

            ObjStrVerMajorNew(IntCnt) = "000"
            ObjStrVerMinorNew(IntCnt) = "000"
            ObjStrVerBuildNew(IntCnt) = "000"
            ObjStrVerRevisionNew(IntCnt) = "000"

            BlnExistDir = False
            ' A file counts as present if Dir finds it as a normal file or, on the second call, as
            ' a hidden one.
            If Dir(ObjStrFileNameNew(IntCnt), FileAttribute.Normal) = "" Then
                If Dir(ObjStrFileNameNew(IntCnt), FileAttribute.Hidden) = "" Then
                Else
                    BlnExistDir = True
                End If
            Else
                BlnExistDir = True
            End If

            If BlnExistDir = True Then
                StrFileExtMark = StrConv(P_GetFileExtMark(ObjStrFileNameNew(IntCnt)), VbStrConv.Uppercase)
                If StrFileExtMark = "EXE" Or StrFileExtMark = "DLL" Then
                    txtInfoNew.Text = txtInfoNew.Text & ObjStrFileNameNew(IntCnt) & _
                                      "  =  Ver." & P_GetFileVersion(ObjStrFileNameNew(IntCnt))
                Else
                    txtInfoNew.Text = txtInfoNew.Text & ObjStrFileNameNew(IntCnt) & _
                                      "  =  Ver." & P_GetFileDateTime(ObjStrFileNameNew(IntCnt), 1, 0)
                End If

                ObjStrVerMajorNew(IntCnt) = PubStrVerMajor & ""
                ObjStrVerMinorNew(IntCnt) = PubStrVerMinor & ""
                ObjStrVerBuildNew(IntCnt) = PubStrVerBuild & ""
                ObjStrVerRevisionNew(IntCnt) = PubStrVerRevision & ""
            Else
                ' A missing file's path is blanked, which also suppresses its status line below,
                ' and its parts stay "000".
                ObjStrFileNameNew(IntCnt) = ""
            End If

            If IsNumeric(Trim(ObjStrVerMajor(IntCnt) & Space(1))) = False Then
                ObjStrVerMajorNew(IntCnt) = "000"
            Else
                ObjStrVerMajorNew(IntCnt) = P_NumFormatVB(ObjStrVerMajorNew(IntCnt), "000")
            End If

            If IsNumeric(Trim(ObjStrVerMinorNew(IntCnt) & Space(1))) = False Then
                ObjStrVerMinorNew(IntCnt) = "000"
            Else
                ObjStrVerMinorNew(IntCnt) = P_NumFormatVB(ObjStrVerMinorNew(IntCnt), "000")
            End If

            If IsNumeric(Trim(ObjStrVerBuildNew(IntCnt) & Space(1))) = False Then
                ObjStrVerBuildNew(IntCnt) = "000"
            Else
                ObjStrVerBuildNew(IntCnt) = P_NumFormatVB(ObjStrVerBuildNew(IntCnt), "000")
            End If

            If IsNumeric(Trim(ObjStrVerRevisionNew(IntCnt) & Space(1))) = False Then
                ObjStrVerRevisionNew(IntCnt) = "000"
            Else
                ObjStrVerRevisionNew(IntCnt) = P_NumFormatVB(ObjStrVerRevisionNew(IntCnt), "000")
            End If

            ObjBlnGoFile(IntCnt) = False

            ' The four parts are joined and read as one number only to test for all zeros:
            ' "000000000000" gives 0 (no version found, not a candidate), while "001002003004"
            ' gives 1002003004 and goes on to the real comparison.
            If CDbl(ObjStrVerMajorNew(IntCnt) & _
                    ObjStrVerMinorNew(IntCnt) & _
                    ObjStrVerBuildNew(IntCnt) & _
                    ObjStrVerRevisionNew(IntCnt)) <> 0 Then

                If P_IsNewerVer(IntCnt) Then

                    ObjBlnGoFile(IntCnt) = True

                End If

            End If

            If Trim(ObjStrFileNameNew(IntCnt) & Space(1)) <> "" Then
                If ObjBlnGoFile(IntCnt) = True Then
                    txtInfoNew.Text = txtInfoNew.Text & Space(5) & "(更新対象)" & vbCrLf & vbCrLf
                Else
                    txtInfoNew.Text = txtInfoNew.Text & Space(5) & "(更新対象外)" & vbCrLf & vbCrLf
                End If
            End If

        Next IntCnt

        ' Empty text means none of the listed files exists in the chosen folder.
        If Trim(txtInfoNew.Text & Space(1)) = "" Then
            StrMsg = "選択したフォルダにはバージョンアップ対象ファイルがありません。"
            StrMsgTitle = "S"
            intDefaultBtn = 1
            S_MsgBox(StrMsg, StrMsgTitle, intDefaultBtn)
        Else

            ' The flags are worked out again here and counted; ObjIintUpdateCnt is what Button2
            ' checks.
            ObjIintUpdateCnt = 0

            For IntCnt = 1 To ObjIntTargetFileCnt

                ObjBlnGoFile(IntCnt) = False

                If CDbl(ObjStrVerMajorNew(IntCnt) & _
                        ObjStrVerMinorNew(IntCnt) & _
                        ObjStrVerBuildNew(IntCnt) & _
                        ObjStrVerRevisionNew(IntCnt)) <> 0 Then

                    If P_IsNewerVer(IntCnt) Then

                        ObjBlnGoFile(IntCnt) = True

                    End If

                End If

                If ObjBlnGoFile(IntCnt) = True Then
                    ObjIintUpdateCnt = ObjIintUpdateCnt + 1
                End If

            Next IntCnt

            If ObjIintUpdateCnt = 0 Then
                StrMsg = "選択したフォルダにはバージョンアップ対象ファイルがありません。"
                StrMsgTitle = "S"
                intDefaultBtn = 1
                S_MsgBox(StrMsg, StrMsgTitle, intDefaultBtn)
            End If

        End If

        P_CheckSelectedDir = True

    End Function

    ''' <summary>
    ''' Compares the new and current versions of one file part by part as numbers.
    ''' </summary>
    Private Function P_IsNewerVer(ByVal IntCnt As Integer) As Boolean

        Return New Version(CInt(ObjStrVerMajorNew(IntCnt)), CInt(ObjStrVerMinorNew(IntCnt)), _
                           CInt(ObjStrVerBuildNew(IntCnt)), CInt(ObjStrVerRevisionNew(IntCnt))) > _
               New Version(CInt(ObjStrVerMajor(IntCnt)), CInt(ObjStrVerMinor(IntCnt)), _
                           CInt(ObjStrVerBuild(IntCnt)), CInt(ObjStrVerRevision(IntCnt)))

    End Function

    ''' <summary>
    ''' Copies InStrSourceFile over OutStrDestinationFile, first renaming an existing destination in
    ''' the same folder with a P_GetDayOfNow prefix so the old copy is kept. Returns True only when
    ''' the copy succeeds.
    ''' </summary>
    Private Function P_VerUpFileCopy _
     ( _
     ByVal InStrSourceFile As String, _
     ByVal OutStrDestinationFile As String _
     ) As Boolean

        Dim BlnExsistFile As Boolean

        Dim StrOutDir As String = ""
        Dim StrOutFName As String = ""

        P_VerUpFileCopy = False

        ' With no source file there is nothing to copy, and the result stays False.
        If Dir(InStrSourceFile, FileAttribute.Normal) = "" Then
            If Dir(InStrSourceFile, FileAttribute.Hidden) = "" Then
                Exit Function
            End If
        End If

        BlnExsistFile = False
        If Dir(OutStrDestinationFile, FileAttribute.Normal) = "" Then
            If Dir(OutStrDestinationFile, FileAttribute.Hidden) = "" Then
            Else
                BlnExsistFile = True
            End If
        Else
            BlnExsistFile = True
        End If

        If BlnExsistFile = True Then

            ' P_GetPathFileName splits the destination into folder and name through its ByRef
            ' arguments.
            If P_GetPathFileName(OutStrDestinationFile, StrOutDir, StrOutFName) = False Then
                S_MsgBox("P_VerUpFileCopy ERR", "S", 1)
                Exit Function
            End If

            StrOutFName = P_GetDayOfNow(100) & StrOutFName

            ' The old file is renamed only if no file with the prefixed name exists yet, so an
            ' earlier backup is not overwritten; a failed rename is reported and the copy is still
            ' tried.
            If (File.Exists(StrOutDir & StrOutFName) = False) And _
               (File.Exists(OutStrDestinationFile) = True) Then
                Try
                    Rename(OutStrDestinationFile, StrOutDir & StrOutFName)
                Catch ex As Exception
                    S_MsgBox("P_VerUpFileCopy 3 ERR=" & ex.Message, "I", 1)
                End Try
            End If

        End If

        Try

            ' Overwrite is allowed, so the copy also works when the rename was skipped; it throws
            ' when the destination cannot be written, for example while it is in use.
            System.IO.File.Copy(InStrSourceFile, OutStrDestinationFile, True)

            P_VerUpFileCopy = True

        Catch ex As Exception
            S_MsgBox("P_VerUpFileCopy 5 ERR=" & ex.Message, "I", 1)
        End Try

    End Function

    '''****************************************************************************************
    '''*  Method name : Private Function P_ReadTargetFile
    '''****************************************************************************************
    Private Function P_ReadTargetFile() As Boolean

        Dim target_code As String

        ' Reads one target file name per non-blank line of CarPrnVU.dat in the program folder,
        ' trimmed, into ObjStrTargetFileTbl from index 1 up, growing the array with ReDim
        ' Preserve. It returns True whenever it finishes; open, read and close errors are each
        ' reported and processing goes on.
        P_ReadTargetFile = False

        ObjIntTargetFileCnt = 0
        ReDim ObjStrTargetFileTbl(ObjIntTargetFileCnt)

        Try
            ' File number 1 is fixed; if the open fails, EOF(1) in the next block throws, that
            ' error is reported too, and the count stays 0.
            FileOpen _
            ( _
            1, _
            ObjCurrentPath & "CarPrnVU.dat", _
            OpenMode.Input, _
            OpenAccess.Read, _
            OpenShare.Default, _
            -1 _
            )
        Catch ex As Exception
            S_MsgBox(ex.Message & " FileOpen=" & ObjCurrentPath & "CarPrnVU.dat", "S", 1)
        End Try

        Try
            Do Until EOF(1)
                target_code = LineInput(1)

                If Trim(target_code & Space(1)) <> "" Then

                    ObjIntTargetFileCnt = ObjIntTargetFileCnt + 1

                    ReDim Preserve ObjStrTargetFileTbl(ObjIntTargetFileCnt)

                    ObjStrTargetFileTbl(ObjIntTargetFileCnt) = Trim(target_code)

                End If

            Loop
        Catch ex As Exception
            S_MsgBox(ex.Message & " WorkSet=" & ObjCurrentPath & "CarPrnVU.dat", "S", 1)
        End Try

        Try
            FileClose(1)
        Catch ex As Exception
            S_MsgBox(ex.Message & " FileClose=" & ObjCurrentPath & "CarPrnVU.dat", "S", 1)
        End Try

        ' An empty or unreadable list falls back to four built-in names after a warning, so later
        ' steps always have files to check.
        If ObjIntTargetFileCnt = 0 Then
            ObjIntTargetFileCnt = 4
            ReDim ObjStrTargetFileTbl(ObjIntTargetFileCnt)
            ObjStrTargetFileTbl(1) = "CarPrint8.exe"
            ObjStrTargetFileTbl(2) = "CP8GETEV.dll"
            ObjStrTargetFileTbl(3) = "CP8GETNTP.dll"
            ' CarPrnVU.dat itself is in the default list, so a newer list file in the chosen
            ' folder is copied as well.
            ObjStrTargetFileTbl(4) = "CarPrnVU.dat"
            S_MsgBox("バージョンアップリストファイルが異常です。" & vbCrLf & _
                      "(" & ObjCurrentPath & "CarPrnVU.dat)" & vbCrLf & _
                      "初期値を設定します。", "S", 1)
        End If

        P_ReadTargetFile = True

        Exit Function

    End Function

End Class
