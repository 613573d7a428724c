' Copies the settings held in RadioData, plus EEModelNum and ModelName, into the main screen's
' rich text boxes, scroll bars, combo boxes, radio buttons and summary labels.
' Globals.LoadingFormData is raised at the start and lowered only by the last statement, so it
' stays set while every control below changes. The check-box handlers are called directly so that
' their work runs even when a check state does not change. Loading also writes to RadioData:
' filter RAN values of &H41 or more become 0, and a firmware version without a dot becomes "0.0".
' Option Strict Off permits the implicit conversions used throughout, such as assigning numbers to
' Text and strings to SelectedIndex.
Option Strict Off

Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form
#Region "Update form with read data"
    ''' <summary>
    ''' Fills controls section by section from RadioData and ends by setting FWRev, so RadioData
    ''' must already hold the values read from the radio. Any exception stops the method before
    ''' LoadingFormData is cleared.
    ''' </summary>
    Private Sub LoadMainFormData()

        ' Set before any control is touched so that the whole load runs with the flag up.
        Globals.LoadingFormData = True

        'LoadToolTips is the tool tip set up for each control in the UI
        Call LoadToolTips()

        cbRepeatAll.Checked = RadioData.FeaturesAndOptions.RepeatAll
        ' WinForms raises CheckedChanged only when Checked actually changes, so the explicit call
        ' makes the handler run even when the stored value matches the current state.
        Call cbRepeatAll_CheckedChanged(cbRepeatAll, New System.EventArgs())

        chkVoiceMsgs.Checked = RadioData.FeaturesAndOptions.LowVoltMsg
        Call chkVoiceMsgs_CheckedChanged(chkVoiceMsgs, New System.EventArgs())

        'TX_TimeOut
        rtbTXTimeOutTimer.Text = RadioData.FeaturesAndOptions.TX_Timout.ToString
        rtbTXTimeOutTimer.SelectionAlignment = HorizontalAlignment.Center
        ' A stored timeout of 0 shows "No TX Timeout". For example, 5 shows "5 min", built from
        ' the text box text.
        lblSUM_TX_timeout.Text = If(RadioData.FeaturesAndOptions.TX_Timout = 0, "No TX Timeout", rtbTXTimeOutTimer.Text + " min")

        'MorseCodeTrim
        rtbMorseCodeTrim.Text = RadioData.FeaturesAndOptions.MorseCodeTrim.ToString
        rtbMorseCodeTrim.SelectionAlignment = HorizontalAlignment.Center
        ' ScrollBar.Value throws ArgumentOutOfRangeException outside Minimum..Maximum, so the
        ' stored trim must already lie inside the bar's range. The same holds for every scroll bar
        ' assignment below.
        hsMorseCodeTrim.Value = RadioData.FeaturesAndOptions.MorseCodeTrim
        lblSumMorseCodeTrim.Text = rtbMorseCodeTrim.Text
        'Morse Code ID
        rtbIDTXInterval.Text = RadioData.FeaturesAndOptions.ID_TX_Interval.ToString
        rtbIDTXInterval.SelectionAlignment = HorizontalAlignment.Center
        ' An interval of 0 shows "No CW ID TX". For example, 10 shows "CW ID TX Interval = 10
        ' min".
        lblSUM_ID_TX_Interval.Text = If(RadioData.FeaturesAndOptions.ID_TX_Interval = 0, "No CW ID TX", "CW ID TX Interval = " & CStr(RadioData.FeaturesAndOptions.ID_TX_Interval) & " min")

        'CW ID
        rtbMorseCodeID.Text = RadioData.FeaturesAndOptions.MorseCodeID
        rtbMorseCodeID.SelectionAlignment = HorizontalAlignment.Center
        lblSUM_CW_ID.Text = RadioData.FeaturesAndOptions.MorseCodeID

        'FREQLOWLIM
        rtbFREQLOWLIM.Text = RadioData.ReadOnlys.FREQLOWLIM.ToString
        rtbFREQLOWLIM.SelectionAlignment = HorizontalAlignment.Center


        'FREQHILIM
        rtbFREQHILIM.Text = RadioData.ReadOnlys.FREQHILIM.ToString
        rtbFREQHILIM.SelectionAlignment = HorizontalAlignment.Center


        'Fixed Factory Alignment Only
        'Read Only Range Information - High End
        rtbAFreqHigh.Text = RadioData.ReadOnlys.RADFRQH.ToString
        rtbAFreqHigh.SelectionAlignment = HorizontalAlignment.Center
        ' AccessibleDescription serves as the fixed caption prefix, so rebuilding the caption on
        ' every load replaces the old value and never appends to it.
        gbAAUBE.Text = gbAAUBE.AccessibleDescription & " " & RadioData.ReadOnlys.RADFRQH.ToString & " MHz"

        'Read Only Range Information - Low End
        rtbAFreqLow.Text = RadioData.ReadOnlys.RADFRQL
        rtbAFreqLow.SelectionAlignment = HorizontalAlignment.Center
        gbAALBE.Text = gbAALBE.AccessibleDescription & " " & RadioData.ReadOnlys.RADFRQL.ToString & " MHz"

        'Transmit Power Increment
        'IT IS A READ ONLY VALUE FOR THE FORMER RMU CHIP TX_Power&Step2
        '( SEE PROGRAMMER FUNCTION SCHEMATICS PAGE 6 )
        rtbPowerLevelInc.Text = RadioData.FeaturesAndOptions.TX_Power_Increment.ToString
        rtbPowerLevelInc.SelectionAlignment = HorizontalAlignment.Center


        'adev High
        rtbADEVH1.Text = RadioData.FreqInfo.AutoDevHigh.ToString
        rtbADEVH1.SelectionAlignment = HorizontalAlignment.Center
        hsADEVH1.Value = RadioData.FreqInfo.AutoDevHigh
        lblSUM_AutoDevHigh.Text = rtbADEVH1.Text

        'abal_ High
        rtbABALH.Text = RadioData.FreqInfo.AutoBalHigh.ToString
        rtbABALH.SelectionAlignment = HorizontalAlignment.Center
        hsABALH.Value = RadioData.FreqInfo.AutoBalHigh
        lblSUM_AutoBalHigh.Text = rtbABALH.Text

        'adev_low
        rtbADEVL1.Text = RadioData.FreqInfo.AutoDevLow.ToString
        rtbADEVL1.SelectionAlignment = HorizontalAlignment.Center
        hsADEVL1.Value = RadioData.FreqInfo.AutoDevLow
        lblSUM_Autodevlow.Text = rtbADEVL1.Text

        'abal_ Low
        rtbABALL1.Text = RadioData.FreqInfo.AutoBalLow.ToString
        rtbABALL1.SelectionAlignment = HorizontalAlignment.Center
        hsABALL1.Value = RadioData.FreqInfo.AutoBalLow
        lblSUM_AutoBalLow.Text = rtbABALL1.Text

        'Sub Band Radio Type
        'Radio Type
        If EEModelNum(1) = "O" Then
            rbSB_0.Checked = True
        ElseIf EEModelNum(1) = "G" Then
            rbSB_G.Checked = True
        ElseIf EEModelNum(1) = "A" Then
            rbSB_A.Checked = True
        ElseIf EEModelNum(1) = "B" Then
            rbSB_B.Checked = True
        ElseIf EEModelNum(1) = "M" Then
            rbSB_M.Checked = True
        Else
            rbSBOther.Checked = True
            rtbSubBand.Text = EEModelNum(1)
        End If

        '----------------------- Information About Your Radio ------------------------
        'Serial Number
        rtbSerNumb.Text = RadioData.ProductID.RadioSerialNum.ToString
        rtbSerNumb.SelectionAlignment = HorizontalAlignment.Center
        lbllSerialNumber.Text = RadioData.ProductID.RadioSerialNum
        lblSUM_SerialNumber.Text = RadioData.ProductID.RadioSerialNum

        'Customer ID Number
        rtbCustID.Text = RadioData.ProductID.CustomerIDNum
        lblSUM_CustomerIDNum.Text = RadioData.ProductID.CustomerIDNum

        'Firmware Version
        TxtFirmwareVersion.Text = RadioData.ProductID.FirmwareVersion

        'date code
        Dim week As Integer
        Dim year As Integer
        ' Weeks start on Monday, and week 1 is the first week with at least four days in the new
        ' year.
        week = DatePart(DateInterval.WeekOfYear, Date.Today, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
        ' DatePart Year gives the calendar year. In the first days of January the week above is
        ' the last week of the year before, so that year is taken.
        year = DatePart(DateInterval.Year, Date.Today, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
        If week > 50 And Date.Today.Month = 1 Then year -= 1

        'Year
        rtbYear.Text = year.ToString

        'Week of Year
        rtbWeek.Text = Format(week, "0#")


        '----------------------- Carrier Detect ------------------------
        'carrier detect
        btCD_CAL_LOW.Text = RadioData.FreqInfo.RxCDoff.ToString & " dbm"
        rtbRxCDoff.Text = RadioData.FreqInfo.RxCDoff.ToString
        rtbRxCDoff.SelectionAlignment = HorizontalAlignment.Center
        ' The Carrier Detect section later in this method overwrites this label with the Ch0 value
        ' and " dbm", so that later value is the one shown.
        lblSUM_CarrierDetectoff.Text = rtbRxCDoff.Text

        btCD_CAL_HI.Text = RadioData.FreqInfo.RxCDon.ToString & " dbm"
        rtbRxCDon.Text = RadioData.FreqInfo.RxCDon.ToString
        rtbRxCDon.SelectionAlignment = HorizontalAlignment.Center
        ' lblSUM_CarrierDetecton is likewise replaced later in this method, so the RxCDon text
        ' shown here does not last.
        lblSUM_CarrierDetecton.Text = rtbRxCDon.Text

        'Carrier Detect ADC Counts at high CD Setting
        lblHiCal.Text = RadioData.FreqInfo.CdhighAdcCounts.ToString

        '----------------------- Transmit Frequency Trim ------------------------
        'Tx
        rtbTXFreqTrim.Text = RadioData.FreqInfo.TxTrim.ToString
        rtbTXFreqTrim.SelectionAlignment = HorizontalAlignment.Center
        hsTXFreq1.Value = RadioData.FreqInfo.TxTrim
        lblSUM_TXTrim.Text = rtbTXFreqTrim.Text

        'Tx + C
        lblSUM_TxCplus.Text = RadioData.FreqInfo.TxCplus


        'Tx - C
        lblSUM_TxCminus.Text = RadioData.FreqInfo.TxCminus

        '----------------------- Receive Frequency Trim ------------------------
        'Rx
        rtbRXFreqTrim1.Text = RadioData.FreqInfo.RxTrim
        rtbRXFreqTrim1.SelectionAlignment = HorizontalAlignment.Center
        hsRXFreq1.Value = RadioData.FreqInfo.RxTrim
        lblSUM_Rxtrim.Text = rtbRXFreqTrim1.Text

        'Rx+C
        lblSUM_RxCplus.Text = RadioData.FreqInfo.RxCplus

        'Rx-C
        lblSUM_RxCminus.Text = RadioData.FreqInfo.RxCminus

        'If. Trim
        '-167 < if_trim < 128
        rtbIF_trim.Text = CStr(RadioData.FeaturesAndOptions.IFTrim - 128)
        rtbIF_trim.SelectionAlignment = HorizontalAlignment.Center
        ' The bar is given the same offset value, so its range must include the negative side.
        hsIFtrim.Value = RadioData.FeaturesAndOptions.IFTrim - 128
        lblSUM_IFtrim.Text = CStr(RadioData.FeaturesAndOptions.IFTrim - 128)

        '----------------------- Microsoft Standard String Versions for output ------------------------
        'TxFreq
        rtbTxFreq.Text = Strings.Left(RadioData.FreqInfo.TXFreq, 3) & "." & Strings.Right(RadioData.FreqInfo.TXFreq, 6)
        rtbTxFreq.SelectionAlignment = HorizontalAlignment.Center
        lblSUM_TxFreq.Text = rtbTxFreq.Text


        ' These captions are fixed strings, reapplied on every load.
        rbCustomDev.Text = "Deviation for repeaters TX frequency "
        rbCustomBal.Text = "Balance for repeaters TX frequency "
        gbCustomDEV.Text = "Deviation Alignment"
        gbCustomBal.Text = "Balance Alignment"

        ' The label text is its AccessibleDescription prefix, then the dotted frequency, then "
        ' MHz".
        lblTXFrequency.Text = lblTXFrequency.AccessibleDescription & rtbTxFreq.Text & " MHz"

        'Rxfreq
        rtbRxFreq.Text = Strings.Left(RadioData.FreqInfo.RXFreq, 3) & "." & Strings.Right(RadioData.FreqInfo.RXFreq, 6)
        rtbRxFreq.SelectionAlignment = HorizontalAlignment.Center
        lblSUM_RxFreq.Text = rtbRxFreq.Text

        ' The dotted receive text is parsed with CDbl and reduced by 43.65. For example,
        ' "444.100000" gives about 400.45, though Double subtraction may add rounding digits to
        ' the shown text.
        lblRXFreqTrim.Text = lblRXFreqTrim.AccessibleDescription & (CDbl(rtbRxFreq.Text) - 43.65).ToString & " MHz"

        'ALSO UPDATE Appendix Rtb now
        'New code for Custom Balance and Deviation Tabs
        rtbMODBAL.Text = (RadioData.FreqInfo.Ch0Bal Mod &H100).ToString 'Mask Off Upper Byte containing Carrier Detects
        rtbMODBAL.SelectionAlignment = HorizontalAlignment.Center
        lblSumCustomBal.Text = rtbMODBAL.Text
        ' The bar takes the same masked value as the text box, so both agree.
        hsCustBal.Value = RadioData.FreqInfo.Ch0Bal Mod &H100
        rtbDev.Text = (RadioData.FreqInfo.Ch0Dev Mod &H100).ToString 'Mask Off Upper Byte containing Carrier Detects
        rtbDev.SelectionAlignment = HorizontalAlignment.Center
        lblSumCustomDev.Text = rtbDev.Text
        ' The deviation value uses the same low-byte masking, so a stored &H0280 (640) shows and
        ' sets 128.
        hsCustDev.Value = RadioData.FreqInfo.Ch0Dev Mod &H100


        '----------------------- Transmit Power Level Pot ------------------------
        rtbPwrTblPot.Text = RadioData.FeaturesAndOptions.TX_Power.ToString
        rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        ' The power value goes straight to the bar with no masking, so it must already lie inside
        ' the bar's range.
        hsPwrTblPot.Value = RadioData.FeaturesAndOptions.TX_Power

        lblSUM_TxPower.Text = rtbPwrTblPot.Text

        'Low Power Setting
        rtbLowPwrTblPot.Text = RadioData.FeaturesAndOptions.Low_TX_Power.ToString
        rtbLowPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        hsLowPwrTblPot.Value = RadioData.FeaturesAndOptions.Low_TX_Power

        lblSUM_LowTxPower.Text = rtbLowPwrTblPot.Text

        '----------------------- Carrier Detect ------------------------

        'Carrier Detect Off Value
        rtbSQoff.Text = RadioData.FreqInfo.Ch0CarrierDetectOn.ToString
        rtbSQoff.SelectionAlignment = HorizontalAlignment.Center
        ' This replaces the summary text set in the earlier carrier detect block, adding " dbm"
        ' after the Ch0 value.
        lblSUM_CarrierDetecton.Text = rtbSQoff.Text & " dbm"

        'Carrier Detect On Value
        rtbSQon.Text = RadioData.FreqInfo.Ch0CarrierDetectOff.ToString
        rtbSQon.SelectionAlignment = HorizontalAlignment.Center
        ' This likewise replaces the earlier off summary.
        lblSUM_CarrierDetectoff.Text = rtbSQon.Text & " dbm"


        '----------------------- NXDN Options ------------------------

        'Source/Unit ID
        rtbGenUnitID.Text = RadioData.NXDNPrefs.SUID.ToString
        rtbGenUnitID.SelectionAlignment = HorizontalAlignment.Center

        ' lblSrcID mirrors the same SUID value as the text box.
        lblSrcID.Text = RadioData.NXDNPrefs.SUID.ToString

        'Filter set 1
        If RadioData.NXDNPrefs.RXRAN(0) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(0) = &H0
        End If

        ' Setting SelectedIndex selects the item, and the summary label then copies the combo's
        ' displayed text rather than the number.
        cmbRX_RAN_0.SelectedIndex = RadioData.NXDNPrefs.RXRAN(0)
        cmbRX_RAN_0.Enabled = True

        lblSUM_RX_RAN_0.Text = cmbRX_RAN_0.Text

        If RadioData.NXDNPrefs.TXRAN(0) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(0) = &H0
        End If
        cmbTX_RAN_0.SelectedIndex = RadioData.NXDNPrefs.TXRAN(0)
        lblSUM_TX_RAN_0.Text = cmbTX_RAN_0.Text

        If RadioData.NXDNPrefs.RXRAN(1) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(1) = &H0
        End If

        cmbRX_RAN_1.SelectedIndex = RadioData.NXDNPrefs.RXRAN(1)
        cmbRX_RAN_1.Enabled = True
        lblSUM_RX_RAN_1.Text = cmbRX_RAN_1.Text

        If RadioData.NXDNPrefs.TXRAN(1) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(1) = &H0
        End If
        cmbTX_RAN_1.SelectedIndex = RadioData.NXDNPrefs.TXRAN(1)
        lblSUM_TX_RAN_1.Text = cmbTX_RAN_1.Text

        ' Filter set 1 reads FilterEn(1). The RAN pair at index 0 has no enable check box in this
        ' method.
        chkFilterPair_1.Checked = RadioData.NXDNPrefs.FilterEn(1)
        ' The handler is called for the same reason as the earlier check boxes: to run even when
        ' Checked did not change.
        Call chkFilterPair_CheckedChanged(chkFilterPair_1, New System.EventArgs())
        'Filter set 2
        If RadioData.NXDNPrefs.RXRAN(2) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(2) = &H0
        End If

        cmbRX_RAN_2.SelectedIndex = RadioData.NXDNPrefs.RXRAN(2)
        cmbRX_RAN_2.Enabled = True
        lblSUM_RX_RAN_2.Text = cmbRX_RAN_2.Text

        If RadioData.NXDNPrefs.TXRAN(2) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(2) = &H0
        End If
        cmbTX_RAN_2.SelectedIndex = RadioData.NXDNPrefs.TXRAN(2)
        lblSUM_TX_RAN_2.Text = cmbTX_RAN_2.Text

        chkFilterPair_2.Checked = RadioData.NXDNPrefs.FilterEn(2)
        Call chkFilterPair_CheckedChanged(chkFilterPair_2, New System.EventArgs())
        'Filter set 3
        If RadioData.NXDNPrefs.RXRAN(3) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(3) = &H0
        End If
        ' A String is assigned to SelectedIndex here, and Option Strict Off converts it back to an
        ' integer. The result matches the other filter sets.
        cmbRX_RAN_3.SelectedIndex = RadioData.NXDNPrefs.RXRAN(3).ToString
        cmbRX_RAN_3.Enabled = True

        lblSUM_RX_RAN_3.Text = cmbRX_RAN_3.Text

        If RadioData.NXDNPrefs.TXRAN(3) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(3) = &H0
        End If
        cmbTX_RAN_3.SelectedIndex = RadioData.NXDNPrefs.TXRAN(3)
        lblSUM_TX_RAN_3.Text = cmbTX_RAN_3.Text

        chkFilterPair_3.Checked = RadioData.NXDNPrefs.FilterEn(3)
        Call chkFilterPair_CheckedChanged(chkFilterPair_3, New System.EventArgs())
        'Filter set 4
        If RadioData.NXDNPrefs.RXRAN(4) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(4) = &H0
        End If

        ' This is another string-to-index conversion like filter set 3, and the value has already
        ' been limited to below 65.
        cmbRX_RAN_4.SelectedIndex = RadioData.NXDNPrefs.RXRAN(4).ToString
        cmbRX_RAN_4.Enabled = True

        lblSUM_RX_RAN_4.Text = cmbRX_RAN_4.Text

        If RadioData.NXDNPrefs.TXRAN(4) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(4) = &H0
        End If
        cmbTX_RAN_4.SelectedIndex = RadioData.NXDNPrefs.TXRAN(4)
        lblSUM_TX_RAN_4.Text = cmbTX_RAN_4.Text

        chkFilterPair_4.Checked = RadioData.NXDNPrefs.FilterEn(4)
        Call chkFilterPair_CheckedChanged(chkFilterPair_4, New System.EventArgs())
        'Filter set 5
        If RadioData.NXDNPrefs.RXRAN(5) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(5) = &H0
        End If

        cmbRX_RAN_5.SelectedIndex = RadioData.NXDNPrefs.RXRAN(5)
        cmbRX_RAN_5.Enabled = True

        lblSUM_RX_RAN_5.Text = cmbRX_RAN_5.Text

        If RadioData.NXDNPrefs.TXRAN(5) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(5) = &H0
        End If
        cmbTX_RAN_5.SelectedIndex = RadioData.NXDNPrefs.TXRAN(5)
        lblSUM_TX_RAN_5.Text = cmbTX_RAN_5.Text

        chkFilterPair_5.Checked = RadioData.NXDNPrefs.FilterEn(5)
        Call chkFilterPair_CheckedChanged(chkFilterPair_5, New System.EventArgs())
        'Filter set 6
        If RadioData.NXDNPrefs.RXRAN(6) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(6) = &H0
        End If

        cmbRX_RAN_6.SelectedIndex = RadioData.NXDNPrefs.RXRAN(6)
        cmbRX_RAN_6.Enabled = True

        lblSUM_RX_RAN_6.Text = cmbRX_RAN_6.Text

        If RadioData.NXDNPrefs.TXRAN(6) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(6) = &H0
        End If
        cmbTX_RAN_6.SelectedIndex = RadioData.NXDNPrefs.TXRAN(6)
        lblSUM_TX_RAN_6.Text = cmbTX_RAN_6.Text

        chkFilterPair_6.Checked = RadioData.NXDNPrefs.FilterEn(6)
        Call chkFilterPair_CheckedChanged(chkFilterPair_6, New System.EventArgs())
        'Filter set 7
        If RadioData.NXDNPrefs.RXRAN(7) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(7) = &H0
        End If

        cmbRX_RAN_7.SelectedIndex = RadioData.NXDNPrefs.RXRAN(7)
        cmbRX_RAN_7.Enabled = True

        lblSUM_RX_RAN_7.Text = cmbRX_RAN_7.Text

        If RadioData.NXDNPrefs.TXRAN(7) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(7) = &H0
        End If
        cmbTX_RAN_7.SelectedIndex = RadioData.NXDNPrefs.TXRAN(7)
        lblSUM_TX_RAN_7.Text = cmbTX_RAN_7.Text

        chkFilterPair_7.Checked = RadioData.NXDNPrefs.FilterEn(7)
        Call chkFilterPair_CheckedChanged(chkFilterPair_7, New System.EventArgs())

        'Filter set 8
        If RadioData.NXDNPrefs.RXRAN(8) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(8) = &H0
        End If

        cmbRX_RAN_8.SelectedIndex = RadioData.NXDNPrefs.RXRAN(8)
        cmbRX_RAN_8.Enabled = True

        lblSUM_RX_RAN_8.Text = cmbRX_RAN_8.Text

        If RadioData.NXDNPrefs.TXRAN(8) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(8) = &H0
        End If
        cmbTX_RAN_8.SelectedIndex = RadioData.NXDNPrefs.TXRAN(8)
        lblSUM_TX_RAN_8.Text = cmbTX_RAN_8.Text

        chkFilterPair_8.Checked = RadioData.NXDNPrefs.FilterEn(8)
        Call chkFilterPair_CheckedChanged(chkFilterPair_8, New System.EventArgs())

        'Filter set 9
        If RadioData.NXDNPrefs.RXRAN(9) >= &H41 Then
            RadioData.NXDNPrefs.RXRAN(9) = &H0
        End If

        cmbRX_RAN_9.SelectedIndex = RadioData.NXDNPrefs.RXRAN(9)
        cmbRX_RAN_9.Enabled = True

        lblSUM_RX_RAN_9.Text = cmbRX_RAN_9.Text

        If RadioData.NXDNPrefs.TXRAN(9) >= &H41 Then
            RadioData.NXDNPrefs.TXRAN(9) = &H0
        End If
        cmbTX_RAN_9.SelectedIndex = RadioData.NXDNPrefs.TXRAN(9)
        lblSUM_TX_RAN_9.Text = cmbTX_RAN_9.Text

        chkFilterPair_9.Checked = RadioData.NXDNPrefs.FilterEn(9)
        Call chkFilterPair_CheckedChanged(chkFilterPair_9, New System.EventArgs())

        'Dest & Target ID
        rtbDESTID.Text = RadioData.NXDNPrefs.DestID.ToString
        lblDestID.Text = rtbDESTID.Text

        rtbDESTID.SelectionAlignment = HorizontalAlignment.Center

        'TX_RAN
        cmbTXRAN.SelectedIndex = RadioData.NXDNPrefs.TX_RAN
        lblTxRAN.Text = cmbTXRAN.Text

        'Call Type Subtag
        If RadioData.NXDNPrefs.Call_Type = &H2 Then
            rbGrp.Checked = True
            lblGRPorID.Text = "Group"
        Else
            rbID.Checked = True
            lblGRPorID.Text = "Individual"
        End If

        ' These default selections are reapplied on every load, whatever was chosen before.
        rbIF_Trim.Checked = True


        rbAutoBalU1.Checked = True
        gbABALH1.Enabled = True
        ' The help text is set for rbAutoBalU1 to match the button just checked.
        Call SetFactoryAlignmentHelpRTB(rbAutoBalU1)
        rbczero1.Checked = True

        ' The ID labels are fixed strings with a leading space and do not come from RadioData.
        lblSUM_FCCID.Text = " AIERIT44-465"
        lblICID.Text = " 1084A-RIT44465"

        Dim Month1 As String
        Dim Day1 As String
        Dim Year1 As String
        Dim work1 As Double
        Dim work2 As Integer
        ' EEDLFW is split as M * 1,000,000 + D * 10,000 + Y, the form RadioDataToOutbuf writes. For
        ' example, 12042026 gives month 12, then remainder 42026 gives day 4 and year 2026, shown
        ' as "12/4/2026". Nothing is zero-padded.
        work1 = Int(RadioData.Hidden.EEDLFW / 1000000)
        Month1 = work1.ToString
        ' Under Option Strict Off, the Double result is stored into the Integer work2 implicitly.
        ' It holds day and year together, such as 42026.
        work2 = RadioData.Hidden.EEDLFW - (CDbl(Month1) * 1000000)
        work1 = Int(work2 / 10000)
        Day1 = work1.ToString
        work1 = work2 - (CDbl(Day1) * 10000)
        Year1 = work1.ToString
        lblSUM_DateLastProgrammed.Text = Month1 & "/" & Day1 & "/" & Year1


        'Model Name  i.e. RIii
        lblSUM_Model.Text = ModelName

        'Date of Manufacturer
        lblSUM_DOM.Text = " 20" & RadioData.ReadOnlys.EEDOMYR & " week " & RadioData.ReadOnlys.EEDOMWK

        ' This label takes the firmware string before the dot check below, so it shows the raw
        ' value even when that value is later replaced with "0.0".
        lblSUM_FirmwareVersion.Text = RadioData.ProductID.FirmwareVersion

        'Firmware Revision Byte
        If InStr(RadioData.ProductID.FirmwareVersion, ".") = False Then
            RadioData.ProductID.FirmwareVersion = "0.0"
        End If

        ' FWRev gets the numeric version, such as 1.5 from "1.5". Text that contains a dot but is
        ' still not a number, such as "1.2.3", makes CSng throw.
        FWRev = CSng(RadioData.ProductID.FirmwareVersion)

        ' The flag is cleared only here, after every control has been filled.
        LoadingFormData = False ' All formData loaded

    End Sub
#End Region

End Class
