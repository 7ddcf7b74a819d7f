''' <summary>
''' Compulsory (自賠責) and optional (任意) insurance on the fee screen, and the setting that
''' installs the compulsory-insurance table.
''' </summary>
Public Class InsuranceTests
    Inherits MainWindowTest

    <Fact>
    Public Sub APickedCompulsoryPremiumFillsMonthsAndPremium()
        ' The picker is answered when the fee screen opens it from CmdJibaList. The fee screen
        ' itself is answered when the main window's button opens it.
        ObjDriver.OnShown(Of f_SelJibai)(
            Sub(f)
                ' Setting SelectedIndex does not raise Click, so the click handler is run
                ' directly.
                f.List1.SelectedIndex = f.List1.FindString("自家用乗用自動車  24ヶ月")
                S_Call(f, "List1_Click", f.List1, EventArgs.Empty)
            End Sub)
        ObjDriver.OnShown(Of fShokeihi)(
            Sub(f)
                f.CmdJibaList.PerformClick()
                Assert.Equal("24", f.txtJibaisekiHokenMonths.Text)
                Assert.Equal("17,650", f.txtJidoshaJibaisekiHokenKin.Text)
                f.CmdExit.PerformClick()
            End Sub)

        ObjMain.CmdShokeihi.PerformClick()

        ' The compulsory premium is untaxed, so it makes up the whole untaxed subtotal on the main
        ' window.
        Assert.Equal("17,650", ObjMain.lblShohiyouHiKazeiKinKei.Text)
    End Sub

    <Fact>
    Public Sub OptionalInsuranceItemsAreTotalledAndABlankPremiumIsRefused()
        ObjDriver.OnShown(Of fNiniHoken)(
            Sub(f)
                f.CmbShurui.SelectedIndex = 1
                f.txtSharyoShurui.Text = "300"
                f.txtSharyoKin.Text = "50000"
                f.CmbTaijinKbn.SelectedIndex = 1
                f.txtTojoshaShurui.Text = "1000"
                f.txtTojoshaKin.Text = "30000"
                f.CmdOk.PerformClick()
            End Sub)
        ObjDriver.OnShown(Of fShokeihi)(
            Sub(f)
                f.CmdNiniHoken.PerformClick()
                ' The two premiums make 50,000 + 30,000 = 80,000; the 300 and 1000 entries are not
                ' part of the sum.
                Assert.Equal("80,000", f.txtNiniHokenKin.Text)
                Assert.Equal("80,000", f.lblShohiyoHikazeiTotalKin.Text)
                f.CmdExit.PerformClick()
            End Sub)
        ObjMain.CmdShokeihi.PerformClick()
        Assert.Equal("80,000", ObjMain.lblShohiyouHiKazeiKinKei.Text)
        Assert.Equal("一般自動車保険", PubStr任意保険種類(1))
        Assert.Equal("無制限", PubStr任意対人区分(1))
        ' The items picked on the insurance screen end up in slot 1's variables.
        Assert.Equal(30000D, PubDec任意搭乗者保険金(1))

        ObjDriver.OnShown(Of fNiniHoken)(
            Sub(f)
                ' A blank premium is refused with the amount message, and the screen stays open.
                ' The nested handler then cancels the next showing.
                f.txtTojoshaKin.Text = ""
                f.CmdOk.PerformClick()
                Assert.Equal("金額値に誤りがあります。", ObjDriver.Messages.Last())
                Assert.True(f.Visible)
                ObjDriver.OnShown(Of fNiniHoken)(Sub(g) g.CmdCancel.PerformClick())
            End Sub)
        ObjDriver.OnShown(Of fShokeihi)(
            Sub(f)
                f.CmdNiniHoken.PerformClick()
                f.CmdExit.PerformClick()
            End Sub)
        ObjMain.CmdShokeihi.PerformClick()
        ' After the cancel, the total is still the earlier 80,000.
        Assert.Equal("80,000", ObjMain.lblShohiyouHiKazeiKinKei.Text)
    End Sub

    <Fact>
    Public Sub TheSettingInstallsATableFileAndRefusesOtherFiles()
        Dim StrTable As String = PubStrCurrentPath & PubCn_CarPrnJB
        ' The installed table is read first and written back in Finally, so later tests see the
        ' original table.
        Dim StrKept As String = File.ReadAllText(StrTable)
        Dim StrNew As String = Path.GetTempFileName()
        Try
            ' A one-row table of comma-separated values, enough to be accepted as a
            ' compulsory-insurance table.
            File.WriteAllText(StrNew, "原付,12,6910" & vbCrLf)
            ObjDriver.OnShown(Of f_SelectFile)(
                Sub(f)
                    ' Another of the program's data files is refused with a message, and the same
                    ' dialog then takes the temp file.
                    f.txtFileName.Text = PubStrCurrentPath & "CarPrn07.dat"
                    f.CmdUpdate.PerformClick()
                    Assert.StartsWith("選択したファイルは自賠責保険料表ではありません。", ObjDriver.Messages.Last())
                    f.txtFileName.Text = StrNew
                    f.CmdUpdate.PerformClick()
                End Sub)

            Call P_MentenanceStart("mSetEtcJibaiSet")

            Assert.Equal("自賠責データを更新しました。", ObjDriver.Messages.Last())
            Dim ObjRows As List(Of String()) = Nothing
            Assert.True(f_SelJibai.P_ReadJibaiTable(StrTable, ObjRows))
            ' The installed table now holds only the single row from the new file.
            Assert.Equal("原付", ObjRows.Single()(0))
        Finally
            File.WriteAllText(StrTable, StrKept)
            File.Delete(StrNew)
        End Try
    End Sub

End Class
