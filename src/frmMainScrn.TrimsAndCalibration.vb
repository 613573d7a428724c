Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

#Region "Codeplug Programming"

    Private Sub rbIF_Trim_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbIF_Trim.CheckedChanged
        'This sub handles the changing of the RF Channel to be aligned.
        '-------------------------------------------------------------------
        Dim sCommand As String
        Dim iCommandLength As Short

        ' CheckedChanged also fires when code sets Checked during start-up or while reading the
        ' radio. These guards keep those changes from sending commands.
        If Initializing = True Then Exit Sub 'if the program is initializing, do not attempt to run code below

        If reading = True Then Exit Sub

        ' A red Transmit button is clicked once more, so its handler runs before the channel
        ' changes.
        If btnTransmit.BackColor = Color.Red Then
            btnTransmit.PerformClick()
        End If

        ' This handler runs both when the button is checked and when it is unchecked; unchecking
        ' only disables the offset controls.
        If rbIF_Trim.Checked = True Then
            NormalizeAlignmentButtons()
            sCommand = "*1700" 'Default Channel 0
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo)
            SetAlignFreqDisp(5)
            gbRXOffset.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)
        Else
            gbRXOffset.Enabled = False
        End If
    End Sub

#Region "RX Offset Change"
    Private Sub hsRXFreq1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsRXFreq1.Scroll
        'This sub handles the display and setting of the troubleshooting RX Offset
        '-------------------------------------------------------------------
        Dim sCommand As String
        Dim iCommandLength As Short

        ' Scroll also fires when the value has not changed, such as at the end of a drag. This
        ' check keeps the same command from being sent again.
        If e.NewValue <> e.OldValue Then
            Me.Cursor = Cursors.WaitCursor

            rtbRXFreqTrim1.Text = e.NewValue.ToString
            rtbRXFreqTrim1.SelectionAlignment = HorizontalAlignment.Center

            ' Whichever of the three channel buttons is checked picks the stored field and summary
            ' label. If none is checked, only the radio is updated.
            If rbczero1.Checked = True Then
                Types.RadioData.FreqInfo.RxTrim = Val(rtbRXFreqTrim1.Text)
                lblSUM_Rxtrim.Text = rtbRXFreqTrim1.Text
            ElseIf rbCplus1.Checked = True Then
                Types.RadioData.FreqInfo.RxCplus = Val(rtbRXFreqTrim1.Text)
                lblSUM_RxCplus.Text = rtbRXFreqTrim1.Text
            ElseIf rbCminus1.Checked = True Then
                Types.RadioData.FreqInfo.RxCminus = Val(rtbRXFreqTrim1.Text)
                lblSUM_RxCminus.Text = rtbRXFreqTrim1.Text
            End If

            ' The trim is sent with 128 added, so 0 goes out as 128 and -5 as 123 (7B). A trim
            ' outside -128..127 would no longer fit in two hex digits.
            sCommand = "*15" & formattedHexint(Val(rtbRXFreqTrim1.Text) + 128, 2)
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo) 'Add 128 to Ic-whatever value is chosen and then preset the values into the registers

            Me.Cursor = Cursors.Default 'Return cursor to arrow
        End If
    End Sub
#End Region

#Region "TX Offset Change"
    Private Sub hsTXFreq1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsTXFreq1.Scroll
        'This sub handles the display and setting of the troubleshooting TX Offset.
        '-------------------------------------------------------------------
        Dim sCommand As String
        Dim iCommandLength As Short

        If e.NewValue <> e.OldValue Then
            Me.Cursor = Cursors.WaitCursor

            rtbTXFreqTrim.Text = e.NewValue.ToString
            rtbTXFreqTrim.SelectionAlignment = HorizontalAlignment.Center

            ' Whichever of the three channel buttons is checked picks the stored field and summary
            ' label. If none is checked, only the radio is updated.
            If rbczero1.Checked = True Then
                Types.RadioData.FreqInfo.TxTrim = Val(rtbTXFreqTrim.Text)
                lblSUM_TXTrim.Text = rtbTXFreqTrim.Text
            ElseIf rbCplus1.Checked = True Then
                Types.RadioData.FreqInfo.TxCplus = Val(rtbTXFreqTrim.Text)
                lblSUM_TxCplus.Text = rtbTXFreqTrim.Text
            ElseIf rbCminus1.Checked = True Then
                Types.RadioData.FreqInfo.TxCminus = Val(rtbTXFreqTrim.Text)
                lblSUM_TxCminus.Text = rtbTXFreqTrim.Text
            End If

            ' Same encoding as the RX offset: trim plus 128, so -5 is sent as 123 (7B).
            sCommand = "*16" & formattedHexint(Val(rtbTXFreqTrim.Text) + 128, 2)
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo) 'Add 128 to RLM-whatever value is chosen and then preset the values into the registers

            Me.Cursor = Cursors.Default 'Return cursor to arrow
        End If
    End Sub
#End Region

#Region "Auto Balance High TX Change"
    Private Sub hsABALH1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsABALH.Scroll
        'This sub handles the display and setting of the troubleshooting Auto Bal High value.
        '-------------------------------------------------------------------
        Dim i As Integer
        Dim sCommand As String
        Dim iCommandLength As Short

        If e.NewValue <> e.OldValue Then
            rtbABALH.Text = CStr(e.NewValue)
            Types.RadioData.FreqInfo.AutoBalHigh = e.NewValue
            rtbABALH.SelectionAlignment = HorizontalAlignment.Center

            lblSUM_AutoBalHigh.Text = rtbABALH.Text

            Me.Cursor = Cursors.WaitCursor 'set WaitCursors to signify programming is taking place
            sCommand = "*26" & formattedHexint(rtbABALH.Text, 2)
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo)

            ' The radio answers with the resulting balance in characters 11-12 of the reply, in
            ' hex.
            i = hex2numDbl(Mid(Echo, 11, 2))
            rtbMODBAL.Text = CStr(i)
            rtbMODBAL.SelectionAlignment = HorizontalAlignment.Center

            lblSumCustomBal.Text = rtbMODBAL.Text
            ' High and low auto balance both write Ch0Bal, so the last slider moved decides the
            ' stored value.
            Types.RadioData.FreqInfo.Ch0Bal = i
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub hsABALL1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsABALL1.Scroll
        'This sub handles the display and setting of the troubleshooting Auto Bal Low value.
        '-------------------------------------------------------------------
        Dim i As Integer
        Dim sCommand As String
        Dim iCommandLength As Short

        ' The text box takes focus before the value check, so it gains focus even on a scroll that
        ' changes nothing.
        If Not rtbABALL1.Focused Then rtbABALL1.Focus()

        If e.NewValue <> e.OldValue Then
            rtbABALL1.Text = CStr(e.NewValue)
            Types.RadioData.FreqInfo.AutoBalLow = e.NewValue
            rtbABALL1.SelectionAlignment = HorizontalAlignment.Center

            lblSUM_AutoBalLow.Text = rtbABALL1.Text

            Me.Cursor = Cursors.WaitCursor 'set WaitCursors to signify programming is taking place
            sCommand = "*24" & formattedHexint(rtbABALL1.Text, 2)
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo)

            i = hex2numDbl(Mid(Echo, 11, 2))
            rtbMODBAL.Text = CStr(i)
            rtbMODBAL.SelectionAlignment = HorizontalAlignment.Center

            lblSumCustomBal.Text = rtbMODBAL.Text
            ' Shares Ch0Bal and rtbMODBAL with the high balance slider; the last one moved wins.
            Types.RadioData.FreqInfo.Ch0Bal = i
            Me.Cursor = Cursors.Default
        End If
    End Sub

#End Region

#Region "Autodeviation Low TX Change"
    Private Sub hsADEVL1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsADEVL1.Scroll
        'This sub handles the display and setting of the troubleshooting Auto Dev Low value.
        '-------------------------------------------------------------------
        Dim i As Integer
        Dim sCommand As String
        Dim iCommandLength As Short

        If Not rtbADEVL1.Focused Then rtbADEVL1.Focus()

        If e.NewValue <> e.OldValue Then
            rtbADEVL1.Text = CStr(e.NewValue)
            Types.RadioData.FreqInfo.AutoDevLow = e.NewValue
            rtbADEVL1.SelectionAlignment = HorizontalAlignment.Center

            lblSUM_Autodevlow.Text = rtbADEVL1.Text

            Me.Cursor = Cursors.WaitCursor 'set WaitCursors to signify programming is taking place
            sCommand = "*27" & formattedHexint(rtbADEVL1.Text, 2)
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo)

            ' The resulting deviation comes back in characters 11-12 of the reply, in hex.
            i = hex2numDbl(Mid(Echo, 11, 2))
            rtbDev.Text = CStr(i)
            rtbDev.SelectionAlignment = HorizontalAlignment.Center

            lblSumCustomDev.Text = rtbDev.Text
            ' High and low auto deviation both write Ch0Dev, so the last slider moved decides the
            ' stored value.
            Types.RadioData.FreqInfo.Ch0Dev = i
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region

#Region "Autodeviation High TX Change"
    Private Sub hsADEVH1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsADEVH1.Scroll
        'This sub handles the display and setting of the troubleshooting Auto Dev High value.
        '-------------------------------------------------------------------
        Dim i As Integer
        Dim sCommand As String
        Dim iCommandLength As Short

        If Not rtbADEVH1.Focused Then rtbADEVH1.Focus()

        If e.NewValue <> e.OldValue Then
            rtbADEVH1.Text = CStr(e.NewValue)
            Types.RadioData.FreqInfo.AutoDevHigh = e.NewValue
            rtbADEVH1.SelectionAlignment = HorizontalAlignment.Center

            lblSUM_AutoDevHigh.Text = rtbADEVH1.Text

            Me.Cursor = Cursors.WaitCursor 'set WaitCursors to signify programming is taking place
            sCommand = "*29" & formattedHexint(rtbADEVH1.Text, 2)
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo)

            i = hex2numDbl(Mid(Echo, 11, 2))
            rtbDev.Text = CStr(i)
            rtbDev.SelectionAlignment = HorizontalAlignment.Center

            lblSumCustomDev.Text = rtbDev.Text
            ' Shares Ch0Dev and rtbDev with the low deviation slider; the last one moved wins.
            Types.RadioData.FreqInfo.Ch0Dev = i
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region

    Private Sub hsMorseCodeTrim_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsMorseCodeTrim.Scroll
        'This sub changes the amount Morse Code ID sounds in order to normalize all repeaters to the same volume level.
        '-------------------------------------------------------------------------------------------------------------------
        Dim sCommand As String
        Dim iCommandLength As Short

        If Not hsMorseCodeTrim.Focused Then hsMorseCodeTrim.Focus()

        If e.NewValue <> e.OldValue Then
            rtbMorseCodeTrim.Text = CStr(e.NewValue)
            Types.RadioData.FeaturesAndOptions.MorseCodeTrim = e.NewValue
            rtbMorseCodeTrim.SelectionAlignment = HorizontalAlignment.Center

            lblSumMorseCodeTrim.Text = rtbMorseCodeTrim.Text

            Me.Cursor = Cursors.WaitCursor 'set WaitCursors to signify programming is taking place
            ' Only the command is sent; the reply is not read back for the Morse ID level.
            sCommand = "*18" & formattedHexint(rtbMorseCodeTrim.Text, 2)
            iCommandLength = 12
            Comm.SendCommandToRadio(sCommand, iCommandLength, Comm.Echo)

            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region

#Region "CW Alignments"
    Private Sub btnSettingCWIDAmplitude1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingCWIDAmplitude1.Click
        'This sub turns on or off the setting CW ID audio amplitude for passing bench alignment. It sends a string to the function to instruct it to send out morse code ID.
        '------------------------------------------------------------------
        Dim sCommand As String

        ' LightGreen marks the CW ID output as on. A click sends "*7900" to stop it, otherwise
        ' "*7901" starts it.
        If btnSettingCWIDAmplitude1.BackColor = Color.LightGreen Then
            btnSettingCWIDAmplitude1.BackColor = SystemColors.ButtonFace
            btnSettingCWIDAmplitude1.Text = "Set CWID Amplitude"
            sCommand = "*7900"
        Else
            btnSettingCWIDAmplitude1.BackColor = Color.LightGreen
            btnSettingCWIDAmplitude1.Text = "Setting CWID Amplitude"
            sCommand = "*7901"
        End If

        Comm.SendCommandToRadio(sCommand, 10, Comm.Echo)
    End Sub

    Private Sub rbCWID_Lvl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCWID_Lvl.CheckedChanged
        'This sub shows the options needed for setting the CW ID level.
        '------------------------------------------------------------------------------------
        Dim sCommand As String

        ' A red Transmit button is clicked once more, so its handler runs before the channel
        ' changes.
        If btnTransmit.BackColor = Color.Red Then
            btnTransmit.PerformClick()
        End If

        If rbCWID_Lvl.Checked = True Then
            gbCDW_Lvl.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)

            ' Each label's AccessibleDescription holds its prefix text. Only the TX frequency is
            ' shown for the CW ID level.
            lblTXFrequency.Text = lblTXFrequency.AccessibleDescription & rtbTxFreq.Text & " MHz"
            lblRXFreqTrim.Text = lblRXFreqTrim.AccessibleDescription & rtbRxFreq.Text & " MHz"
            lblTXFrequency.Visible = True
            lblRXFreqTrim.Visible = False

            NormalizeAlignmentButtons()
            sCommand = "*1700" 'Default Channel 0
            Comm.SendCommandToRadio(sCommand, 12, Comm.Echo)
            ' Blocks the UI thread for 300 ms after the channel command.
            Threading.Thread.Sleep(300)

            ' Alignment mode stays disabled while CW ID level is selected and is re-enabled when
            ' it is cleared.
            btnAlignmentMode.Enabled = False

        Else
            gbCDW_Lvl.Enabled = False
            btnAlignmentMode.Enabled = True
        End If

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Carrier Detect Calibration"

    Private Sub btCD_CAL_HI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCD_CAL_HI.Click
        'Calibrates the carrier detect high point and shows the returned ADC counts.
        '----------------------------------------------------------
        Dim sCommand As String
        Dim value As Integer

        value = Types.RadioData.FreqInfo.RxCDon 'Convert RxCD to a value for send out data.

        ' A level of 0 means none has been entered, so nothing is sent.
        If value = 0 Then
            Exit Sub
        End If

        Sleep(500)

        ' The stored level is multiplied by 10 and sent without its sign. -95 goes out as 950; the
        ' accepted range of -125..-70 gives 700..1250, always four digits.
        sCommand = "*44" & formattedString(CStr(Math.Abs(value * 10)), 4) & vbCr
        Comm.SendCommandToRadio(sCommand, 18, Comm.Echo)
        ' Characters 15-18 of the reply hold the ADC counts in hex.
        value = hex2numDbl(Mid(Echo, 15, 4))
        Types.RadioData.FreqInfo.CdhighAdcCounts = value
        lblHiCal.Text = CStr(value)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btCD_CAL_LOW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCD_CAL_LOW.Click
        'Calibrates the carrier detect low point and shows the returned ADC counts.
        '----------------------------------------------------------
        Dim sCommand As String
        Dim value As Integer

        ' A level of 0 means none has been entered, so nothing is sent.
        value = Types.RadioData.FreqInfo.RxCDoff 'Convert RxCD to a value for send out data.

        If value = 0 Then
            Exit Sub
        End If

        Sleep(500)

        sCommand = "*45" & formattedString(CStr(Math.Abs(value * 10)), 4) & vbCr 'value has to times 10 this way to get ***.* turned into #### which is why two characters are stripped off of the command line. ex 65.4 turns into ****654
        Comm.SendCommandToRadio(sCommand, 18, Comm.Echo)
        ' Characters 15-18 of the reply hold the ADC counts in hex.
        value = hex2numDbl(Mid(Echo, 15, 4))
        Types.RadioData.FreqInfo.CdLowAdcCounts = value
        lblLowCal.Text = CStr(value)
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Firmware Change"

    Private Sub FlashFirmware_boot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlashFirmware_boot.Click
        'This sub is used to get the file to send to the repeater.
        '------------------------------------------------------------------------
        Static FirmwareDialog As OpenFileDialog = New OpenFileDialog
        Dim FileRead As System.IO.StreamReader
        Dim FileRadioType As String

        Me.Cursor = Cursors.Default
        Me.Refresh()

        FirmwareDialog.Filter = "Radio Data Files (*.srec)|*.srec"
        FirmwareDialog.FilterIndex = 1

        If FirmwareDialog.InitialDirectory = "" Then
            FirmwareDialog.InitialDirectory = Application.StartupPath
        End If

        If FirmwareDialog.ShowDialog = DialogResult.OK Then
            ' The next open starts in the folder of the chosen file.
            FirmwareDialog.InitialDirectory = System.IO.Path.GetDirectoryName(FirmwareDialog.FileName)
            DiskLayer.FileName = FirmwareDialog.FileName
        Else
            Exit Sub
        End If

        'Make sure the file is meant for this radio!
        FileRead = My.Computer.FileSystem.OpenTextFileReader(DiskLayer.FileName)
        ' Only the first line is checked, and it must match exactly. An empty file gives Nothing,
        ' which also fails.
        FileRadioType = FileRead.ReadLine()
        FileRead.Close()

        If FileRadioType <> "RADIOTYPE=PRINERIO465" Then
            MsgBox("This file is not for this radio!")
            Exit Sub
        End If

        If Flashing_Firmware.UpgradeFirmware(DiskLayer.FileName) Then
            ' Sent only after UpgradeFirmware reports success.
            Flashing_Firmware.SerialPort1_Write("8")
            MsgBox("Upgrade firmware complete. Reset Repeater", , "Upgrade Successful!")
        Else
            MsgBox("Upgrading firmware failed")
        End If

        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    Private Sub PingApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PingApp.Click
        'This button pings the code in the application to act if it is still there. If still there, a "?" will be return if not, nothing is returned
        '-------------------------------------------------------------------
        Dim sCommand As String

        If SerialPort1.IsOpen = False Then
            SerialPort1.Open()
        End If

        sCommand = "?"
        Comm.SendCommandToRadio(sCommand, 3, Comm.Echo)

        ' The application answers "?" to "?"; no "?" in the reply counts as a failure.
        If InStr(Echo, "?") = 0 Then
            MsgBox("App ping failed")
        Else
            MsgBox("App ping passed")
        End If

        Me.Cursor = Cursors.Default
        Me.Refresh()            'Refresh the screen

    End Sub

    Private Sub GotoBoot_app_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GotoBoot_app.Click
        'This button sets the radio to jump into the boot. This is not needed for normal use of the program, but is a test feature for troubleshooting.
        '-----------------------------------------------------------------------------------------
        Dim sCommand As String

        If Not SerialPort1.IsOpen Then
            SerialPort1.Open()
        End If

        ' "*77" is sent only if the application first answers the ping.
        sCommand = "?"
        Comm.SendCommandToRadio(sCommand, 3, Comm.Echo)

        If InStr(Echo, "?") = 0 Then
            MsgBox("App ping failed")
        Else

            'This line brings you straight into the boot
            sCommand = "*77"
            Comm.SendCommandToRadio(sCommand, 3, Comm.Echo)

            Me.Cursor = Cursors.Default
            Me.Refresh()            'Refresh the screen
        End If

    End Sub

#End Region

#Region "Codeplug and serial number programming"

    Private Sub btnLoadDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadDefaults.Click
        'This sub loads the defaults from the Radio application
        '--------------------------------------------------------------------------------
        Dim sCommand As String

        If SerialPort1.IsOpen = False Then
            SetSerialPort()
        End If

        sCommand = "?"
        Comm.SendCommandToRadio(sCommand, 3, Comm.Echo)

        ' "*99" is sent only if the application first answers the ping.
        If InStr(Echo, "?") = 0 Then
            MsgBox("App ping failed")
        Else

            Me.Cursor = Cursors.WaitCursor
            sCommand = "*99"
            Comm.SendCommandToRadio(sCommand, 3, Comm.Echo)

            Me.Cursor = Cursors.Default 'Return cursor to arrow
            Me.Refresh() 'Refresh the screen
        End If

    End Sub

    Private Sub cmdProgSerNumb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgSerNumb.Click
        'Programs a new serial number into the EEPROM.
        '-------------------------------------------------------------------------
        Dim i As Integer
        Dim sCommand As String
        Dim iCommandLength As Short
        Dim Temp As String

        ' Pads with spaces and truncates to exactly ten characters. "AB123" is stored as "AB123"
        ' plus five spaces, and an empty box gives ten spaces.
        Temp = Strings.Left(rtbSerNumb.Text & "          ", 10) 'Make sure the serial number is 10 characters long!

        ' The stored value and both labels are updated before the radio is written, so they show
        ' the new number even if the write fails.
        Types.RadioData.ProductID.RadioSerialNum = Temp              'First update 'RadioData' with the serial number.
        lbllSerialNumber.Text = Types.RadioData.ProductID.RadioSerialNum
        lblSUM_SerialNumber.Text = Types.RadioData.ProductID.RadioSerialNum

        ' The serial number is written at address 47 as ten bytes, two hex digits per character.
        ' "A" is sent as 41, so the command is "*02", four address digits and 20 data digits,
        ' followed by a carriage return.
        sCommand = "*02" & formattedHexint(47, 4)
        For i = 1 To 10
            sCommand = sCommand & Strings.Right("00" & Trim(Hex(Asc(Mid(Temp, i, 1)))), 2)
        Next
        sCommand = sCommand & Chr(13)
        iCommandLength = 58
        SendCommandToRadio(sCommand, iCommandLength, Echo)
    End Sub

#End Region

#Region "Factory Adjustments"

    Private Sub rtbRxCDon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRxCDon.KeyPress
        'This sub checks what value is entered into the RxCDon textbox and only accepts valid values.
        '-------------------------------------------------------------------------------------------------
        Dim cmdChar As String
        Dim TempVal As Integer
        Dim Scratch As Double
        Dim CDHex0 As Integer
        Dim CDHex1 As Integer
        Dim sCommand As String
        Dim HexString As String
        Dim start As Integer 'Holder location for where selection begins

        start = 0

        ' Nothing is stored or sent until Enter is pressed.
        If e.KeyChar = vbCr Then
            ' Val returns a Double, which is rounded on assignment to Integer: "-95.5" becomes
            ' -96. Non-numeric text becomes 0 and fails the range check.
            TempVal = Val(sender.Text)
            sender.Text = TempVal
            If Range.CompareMinMax(sender) = True Then
                ' Only -125 through -70 inclusive is accepted. Anything else leaves without
                ' storing or sending, after the text has already been rewritten as an integer.
                If (TempVal > -70 Or TempVal < -125) Then Exit Sub
                Types.RadioData.FreqInfo.RxCDon = TempVal
                btCD_CAL_HI.Text = CStr(TempVal)
                HexString = Strings.Right("0000" & -TempVal * 10, 4)
                sender.Text = TempVal
                sender.MaxLength = MyLength
                sender.Focus()
                sender.Select(start, sender.Text.Length())

                ' The negative level is split into two bytes of its 16-bit two's complement by
                ' adding 65536. For -95: 65441 gives high byte 255 (FF) and low byte 161 (A1).
                ' This only holds for negative values, which the range check above guarantees; a
                ' positive value would give a high byte over 255.
                Scratch = TempVal
                Scratch = Scratch + 65536
                CDHex1 = Fix(Scratch / 256)
                CDHex0 = Fix(Scratch - CDHex1 * 256)

                ' The low byte is written before the high byte, at address 122.
                cmdChar = "*02" & formattedHexint(122, 4) & formattedHexint(CDHex0, 2) & formattedHexint(CDHex1, 2)

                sCommand = cmdChar & Chr(13)
                Comm.SendCommandToRadio(sCommand, 12, Comm.Echo)
                Me.Cursor = Cursors.Default
            End If
        End If
        ' Runs on every key press, not only on Enter.
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

#End Region

End Class
