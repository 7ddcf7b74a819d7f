''' <summary>
''' Settings kept in INI files through MjAPI.P_IniRead and P_IniWrite (kernel32's functions come
''' from the stand-in under Mono).
''' </summary>
Public Class IniTests

    <Fact>
    Public Sub ValuesAreWrittenReadBackAndReplacedInPlace()
        Dim StrFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ini")
        Try
            ' Before the file exists, the default is returned.
            Assert.Equal("既定", P_IniRead(StrFile, "Sec", "Key", "既定"))
            Assert.True(P_IniWrite(StrFile, "Sec", "Key", "1"))
            Assert.True(P_IniWrite(StrFile, "Sec", "Other", "二"))
            Assert.True(P_IniWrite(StrFile, "Next", "Key", "x"))

            ' Section and key names match without regard to case.
            Assert.Equal("1", P_IniRead(StrFile, "sec", "KEY", "既定"))
            Assert.Equal("二", P_IniRead(StrFile, "Sec", "Other", "既定"))
            Assert.Equal("既定", P_IniRead(StrFile, "Sec", "None", "既定"))
            Assert.Equal("既定", P_IniRead(StrFile, "None", "Key", "既定"))

            ' Writing an existing key under a different case replaces its line in place. The key
            ' takes the new spelling, and the section header keeps its own.
            Assert.True(P_IniWrite(StrFile, "SEC", "key", "3"))
            Assert.True(P_IniWrite(StrFile, "Sec", "Third", "4"))
            ' A new key goes at the end of its own section, before [Next], not at the end of the
            ' file.
            Assert.Equal(New String() {"[Sec]", "key=3", "Other=二", "Third=4", "[Next]", "Key=x"}, File.ReadAllLines(StrFile))
        Finally
            File.Delete(StrFile)
        End Try
    End Sub

End Class
