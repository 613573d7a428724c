Public Class DebugTests
    <Fact>
    Sub SerialNumberAndDateReachTheRepeaterAndLoadDefaultsPutsItsImageBack()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.tcMain.SelectedTab = form.tpDebug
                   form.rtbSerNumb.Text = "SN00000042"
                   form.cmdProgSerNumb.PerformClick()
                   form.rtbYear.Text = "2031"
                   form.rtbWeek.Text = "09"
                   form.btnProgDateOfMan.PerformClick()
                   Ui.Dialogs(Sub() form.btnReadRadio.PerformClick())
                   Assert.Equal("SN00000042", form.lblSUM_SerialNumber.Text)
                   Assert.Equal(" 2031 week 9", form.lblSUM_DOM.Text)

                   Assert.Contains("CYMEREX: Finished Programming Defaults", Ui.Dialogs(Sub() form.LoadDefaltsToolStripMenuItem.PerformClick()))
                   Ui.Dialogs(Sub() form.btnReadRadio.PerformClick())
                   Assert.Equal("PX12345678", form.lblSUM_SerialNumber.Text)
                   Assert.Equal(" 2025 week 7", form.lblSUM_DOM.Text)
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub

End Class
