' Drives the radio's power, deviation, modulation balance and IF trim alignment from this form.
' Scroll bars send each new value through SendCommandToRadio and mirror it into Types.RadioData.
' The factory radio-button handlers first put the radio into a channel and test-signal setup, then
' resend the stored values. NXDN1031_flag, toggled by btnAlignmentMode, is read by every setup
' handler to choose "*9804" in place of the analog signal command. SetAlignFreqDisp then refreshes
' the TX and RX frequency labels for the chosen setup.
Imports CYMEREX.Comm
Imports CYMEREX.Types
Imports CYMEREX.Utils
Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "Common"
    ''' <summary>
    ''' Rewrites the frequency labels for a setup number. Each label's AccessibleDescription serves
    ''' as its text prefix, followed by a frequency formatted to six decimals and " MHz". -1 and any
    ''' number outside 0 to 6 leave both labels untouched.
    ''' </summary>
    Private Sub SetAlignFreqDisp(ByVal SetNumb As Int16)

        Select Case SetNumb
            Case -1      ''''' Nothing
            Case 0      ''''' Default to Auto Align Tab
                ' Fixed defaults, e.g. Val("469.000") formats as "469.000000", so the label reads
                ' prefix + "469.000000 MHz".
                Me.lblTXFrequency.Text = lblTXFrequency.AccessibleDescription + Format$(Val("469.000"), "###.000000") + " MHz"
                Me.lblRXFreqTrim.Text = lblRXFreqTrim.AccessibleDescription + Format$(Val("425.000"), "###.000000") + " MHz"
                Me.lblRXFreqTrim.Visible = True

            Case 1      ''''' TX Freq entry
                Me.lblTXFrequency.Text = lblTXFrequency.AccessibleDescription + Format$(Val(rtbTxFreq.Text), "###.000000") + " MHz"
                ' The RX label shows the RX box value minus 43.65, e.g. "425.000" becomes 381.35
                ' and is shown as "381.350000 MHz".
                Me.lblRXFreqTrim.Text = lblRXFreqTrim.AccessibleDescription + Format$(Val(rtbRxFreq.Text - 43.65), "###.000000") + " MHz"
                Me.lblRXFreqTrim.Visible = True

            Case 2      ''''' Auto Dev/Bal 1 Align
                ' Upper auto channel: the stored RADFRQH value is formatted directly. The RX label
                ' is hidden because only the TX frequency applies.
                Me.lblTXFrequency.Text = lblTXFrequency.AccessibleDescription + Format$(Types.RadioData.ReadOnlys.RADFRQH, "###.000000") + " MHz"
                Me.lblRXFreqTrim.Visible = False
            Case 3      ''''' Auto Dev/Bal 2 Align
                Me.lblTXFrequency.Text = lblTXFrequency.AccessibleDescription + Format$(Types.RadioData.ReadOnlys.RADFRQL, "###.000000") + " MHz"
                Me.lblRXFreqTrim.Visible = False
            Case 4
                '''''' Custom TX Mod/Deviation alignment
                Me.lblTXFrequency.Text = lblTXFrequency.AccessibleDescription + Format$(Val(rtbTxFreq.Text), "###.000000") + " MHz"
                Me.lblRXFreqTrim.Visible = False
            ' Only case 6 sets lblTXFrequency visible again, so after case 5 it stays hidden
            ' through cases 0 to 4.
            Case 5      ' Simplex
                Me.lblRXFreqTrim.Text = lblRXFreqTrim.AccessibleDescription + Format$(Val(rtbRxFreq.Text), "###.000000") + " MHz"
                Me.lblTXFrequency.Visible = False
                Me.lblRXFreqTrim.Visible = True
            Case 6      ' Duplex
                Me.lblTXFrequency.Text = lblTXFrequency.AccessibleDescription + Format$(Val(rtbTxFreq.Text), "###.000000") + " MHz"
                Me.lblRXFreqTrim.Text = lblRXFreqTrim.AccessibleDescription + Format$(Val(rtbRxFreq.Text), "###.000000") + " MHz"   ' rtbRxFreq lost the - 43.65 MHz
                Me.lblTXFrequency.Visible = True
                Me.lblRXFreqTrim.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Toggles between analog and NXDN 1031 signal setups, using the button text as the current
    ''' state. Switching to NXDN sends "*9804" and sets NXDN1031_flag, which the setup handlers
    ''' below read. Switching back clears the flag and, on the auto alignment tab, resends the
    ''' analog command matching the visible panel and chosen option, as the factory handlers do.
    ''' </summary>
    Private Sub btnAlignmentMode_Click(sender As System.Object, e As System.EventArgs) Handles btnAlignmentMode.Click
        If btnAlignmentMode.Text = "Analog" Then
            btnAlignmentMode.Text = "NXDN 1031"
            SendCommandToRadio("*9804", 12, Echo)
            rbNXDN1031HzMode.Checked = True
            NXDN1031_flag = True
        Else
            btnAlignmentMode.Text = "Analog"
            NXDN1031_flag = False

            ' Off the auto alignment tab only the flag and text change; no analog command is
            ' resent.
            If tcMain.SelectedTab.Name = "tpAutoAlignment" Then
                If pnlFreqAlign.Visible Then
                    SendCommandToRadio("*9806", 12, Echo)
                    Sleep(100)
                    rbTXCarrierMode.Checked = True
                ElseIf pnlDevBalAlign.Visible Then
                    ' Balance options restore the 300 Hz setup and deviation options restore the
                    ' sine generator, the same pairing used in the non-NXDN branches of the
                    ' factory handlers.
                    If rbAutoBalU1.Checked Or rbAutoBalL1.Checked Or rbCustomBal.Checked Then
                        SendCommandToRadio("*9802", 12, Echo)
                        rb300HzModSetup.Checked = True
                        Sleep(100)
                    ElseIf rbAutoDevU1.Checked Or rbAutoDevL1.Checked Or rbCustomDev.Checked Then
                        SendCommandToRadio("*9805", 12, Echo)
                        rbSINE_GEN.Checked = True
                        Sleep(100)
                    End If
                ElseIf pnlMisc.Visible Then
                    ' Reuses the CWID amplitude button's own click logic rather than sending a
                    ' command here.
                    If rbCWID_Lvl.Checked Then btnSettingCWIDAmplitude1.PerformClick()
                End If
            End If
        End If
    End Sub

    Private Sub btnRepeaterMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepeaterMode.Click
        ' Returns the form to its first tab.
        tcMain.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Skips the radio command when the scroll did not change the value, e.g. on end-of-scroll
    ''' events.
    ''' </summary>
    Private Sub hsPwrTblPot_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsPwrTblPot.Scroll
        If e.NewValue = e.OldValue Then Return
        Me.rtbPwrTblPot.Text = e.NewValue
        Types.RadioData.FeaturesAndOptions.TX_Power = e.NewValue
        Me.rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        Me.lblSUM_TxPower.Text = Me.rtbPwrTblPot.Text
        Me.Cursor = Cursors.WaitCursor
        ' The text box value, just set from e.NewValue, is formatted by formattedHexint with width
        ' 2 and appended to "*46". The wait cursor covers the send.
        Dim CommandString = "*46" + formattedHexint(CInt(Me.rtbPwrTblPot.Text), 2)
        SendCommandToRadio(CommandString, 12, Echo)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub hsLowPwrTblPot_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsLowPwrTblPot.Scroll
        If e.NewValue = e.OldValue Then Return
        Me.rtbLowPwrTblPot.Text = e.NewValue
        Types.RadioData.FeaturesAndOptions.Low_TX_Power = e.NewValue
        Me.rtbLowPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        ' The summary label is filled from the stored Low_TX_Power rather than from the text box,
        ' unlike the high-power handler.
        Me.lblSUM_LowTxPower.Text = Types.RadioData.FeaturesAndOptions.Low_TX_Power.ToString
        Me.Cursor = Cursors.WaitCursor
        Dim CommandString = "*47" + formattedHexint(CInt(Me.rtbLowPwrTblPot.Text), 2)
        SendCommandToRadio(CommandString, 12, Echo)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub hsCustDev_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsCustDev.Scroll
        Dim CommandString As String, ByteCount As Int16

        ' Focus moves to the deviation box before the tab check, so it happens even when the
        ' handler returns early.
        If Not Me.rtbDev.Focused Then Me.rtbDev.Focus()
        ' Deviation is only sent while the second tab (index 1) is selected.
        If tcMain.SelectedIndex <> 1 Then Return
        If e.NewValue = e.OldValue Then Return
        Me.rtbDev.Text = e.NewValue

        Types.RadioData.FreqInfo.Ch0Dev = e.NewValue
        Me.rtbDev.SelectionAlignment = HorizontalAlignment.Center
        Me.Cursor = Cursors.WaitCursor
        CommandString = "*20" + formattedHexint(CInt(Me.rtbDev.Text), 2)
        ByteCount = 12
        SendCommandToRadio(CommandString, ByteCount, Echo)
        ' After sending, Ch0Dev is rewritten with the 32768 offset, e.g. 40 is stored as 32808.
        ' The custom handlers subtract it again before resending.
        Types.RadioData.FreqInfo.Ch0Dev = CDbl(Me.rtbDev.Text) + 32768
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub hsCustbal_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsCustBal.Scroll
        Dim CommandString As String, ByteCount As Int16

        If Not Me.rtbMODBAL.Focused Then Me.rtbMODBAL.Focus()
        If e.NewValue = e.OldValue Then Return
        Me.rtbMODBAL.Text = e.NewValue

        Types.RadioData.FreqInfo.Ch0Bal = e.NewValue
        Me.rtbMODBAL.SelectionAlignment = HorizontalAlignment.Center
        Me.Cursor = Cursors.WaitCursor
        CommandString = "*19" + formattedHexint(CInt(Me.rtbMODBAL.Text), 2)
        ByteCount = 12
        SendCommandToRadio(CommandString, ByteCount, Echo)
        ' Same offset rule as deviation: Ch0Bal holds the value plus 32768 once this handler has
        ' run.
        Types.RadioData.FreqInfo.Ch0Bal = CDbl(Me.rtbMODBAL.Text) + 32768
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub hsIFtrim_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsIFtrim.Scroll

        If Not Me.rtbIF_trim.Focused Then Me.rtbIF_trim.Focus()
        If e.NewValue = e.OldValue Then Return
        Me.rtbIF_trim.Text = e.NewValue

        ' IFTrim is stored with a +128 offset and the summary label subtracts it again, e.g. a
        ' value of 5 is stored as 133 and shown as 5.
        Types.RadioData.FeaturesAndOptions.IFTrim = e.NewValue + 128
        Me.lblSUM_IFtrim.Text = Types.RadioData.FeaturesAndOptions.IFTrim - 128
        Me.rtbIF_trim.SelectionAlignment = HorizontalAlignment.Center
        Me.Cursor = Cursors.WaitCursor
        ' The offset value is also what goes to the radio, so a value of 5 is sent as 133 after
        ' "*71".
        Dim CommandString = "*71" + formattedHexint((CDbl(Me.rtbIF_trim.Text) + 128), 2)
        SendCommandToRadio(CommandString, 12, Echo)
        Me.Cursor = Cursors.Default

    End Sub

#End Region

#Region "Factory"
    ''' <summary>
    ''' Runs on both check and uncheck. When checked it asks for confirmation, and on No falls back
    ''' to the upper auto balance option. On continuing, it sets no CTCSS, selects the signal setup,
    ''' and resends stored deviation then balance.
    ''' </summary>
    Private Sub rbCustomBal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomBal.CheckedChanged
        Dim CommandString As String, Resp As Int32, ByteCount As Int16

        If rbCustomBal.Checked Then

            Resp = MsgBox("Adjusting " & rbCustomBal.Text & " will remove the Auto Align values from the channel and is not recomended. Do you wish to continue?", MsgBoxStyle.YesNo, "Warning!")
            If Resp = vbNo Then

                rbCustomBal.Checked = False
                rbAutoBalU1.Checked = True
                ' The handler is also called directly with rbAutoBalU1 as sender, which it reads
                ' through sender.Checked(). Setting Checked may already have raised the same
                ' event.
                rbAutoBalU_CheckedChanged(rbAutoBalU1, New System.EventArgs)

            End If

        End If

        ' After a No answer rbCustomBal is unchecked, so execution reaches the Else branch and
        ' disables gbCustomBal.
        Me.Cursor = Cursors.WaitCursor

        If rbCustomBal.Checked Then
            gbCustomBal.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)

            ' Order is "*1700", 300 ms, signal setup, 100 ms, then "*20" deviation and "*19"
            ' balance with a 100 ms gap between them.
            CommandString = "*1700"
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            Threading.Thread.Sleep(300)           '''  no CTCSS

            If Not NXDN1031_flag Then
                CommandString = "*9802"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                rb300HzModSetup.Checked = True
                Sleep(100)      ''' 100mS Settle Time
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If

            ' Stored values carry the 32768 offset once set by the scroll handlers; strip it
            ' before sending, e.g. 32808 sends 40. Values below 32768 are sent as stored.
            Resp = Types.RadioData.FreqInfo.Ch0Dev
            If Resp >= 32768 Then Resp -= 32768

            CommandString = "*20" + formattedHexint(Resp, 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            Sleep(100)          '''' 100mSec delay

            Resp = Types.RadioData.FreqInfo.Ch0Bal
            If Resp >= 32768 Then Resp -= 32768

            CommandString = "*19" + formattedHexint(Resp, 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)

            Me.Cursor = Cursors.Default
            SetAlignFreqDisp(4)
        Else
            gbCustomBal.Enabled = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mirrors the custom balance handler but selects the sine generator setup and enables
    ''' gbCustomDEV. It does nothing while Initializing is set.
    ''' </summary>
    Private Sub rbCustomDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomDev.CheckedChanged
        If Initializing Then Return
        Dim CommandString As String, Resp As Int32, ByteCount As Int16

        If rbCustomDev.Checked Then

            Resp = MsgBox("Adjusting " & rbCustomDev.Text & " will remove the Auto Align values from the channel and is not recomended. Do you wish to continue?", MsgBoxStyle.YesNo, "Warning!")
            If Resp = vbNo Then

                rbCustomDev.Checked = False
                rbAutoBalU1.Checked = True
                ' On No this falls back to the upper auto balance option, not a deviation option.
                rbAutoBalU_CheckedChanged(rbAutoBalU1, New System.EventArgs)

            End If

        End If

        Me.Cursor = Cursors.WaitCursor

        If rbCustomDev.Checked Then
            gbCustomDEV.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)
            CommandString = "*1700"
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            Threading.Thread.Sleep(300)           '''  no CTCSS

            If Not NXDN1031_flag Then
                CommandString = "*9805"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                rbSINE_GEN.Checked = True
                Sleep(100)      ''' 100mS Settle Time
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If

            Resp = Types.RadioData.FreqInfo.Ch0Dev
            If Resp >= 32768 Then Resp -= 32768

            CommandString = "*20" + formattedHexint(Resp, 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            Sleep(100)          '''' 100mSec delay

            Resp = Types.RadioData.FreqInfo.Ch0Bal
            If Resp >= 32768 Then Resp -= 32768

            CommandString = "*19" + formattedHexint(Resp, 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            Me.Cursor = Cursors.Default
            SetAlignFreqDisp(4)
            Me.Cursor = Cursors.Default
        Else
            gbCustomDEV.Enabled = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Checking high power sends "*1700", waits 300 ms, then selects the carrier setup (or "*9804"
    ''' in NXDN mode) and enables the power group. Unchecking only disables the group.
    ''' </summary>
    Private Sub rbPower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHighPower.CheckedChanged
        Dim CommandString As String, ByteCount As Int16

        If rbHighPower.Checked Then
            Me.Cursor = Cursors.WaitCursor
            CommandString = "*1700"
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            Sleep(300)
            If Not NXDN1031_flag Then
                CommandString = "*9806"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
                rbTXCarrierMode.Checked = True
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If
            gbPower.Enabled = True
            SetAlignFreqDisp(4)
            SetFactoryAlignmentHelpRTB(sender)
        Else
            gbPower.Enabled = False
        End If
        ' This 300 ms wait runs on both check and uncheck.
        Threading.Thread.Sleep(300)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same sequence as the high-power handler, enabling gbLowPwrTblPot instead.
    ''' </summary>
    Private Sub rbLowPower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLowPower.CheckedChanged
        Dim CommandString As String, ByteCount As Int16

        If rbLowPower.Checked Then
            Me.Cursor = Cursors.WaitCursor
            CommandString = "*1700"
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            Sleep(300)
            If Not NXDN1031_flag Then
                CommandString = "*9806"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
                rbTXCarrierMode.Checked = True
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If
            gbLowPwrTblPot.Enabled = True
            SetAlignFreqDisp(4)
            SetFactoryAlignmentHelpRTB(sender)
        Else
            gbLowPwrTblPot.Enabled = False
        End If
        Threading.Thread.Sleep(300)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Upper auto deviation: selects the sine generator (or NXDN) setup, sends "*1705", waits 300
    ''' ms, then sends the stored AutoDevHigh value after "*29" and shows the RADFRQH frequency.
    ''' </summary>
    Private Sub rbAutoDevU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAutoDevU1.CheckedChanged
        Dim CommandString As String, Resp As Int32, ByteCount As Int16

        ' While btnTransmit is red, it is clicked once before the setup is changed.
        If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()
        If sender.Checked() Then

            gbAAUBE.Enabled = True
            gbADEVH1.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)

            If Not NXDN1031_flag Then                   ''''' 300 Hz / 1 KHz
                CommandString = "*9805"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                rbSINE_GEN.Checked = True
                Sleep(100)      ''' 100mS Settle Time
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If

            ' The channel command must precede the stored value; the 300 ms wait separates them.
            CommandString = "*1705"   '''' Set to High Channel (Devation)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)

            Threading.Thread.Sleep(300)
            ' CInt rounds AutoDevHigh to an integer before formatting, e.g. 40.5 becomes 40 under
            ' banker's rounding.
            Resp = CInt(Types.RadioData.FreqInfo.AutoDevHigh)
            CommandString = "*29" + formattedHexint(CInt(Resp), 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            SetAlignFreqDisp(2)
            Me.Cursor = Cursors.Default
        Else
            gbAAUBE.Enabled = False
            gbADEVH1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Upper auto balance: same sequence as upper deviation but with the 300 Hz setup, "*26" and
    ''' AutoBalHigh. It is skipped entirely while reading is set.
    ''' </summary>
    Private Sub rbAutoBalU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAutoBalU1.CheckedChanged
        Dim CommandString As String, Resp As Int32, ByteCount As Int16

        ' Returning here also skips the transmit check, so the call from the custom handlers does
        ' nothing during reading.
        If reading Then Return

        Me.Cursor = Cursors.WaitCursor

        If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()
        If sender.Checked() Then
            gbAAUBE.Enabled = True
            gbABALH1.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)

            If Not NXDN1031_flag Then               ''''' 300 Hz / 1 KHz
                CommandString = "*9802"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                rb300HzModSetup.Checked = True
                Sleep(100)      ''' 100mS Settle Time
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If

            CommandString = "*1705"   '''' Set to High Channel (Balance)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)

            Threading.Thread.Sleep(300)
            Resp = CInt(Types.RadioData.FreqInfo.AutoBalHigh)
            CommandString = "*26" + formattedHexint(CInt(Resp), 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            SetAlignFreqDisp(2)
            Me.Cursor = Cursors.Default
        Else
            gbAAUBE.Enabled = False
            gbABALH1.Enabled = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lower auto deviation: uses "*1704", "*27" and AutoDevLow, and shows the RADFRQL frequency
    ''' through setup 3.
    ''' </summary>
    Private Sub rbAutoDevL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAutoDevL1.CheckedChanged
        Dim CommandString As String, Resp As Int32, ByteCount As Int16

        If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()
        If sender.Checked() Then
            gbAALBE.Enabled = True
            gbADEVL1.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)

            If Not NXDN1031_flag Then                                 ''''' 300 Hz / 1 KHz
                CommandString = "*9805"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                rbSINE_GEN.Checked = True
                Sleep(100)      ''' 100mS Settle Time
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If

            ' "*1704" is sent where the upper handlers send "*1705".
            CommandString = "*1704"
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)

            Threading.Thread.Sleep(300)
            Resp = CInt(Types.RadioData.FreqInfo.AutoDevLow)
            CommandString = "*27" + formattedHexint(CInt(Resp), 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            SetAlignFreqDisp(3)
            Me.Cursor = Cursors.Default
        Else
            gbAALBE.Enabled = False
            gbADEVL1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Lower auto balance: 300 Hz (or NXDN) setup, then "*1704", 300 ms, then "*24" with
    ''' AutoBalLow, then the RADFRQL display.
    ''' </summary>
    Private Sub rbAutoBalL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAutoBalL1.CheckedChanged
        Dim CommandString As String, Resp As Int32, ByteCount As Int16

        If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()
        If sender.Checked() Then
            gbAALBE.Enabled = True
            gbABALL1.Enabled = True
            SetFactoryAlignmentHelpRTB(sender)

            If Not NXDN1031_flag Then                                     ''''' 300 Hz / 1 KHz
                CommandString = "*9802"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                rb300HzModSetup.Checked = True
                Sleep(100)      ''' 100mS Settle Time
            Else
                CommandString = "*9804"
                ByteCount = 12
                SendCommandToRadio(CommandString, ByteCount, Echo)
                Sleep(100)      ''' 100mS Settle Time
            End If

            CommandString = "*1704"
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)

            Threading.Thread.Sleep(300)
            ' Sent as stored, with no 32768 offset check, unlike the custom handlers.
            Resp = CInt(Types.RadioData.FreqInfo.AutoBalLow)
            CommandString = "*24" + formattedHexint(CInt(Resp), 2)
            ByteCount = 12
            SendCommandToRadio(CommandString, ByteCount, Echo)
            SetAlignFreqDisp(3)
            Me.Cursor = Cursors.Default
        Else
            gbAALBE.Enabled = False
            gbABALL1.Enabled = False
        End If

    End Sub

#End Region

#End Region

End Class
