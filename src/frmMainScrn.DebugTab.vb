' These are the debug-tab handlers of the main form, which talk to the radio over SerialPort1. The
' key-press handlers act only on Enter. They parse and range-check the typed value, store it in
' Types.RadioData, and send a "*02" command built from an address and data bytes. The boot buttons
' make sure the port is open and that PingBoot succeeds before sending a one-character command
' without a carriage return. Every send goes through SendCommandToRadio with the shared Echo
' variable, which is read afterwards as the radio's reply.
Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

    Private Sub rtbRxCDoff_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRxCDoff.KeyPress

        Dim CDHex0, CDHex1, counter, TempVal As Integer
        Dim temp As Double
        Dim MyHex As String
        'Set to be filtered on Carriage Return
        If e.KeyChar = vbCr Then
            ' Val reads the leading number and ignores trailing text, so "-90dB" becomes -90, and
            ' text with no number becomes 0; writing it back shows the user the value actually
            ' used.
            TempVal = Val(sender.Text)

            sender.Text = TempVal
            If Types.Range.CompareMinMax(sender) = True Then
                ' Only -125 to -70 is accepted; anything outside returns silently, which also
                ' skips the alignment reset at the end.
                If TempVal > -70 Or TempVal < -125 Then Exit Sub

                Types.RadioData.FreqInfo.RxCDoff = TempVal
                btCD_CAL_LOW.Text = TempVal
                MyHex = Microsoft.VisualBasic.Right("0000" + CStr(0 - TempVal * 10), 4)
                sender.Text = TempVal
                sender.MaxLength = Globals.MyLength
                sender.Focus()
                ' counter is never assigned, so the selection starts at 0 and covers the whole
                ' text.
                sender.Select(counter, sender.Text.Length)
                ' Adding 65536 gives the 16-bit two's-complement form of the negative value. For
                ' example, -90 becomes 65446, so CDHex1 = 255 (FF) and CDHex0 = 166 (A6).
                temp = TempVal
                temp += 65536
                ' Whole division by 256 splits the 16-bit value into its high byte; the next line
                ' keeps the remainder as the low byte.
                CDHex1 = Fix(temp / 256)
                CDHex0 = Fix(temp - (CDHex1 * 256))

                ' The data bytes go out low byte first, then high byte, after the 4-digit address
                ' 118.
                MyHex = "*02" & formattedHexint(118, 4) & formattedHexint(CDHex0, 2) & formattedHexint(CDHex1, 2)
                Dim MyHexCR As String = MyHex + Chr(13)
                SendCommandToRadio(MyHexCR, 12, Echo)

                Cursor = System.Windows.Forms.Cursors.Default
            End If
        End If
        ' Runs after every key press, not only Enter, unless a range check has already returned.
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub CheckCRC32_boot_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles CheckCRC32_boot.Click
        ' The port is opened directly here, while btPingBoot_Click calls SetSerialPort instead.
        If SerialPort1.IsOpen = False Then SerialPort1.Open()
        If PingBoot() = False Then
            MsgBox("Boot not detected")
            Cursor = System.Windows.Forms.Cursors.Default
            Refresh()
            Exit Sub
        End If
        ' Boot commands are bare characters with no carriage return, unlike the "*"-prefixed
        ' commands that end in Chr(13).
        Dim MyHex As String = "4" 'without Cr
        Dim counter As Int16 = 3
        SendCommandToRadio(MyHex, counter, Echo)
        ' The check passes if "1" appears anywhere in the reply; an empty reply counts as a
        ' failure.
        If InStr(Echo, "1") = 0 Then
            MsgBox("CRC32 of Firmware fails")
        Else
            MsgBox("CRC32 of Firmware passes")
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        Refresh()
    End Sub

    Private Sub btPingBoot_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btPingBoot_boot.Click
        ' SetSerialPort is called only when the port is closed, so an open port keeps its current
        ' settings.
        If SerialPort1.IsOpen = False Then SetSerialPort()

        If PingBoot() = False Then
            MsgBox("Boot not detected")
        Else
            MsgBox("Boot detected")
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        Refresh()
    End Sub

    Private Sub btnJumpToApp_boot_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btnJumpToApp_boot.Click
        If SerialPort1.IsOpen = False Then SerialPort1.Open()
        If PingBoot() = False Then
            MsgBox("Boot not detected")
            Cursor = System.Windows.Forms.Cursors.Default
            Refresh()
            Exit Sub
        End If
        Dim MyHex As String = "9" 'without Cr
        Dim counter As Int16 = 3
        SendCommandToRadio(MyHex, counter, Echo)
        Cursor = System.Windows.Forms.Cursors.Default
        Refresh()
    End Sub

    Private Sub btnReset_boot_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btnReset_boot.Click
        If SerialPort1.IsOpen = False Then SerialPort1.Open()
        If PingBoot() = False Then
            MsgBox("Boot not detected")
            Cursor = System.Windows.Forms.Cursors.Default
            Refresh()
            Exit Sub
        End If
        Dim MyHex As String = "8" 'without Cr
        Dim counter As Int16 = 3
        SendCommandToRadio(MyHex, counter, Echo)
        Cursor = System.Windows.Forms.Cursors.Default
        Refresh()
    End Sub

    Private Sub btnJumpToBoot_boot_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btnJumpToBoot_boot.Click
        If SerialPort1.IsOpen = False Then SerialPort1.Open()
        If PingBoot() = False Then
            MsgBox("Boot not detected")
            Cursor = System.Windows.Forms.Cursors.Default
            Refresh()
            Exit Sub
        End If
        Dim MyHex As String = "5" 'without Cr
        Dim counter As Int16 = 3
        SendCommandToRadio(MyHex, counter, Echo)
        Cursor = System.Windows.Forms.Cursors.Default
        Refresh()
    End Sub
    Private Sub rtbPowerLevelInc_keypressed(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles rtbPowerLevelInc.KeyPress

        Dim TempVal As Integer
        Dim MyHex As String
        Dim counter As Integer = 0

        'Set to be filtered on Carriage Return
        If e.KeyChar = vbCr Then
            TempVal = Val(sender.Text)
            sender.Text = TempVal
            ' The 1 to 255 range fits the single two-digit hex byte sent below; 0 and out-of-range
            ' values return without sending.
            If TempVal > 255 Or TempVal < 1 Then
                Exit Sub
            End If
            Types.RadioData.FeaturesAndOptions.TX_Power_Increment = TempVal
            rtbPowerLevelInc.Text = TempVal

            sender.Text = TempVal
            sender.MaxLength = Globals.MyLength
            sender.Focus()
            sender.Select(counter, sender.Text.Length)
            ' Address 34 followed by one data byte.
            MyHex = "*02" & formattedHexint(34, 4) _
                & formattedHexint(TempVal, 2)
            Dim MyHexCR As String = MyHex + Chr(13)
            SendCommandToRadio(MyHexCR, 12, Echo)
            Cursor = System.Windows.Forms.Cursors.Default

        End If

        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub btnProgDateOfMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgDateOfMan.Click
        ' @02,0060,xx,\
        ' @02,0062,xx,\
        Dim cnt As Integer
        Dim MyValue As String
        Dim MyHex As String

        ' The text must end in a number, or CByte throws before anything is sent. One digit is
        ' sent with a leading zero, so "7" goes out as "07".
        MyValue = Format(CByte(Microsoft.VisualBasic.Right(rtbYear.Text, 2)), "00")
        ' The numeric value is stored, while the radio is sent the two ASCII characters of the
        ' text.
        Types.RadioData.ReadOnlys.EEDOMYR = CByte(MyValue)
        MyHex = "*02" & formattedHexint(96, 4)
        For cnt = 1 To 2
            ' Each digit is sent as its ASCII code in two hex digits, so "07" becomes "30" then
            ' "37".
            MyHex = MyHex & Microsoft.VisualBasic.Right("00" & Trim(Hex(Asc(Mid(MyValue, cnt, 1)))), 2)
        Next
        SendCommandToRadio(MyHex & Chr(13), 58, Echo)

        ' Only the last two characters are used, so text "123" gives "23". The year has already
        ' been sent, so a failure here leaves the year written and the week unchanged.
        MyValue = Format(CByte(Microsoft.VisualBasic.Right(rtbWeek.Text, 2)), "00")
        Types.RadioData.ReadOnlys.EEDOMWK = CByte(MyValue)
        MyHex = "*02" & formattedHexint(98, 4)
        For cnt = 1 To 2
            MyHex = MyHex & Microsoft.VisualBasic.Right("00" & Trim(Hex(Asc(Mid(MyValue, cnt, 1)))), 2)
        Next
        SendCommandToRadio(MyHex & Chr(13), 58, Echo)
    End Sub

    Private Sub btnProgAT25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgAT25.Click
        Process_srec_for_AT25("NXDN_Low_Voltage_Warning.SREC")
    End Sub

    Private Sub btnSave2Aux_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave2Aux.Click
        Dim MyHex As String
        ' A bare command with no address or data, ended by a carriage return.
        MyHex = "*11" & Chr(13)
        SendCommandToRadio(MyHex, 3, Echo)
        Cursor = System.Windows.Forms.Cursors.Default
        Refresh()
    End Sub

    Private Sub btnRecallAux_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRecallAux.Click
        Dim MyHex As String
        Dim Resp As Int16
        ' Cancel skips the restore but still runs the cleanup below.
        Resp = MsgBox("Continuing will reset the radio tuning to factory defaults. Do you wish to continue?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "Reset to factory defaults?")
        If Resp = vbOK Then
            MyHex = "*10" & Chr(13)
            SendCommandToRadio(MyHex, 12, Echo)
            ' Only a reply containing "NO" counts as a failure, so any other reply, including an
            ' empty one, is reported as complete.
            If InStr(Echo, "NO") > 0 Then
                MsgBox("Factory defaults are corrupt. No changes have been made.")
            Else
                MsgBox("Reset complete.")
            End If
        End If
        ' Show and the cursor reset run on both the OK and Cancel paths.
        Show()
        Cursor = System.Windows.Forms.Cursors.Default
        Refresh()
    End Sub


End Class
