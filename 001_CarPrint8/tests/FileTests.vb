''' <summary>
''' Estimates saved as .CPV files and opened again, through MjVariable's own file functions.
''' </summary>
Public Class FileTests
    Inherits MainWindowTest
    ''' <summary>
    ''' Each test gets its own file name in the temp folder, so tests never share an estimate file,
    ''' and Dispose deletes it afterwards.
    ''' </summary>
    Private ReadOnly StrFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".CPV")

    <Fact>
    Public Sub ASavedEstimateOpensWithItsFieldsAndTotals()
        ObjMain.txtCustomerName.Text = "山田太郎"
        ObjMain.txtCarShamei.Text = "ホンダ"
        ' S_Enter leaves each box so its handlers recalculate the totals before
        ' S_WorkSetFrmMainForm copies the form into slot 1.
        S_Enter(ObjMain, ObjMain.txtSharyoHontaiKakaku, "2000000", ObjMain.txtPayGenkin, "500000")
        PubDec検査登録(1) = 1200
        PubStrW割賦元金入金日付(1) = "2026/01/05"
        Call S_WorkSetFrmMainForm()
        Assert.True(P_WorkWrite(StrFile, 1))
        ' Copying slot 1 to slot 0 right after the save is what makes P_UpdateCheck(1) report True
        ' next.
        Call S_WorkCopy(1, 0)
        Assert.True(P_UpdateCheck(1))

        ' Clearing both slots and refilling the form proves that the values checked below come
        ' back from the file alone.
        Call S_WorkInit(0)
        Call S_WorkInit(1)
        Call S_SetForm_fMainFrmWork()
        Assert.Equal("", ObjMain.txtCustomerName.Text)

        Assert.True(P_OpenFile(StrFile))
        Call S_WorkCopy(0, 1)
        Call S_SetForm_fMainFrmWork()

        Assert.Equal("山田太郎", ObjMain.txtCustomerName.Text)
        Assert.Equal("ホンダ", ObjMain.txtCarShamei.Text)
        Assert.Equal("2,000,000", ObjMain.txtSharyoHontaiKakaku.Text)
        Assert.Equal("1,200", ObjMain.lblShohiyouHiKazeiKinKei.Text)
        ' 2,000,000 plus 10% tax (200,000) plus the untaxed 1,200 registration fee gives
        ' 2,201,200.
        Assert.Equal("2,201,200", ObjMain.lblSogokeiZeikomiKin.Text)
        Assert.Equal("500,000", ObjMain.lblPayTotalKin.Text)
        Assert.Equal("2026/01/05", PubStrW割賦元金入金日付(1))
        ' A message containing データ would mean the missing-data warning seen in the short-file
        ' test.
        Assert.Empty(ObjDriver.Messages.Where(Function(x) x.Contains("データ")))
    End Sub

    <Fact>
    Public Sub AFileWithAnotherHeaderIsRefused()
        ' This header is not the program's own; the file is written in UTF-16 (Encoding.Unicode),
        ' like the other test files.
        File.WriteAllText(StrFile, "CarPrint other" & vbCrLf & "1" & vbCrLf, System.Text.Encoding.Unicode)
        Assert.False(P_OpenFile(StrFile))
        Assert.StartsWith("選択したファイルはCarPrint8のファイルではありません。", ObjDriver.Messages.Last())
    End Sub

    <Fact>
    Public Sub AShortFileOpensWithAWarning()
        ' Only the header and one line, so the file opens but with a warning.
        File.WriteAllText(StrFile, PubCnStr_HeaderRecordNew & vbCrLf & "1" & vbCrLf, System.Text.Encoding.Unicode)
        Assert.True(P_OpenFile(StrFile))
        Assert.Equal("データが欠落しています。", ObjDriver.Messages.Last())
    End Sub

    Public Overrides Sub Dispose()
        File.Delete(StrFile)
        MyBase.Dispose()
    End Sub

End Class
