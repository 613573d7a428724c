''' <summary>
''' Drives the Debug tab's programming buttons and checks the results by reading the repeater back.
''' The first test programs a serial number and a date of manufacture, reads them into the summary
''' labels, and then checks that Load Defaults replaces both. The second test saves a plain file and
''' a carbon-copy file, changes the serial, and reopens each file. Both tests select the first tab
''' again at the end, so the next test on the shared form starts from the same place.
''' </summary>
Public Class DebugTests
    <Fact>
    Sub SerialNumberAndDateReachTheRepeaterAndLoadDefaultsPutsItsImageBack()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.tcMain.SelectedTab = form.tpDebug
                   form.rtbSerNumb.Text = "SN00000042"
                   form.cmdProgSerNumb.PerformClick()
                   form.rtbYear.Text = "2031"
                   form.rtbWeek.Text = "9"
                   form.btnProgDateOfMan.PerformClick()
                   ' The labels are checked only after a read, so what they show comes from the
                   ' repeater and not from the text boxes.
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

    <Fact>
    Sub CarbonCopyOpenBringsBackTheFilesSerialAndNormalOpenKeepsTheRepeaters()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   ' Mid is 1-based and the image holds two hex characters per byte. So 2 * 47 + 1
                   ' = 95 starts at the 48th byte, and 20 characters cover ten bytes.
                   Dim serial = Function() Mid(Repeater.State("image"), 2 * 47 + 1, 20)
                   Ui.Dialogs(Sub() form.btnReadRadio.PerformClick())
                   Dim original = serial()
                   Dim file = Function(carbon As Boolean) IO.Path.GetFullPath(If(carbon, "copy.ccf", "plain.rdf"))
                   ' Each pass deletes any leftover file first, then saves once without and once
                   ' with carbon-copy mode.
                   For Each carbon In {False, True}
                       IO.File.Delete(file(carbon))
                       form.cbCCmode.Checked = carbon
                       Ui.Dialogs(Sub() form.tsmSaveFile.PerformClick(), Ui.ChooseFile(file(carbon)))
                   Next
                   ' Each file opened after the repeater's serial number has changed and been read.
                   For Each carbon In {False, True}
                       form.tcMain.SelectedTab = form.tpDebug
                       form.rtbSerNumb.Text = "CHANGED"
                       form.cmdProgSerNumb.PerformClick()
                       Dim changed = serial()
                       Assert.NotEqual(original, changed)
                       Ui.Dialogs(Sub() form.btnReadRadio.PerformClick())
                       form.cbCCmode.Checked = carbon
                       Ui.Dialogs(Sub() form.tsmOpenFile.PerformClick(), Ui.ChooseFile(file(carbon)))
                       Ui.Dialogs(Sub() form.btnSaveAlignment.PerformClick())
                       ' After opening and Save Alignment, only the carbon-copy file puts back the
                       ' serial it was saved with. The plain file keeps the changed serial.
                       Assert.Equal(If(carbon, original, changed), serial())
                   Next
                   form.cbCCmode.Checked = False
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub
End Class
