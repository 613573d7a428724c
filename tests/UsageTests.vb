''' <summary>
''' Runs on the UI thread and clears the radio usage counters. It then drives a transmit and a
''' receive, with one simulated event word from the radio, and checks the usage labels. Finally it
''' clears usage and events and checks that every shown value reads zero.
''' </summary>
Public Class UsageTests
    <Fact>
    Sub GetUsageShowsTheCountersAndTheClearsZeroThem()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.tcMain.SelectedTab = form.tpRadioUsg
                   ' Clearing first means the exact counts asserted below depend only on this
                   ' test's own traffic.
                   form.btnClearUsage.PerformClick()
                   form.btnTransmit.PerformClick()
                   form.btnReceive.PerformClick()
                   ' The first transmit event word: 3 transmissions on and 1 off.
                   SendCommandToRadio("*01002800030001" & vbCrLf, 2 * 16, Echo)
                   form.btnRadioUsage.PerformClick()
                   Assert.Equal("1", form.lblNumofPTTs.Text)
                   ' The expected 75 is 3 on out of 3 + 1 transmissions.
                   Assert.Equal({"3", "1", "75"}, {form.lblTxon1.Text, form.lblTxoff1.Text, form.lblPercent1.Text})

                   form.btnClearUsage.PerformClick()
                   form.btnClearEvent.PerformClick()
                   form.btnRadioUsage.PerformClick()
                   Assert.Equal("0", form.lblNumofPTTs.Text)
                   Assert.Equal({"0", "0", "0"}, {form.lblTxon1.Text, form.lblTxoff1.Text, form.lblPercent1.Text})
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub
End Class
