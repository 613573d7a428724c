''' <summary>
''' Checks reading the repeater. A read fills the tabs and enables programming, and an edit saved
''' with Save Alignment comes back on the next read. With no repeater running, a read reports it is
''' not detected.
''' </summary>
Public Class ReadTests
    <Fact>
    Sub ReadFillsTheTabsAndAProgrammedEditReadsBack()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   Assert.Empty(Ui.Dialogs(Sub() form.btnReadRadio.PerformClick()))
                   Assert.True(form.tcMain.Visible)
                   Assert.Equal("451.000000", form.rtbTxFreq.Text)
                   Assert.Equal("PX12345678", form.lblSUM_SerialNumber.Text)
                   Assert.Equal("PRINERIO-465NX", form.lblSUM_Model.Text)
                   ' The power-table box shows the image's byte at offset 160 in decimal. Mid
                   ' starts at 2 * 160 + 1 = 321 and takes two hex characters.
                   Assert.Equal(CStr(CInt("&H" & Mid(Repeater.State("image"), 2 * 160 + 1, 2))), form.rtbPwrTblPot.Text)
                   Assert.True(form.tsmProgram_Repeater.Enabled And form.btnSaveAlignment.Enabled And form.flpAlignment.Enabled)

                   form.rtbCustID.Text = "ACME 7"
                   Ui.Dialogs(Sub() form.btnSaveAlignment.PerformClick())
                   form.rtbCustID.Text = ""
                   Ui.Dialogs(Sub() form.btnReadRadio.PerformClick())
                   Assert.Equal("ACME 7", form.rtbCustID.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ReadWithTheRepeaterStoppedSaysItIsNotDetected()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   form.SerialPort1.Close()
                   Repeater.Stop()
                   Try
                       Assert.Contains("No Repeater!: Repeater is not detected!", Ui.Dialogs(Sub() form.btnReadRadio.PerformClick()))
                   Finally
                       ' Restarts without a fresh state file and restarts the form's search
                       ' thread, so later tests find the same repeater connected.
                       Repeater.Start(False)
                       form.StartThread()
                       Ui.WaitConnected(form)
                   End Try
               End Sub)
    End Sub
End Class
