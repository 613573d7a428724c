''' <summary>
''' Starts a second main form with the USB device listing hidden and Debug off. It checks that the
''' form opens disconnected, without the Debug tab, and connects once the listing is back.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartsDisconnectedWithoutDebugAndConnectsWhenTheRepeaterIsFound()
        Ui.Run(Sub()
                   Ui.MainForm()
                   ' With the listing moved away, the new form can't find the repeater while it
                   ' starts.
                   IO.File.Move("usb-devices.txt", "usb-devices.hidden")
                   debugEn = False
                   Dim fresh As New frmMainScrn()
                   Try
                       fresh.Show()
                       Assert.Equal({"&File", "&Repeater", "&Help"}, fresh.MainMenu1.Items.Cast(Of ToolStripItem)().Take(3).Select(Function(i) i.Text).ToArray())
                       Assert.Equal("Dis-Connected", fresh.lblComStatus.Text)
                       Assert.False(fresh.tcMain.Visible Or fresh.mnuRepeater.Enabled)
                       Assert.DoesNotContain(fresh.tpDebug, fresh.tcMain.TabPages.Cast(Of TabPage)())
                   Finally
                       ' The file and debugEn are restored even when an assertion fails, because
                       ' other tests share both.
                       IO.File.Move("usb-devices.hidden", "usb-devices.txt")
                       debugEn = True
                   End Try
                   Ui.WaitConnected(fresh)
                   Assert.True(fresh.mnuRepeater.Enabled)
                   fresh.Dispose()
               End Sub)
    End Sub
End Class

''' <summary>
''' Calls the program's communication routines directly and tries terminal mode, both against the
''' repeater the main form is connected to.
''' </summary>
Public Class StandInTests
    <Fact>
    Sub TheProgramsCommCodePingsAndQueriesTheRepeater()
        Ui.Run(Sub()
                   Ui.MainForm()
                   Dim rtype As Byte, name As String = "", rev As Single, id As Short
                   Assert.True(PingRadio())
                   Assert.True(ListenForModelND(rtype, name, rev, id))
                   Assert.Equal("PRINERIO-465NX", name)
                   Assert.Equal(1.05F, rev)
               End Sub)
    End Sub

    <Fact>
    Sub TerminalModeShowsTheRepeatersReply()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   form.Terminal_Mode.PerformClick()
                   Assert.True(form.pnlTerminal.Visible)
                   ' Each character, including the closing carriage return, is raised as a
                   ' KeyPress on the terminal box.
                   For Each key As Char In "*07" & vbCr
                       Ui.Raise(form.rtbTerm, "KeyPress", New KeyPressEventArgs(key))
                   Next
                   Ui.WaitFor(Function() form.rtbTerm.Text.Contains("**0077PRINERIO-465NX"))
                   form.Terminal_Mode.PerformClick()
                   Assert.False(form.pnlTerminal.Visible)
               End Sub)
    End Sub
End Class
