''' <summary>
''' Exercises the firmware, boot-loader and voice-message paths of the main form and checks what the
''' repeater records in its state file. FirmwareFile writes a fixed set of records behind a chosen
''' first line, so the two upgrade attempts differ only in that line. The boot-loader test takes the
''' repeater into boot mode and back. The voice test flashes the bundled file and then a trimmed
''' copy with a lower-case extension.
''' </summary>
Public Class FirmwareTests
    ''' <summary>
    ''' The test expects the repeater's firmware state to equal exactly these records joined with
    ''' semicolons. So the first line of the file is checked but not sent.
    ''' </summary>
    Private Shared ReadOnly Records As String() = {"S00800004657313036C3", "S10B10000001020304050607C8", "S10B100808090A0B0C0D0E0F80", "S9031000EC"}

    Private Shared Function FirmwareFile(ByVal firstLine As String) As String
        Dim file = IO.Path.GetFullPath("firmware.srec")
        ' Each call overwrites the same path, so the second upgrade reads the new first line.
        IO.File.WriteAllLines(file, {firstLine}.Concat(Records))
        Return file
    End Function

    <Fact>
    Sub UpgradeSendsTheRecordsOfAFileForThisRadioOnly()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   Dim file = FirmwareFile("RADIOTYPE=OTHER")
                   ' A file whose first line names another radio type is refused with a message.
                   Assert.Contains("This file is not for this radio!", String.Join(";", Ui.Dialogs(Sub() form.tsmUpgradeFirmware.PerformClick(), Ui.ChooseFile(file))))

                   file = FirmwareFile("RADIOTYPE=PRINERIO465")
                   Dim seen = Ui.Dialogs(Sub() form.tsmUpgradeFirmware.PerformClick(), Ui.ChooseFile(file))
                   Assert.Contains("Upgrade Successful!: Upgrade firmware complete. Reset Repeater", seen)
                   Assert.Equal(String.Join(";", Records), Repeater.State("firmware"))
                   ' After the upgrade the boot state is back to 0, the same value the boot-loader
                   ' test sees after Jump To App.
                   Assert.Equal("0", Repeater.State("boot"))
               End Sub)
    End Sub

    <Fact>
    Sub BootLoaderButtonsAnswerFromTheBootLoader()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   form.tcMain.Visible = True
                   form.tcMain.SelectedTab = form.tpDebug
                   ' PerformClick does nothing unless the button can be selected. So the tab
                   ' control is shown, Debug is selected and messages are pumped before any click.
                   Application.DoEvents()
                   Ui.Dialogs(Sub() form.GotoBoot_app.PerformClick())
                   Assert.Equal("1", Repeater.State("boot"))
                   Assert.EndsWith(": Boot detected", Ui.Dialogs(Sub() form.btPingBoot_boot.PerformClick()).Single())
                   ' Jumping to boot while already in boot leaves the state at 1.
                   Ui.Dialogs(Sub() form.btnJumpToBoot_boot.PerformClick())
                   Assert.Equal("1", Repeater.State("boot"))
                   Assert.EndsWith(": CRC32 of Firmware passes", Ui.Dialogs(Sub() form.CheckCRC32_boot.PerformClick()).Single())
                   Ui.Dialogs(Sub() form.btnJumpToApp_boot.PerformClick())
                   Assert.Equal("0", Repeater.State("boot"))
                   Assert.EndsWith(": Boot not detected", Ui.Dialogs(Sub() form.btPingBoot_boot.PerformClick()).Single())
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub

    <Fact>
    Sub VoiceMessageRecordsReachTheAT25()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   form.tcMain.Visible = True
                   form.tcMain.SelectedTab = form.tpDebug
                   Application.DoEvents()
                   Assert.Contains("Successfully flashed File.", String.Join(";", Ui.Dialogs(Sub() form.btnProgAT25.PerformClick())))
                   Assert.Equal(String.Join(";", IO.File.ReadAllLines("NXDN_Low_Voltage_Warning.SREC")), Repeater.State("voice"))

                   ' A voice file chosen with a lower-case extension is sent too.
                   Dim lines = IO.File.ReadAllLines("NXDN_Low_Voltage_Warning.SREC").Take(2).ToArray()
                   IO.File.WriteAllLines("voice.srec", lines)
                   Assert.Contains("Successfully flashed File.", String.Join(";", Ui.Dialogs(Sub() Process_srec_for_AT25(IO.Path.GetFullPath("voice.srec")))))
                   Assert.Equal(String.Join(";", lines), Repeater.State("voice"))
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub
End Class
