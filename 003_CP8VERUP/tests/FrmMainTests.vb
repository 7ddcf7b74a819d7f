' Drives the version-up window end to end under xUnit: each test opens frmMain in the install
' folder, presses its buttons, and lets a DialogDriver answer the message boxes and the folder
' dialog. The test then checks the form's text boxes, the messages the driver captured, and the
' files left behind. The driver is created before the form opens because the dialogs are modal, so
' each PerformClick blocks until the driver's timer answers them. xUnit builds a new instance for
' each test, and Dispose removes the CP8GETEV.dll copies from the install folder and deletes the
' temporary folder.
Imports System.CodeDom.Compiler
Imports System.Diagnostics

''' <summary>
''' The version-up window, run in the test's output folder, which holds CP8VERUP.exe and CarPrnVU.dat
''' as an installed program does.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly StrInstallDir As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' A folder with a unique name for each test instance, so files from one test never become the
    ''' new version seen by another.
    ''' </summary>
    Private ReadOnly StrNewDir As String = Path.Combine(Path.GetTempPath(), "cp8vu-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(StrNewDir)
    End Sub

    ' A library carrying the given file version, as a release of CP8GETEV.dll would.
    Private Shared Sub S_MakeDll(ByVal InPath As String, ByVal InVersion As String)
        Dim p As New CompilerParameters With {.OutputAssembly = InPath}
        Dim r = New Microsoft.CSharp.CSharpCodeProvider().CompileAssemblyFromSource(p,
            "[assembly: System.Reflection.AssemblyFileVersion(""" & InVersion & """)] public class C {}")
        Assert.Empty(r.Errors)
    End Sub

    Private Function F_Open() As frmMain
        Dim f As New frmMain
        f.Show()
        ' Lets the form's load handlers run, so txtInfoNow is filled before the first assertion.
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub NewerFileIsMarkedAndCopiedWithADatedBackup()
        S_MakeDll(Path.Combine(StrInstallDir, "CP8GETEV.dll"), "1.0.0.0")
        S_MakeDll(Path.Combine(StrNewDir, "CP8GETEV.dll"), "1.2.0.0")
        Using d As New DialogDriver With {.Folder = StrNewDir}
            Dim f = F_Open()
            Assert.Contains("CP8GETEV.dll  =  Ver.1.0.0.0", f.txtInfoNow.Text)

            ' Opens the folder dialog, which the driver answers with Folder, here StrNewDir.
            f.Button1.PerformClick()
            Assert.Contains("CP8GETEV.dll  =  Ver.1.2.0.0     (更新対象)", f.txtInfoNew.Text)

            ' The driver may answer a confirmation before the result message arrives, so the
            ' result is taken with Last() rather than Single().
            f.Button2.PerformClick()
            Assert.Contains("1本のファイルをバージョンアップしました。", d.Messages.Last())
            Assert.True(f.IsDisposed)
        End Using
        Assert.Equal("1.2.0.0", FileVersionInfo.GetVersionInfo(Path.Combine(StrInstallDir, "CP8GETEV.dll")).FileVersion)
        Dim backup = Directory.GetFiles(StrInstallDir, "*CP8GETEV.dll").Single(Function(x) Path.GetFileName(x) <> "CP8GETEV.dll")
        ' A backup name is fourteen digits beginning with 20, followed by the original file name.
        Assert.Matches("^20\d{12}CP8GETEV\.dll$", Path.GetFileName(backup))
        Assert.Equal("1.0.0.0", FileVersionInfo.GetVersionInfo(backup).FileVersion)
    End Sub

    <Fact>
    Public Sub TheProgramsOwnFolderIsRefused()
        ' BaseDirectory ends in a separator, so the slash is trimmed to make Folder name the
        ' install folder itself.
        Using d As New DialogDriver With {.Folder = StrInstallDir.TrimEnd("/"c)}
            Dim f = F_Open()
            f.Button1.PerformClick()
            Assert.StartsWith("選択したフォルダは現在使用しているプログラムのフォルダです。", d.Messages.Single())
            Assert.Equal("", f.txtInfoNew.Text)
            ' A refused folder leaves the form open, so the test closes it itself.
            f.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub StartingWithNoFolderChosenIsRefused()
        Using d As New DialogDriver
            Dim f = F_Open()
            f.Button2.PerformClick()
            Assert.Equal("バージョンアップファイルのあるフォルダを選択して下さい。", d.Messages.Single())
            Assert.False(f.IsDisposed)
            f.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub CancelAsksFirstAndNoKeepsTheWindow()
        ' With Yes set to False the driver presses No on the confirmation; Yes is set back to True
        ' before the second click, so that click closes the form.
        Using d As New DialogDriver With {.Yes = False}
            Dim f = F_Open()
            f.Button3.PerformClick()
            Assert.Equal("中止・終了して宜しいですか？", d.Messages.Single())
            Assert.False(f.IsDisposed)
            d.Yes = True
            f.Button3.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The pattern matches both the library and its dated backups.
        For Each StrFile In Directory.GetFiles(StrInstallDir, "*CP8GETEV.dll")
            File.Delete(StrFile)
        Next
        Directory.Delete(StrNewDir, True)
    End Sub
End Class
