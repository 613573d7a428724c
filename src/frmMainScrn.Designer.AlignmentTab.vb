Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAlignmentTab()
        Me.rbID.Text = "Individual"
        Me.rbID.UseVisualStyleBackColor = True
        '
        'rbGrp
        '
        Me.rbGrp.AutoSize = True
        ' At x 165 this button sits in the same column as rtbDESTID, rtbMorseCodeID,
        ' rtbTXTimeOutTimer and rtbIDTXInterval, so the Individual/Group choice lines up with the
        ' typed values.
        Me.rbGrp.Location = New System.Drawing.Point(165, 108)
        Me.rbGrp.Name = "rbGrp"
        ' With AutoSize on, WinForms works out the size from the text and font at run time. This
        ' stored 55 by 19 only records the last layout, and editing it has no lasting effect.
        Me.rbGrp.Size = New System.Drawing.Size(55, 19)
        Me.rbGrp.TabIndex = 5
        Me.rbGrp.Text = "Group"
        Me.rbGrp.UseVisualStyleBackColor = True
        '
        'rtbDESTID
        '
        Me.rtbDESTID.AccessibleName = "rtbDESTID"
        Me.rtbDESTID.Location = New System.Drawing.Point(165, 70)
        ' Five characters is the digit count of the upper bound 65519 in the Tag below, so the
        ' longest in-range value just fits.
        Me.rtbDESTID.MaxLength = 5
        Me.rtbDESTID.Name = "rtbDESTID"
        Me.rtbDESTID.Size = New System.Drawing.Size(59, 21)
        Me.rtbDESTID.TabIndex = 6
        ' The Tag holds a type letter, a lower bound and an upper bound, each followed by "|".
        ' Here they are 1 and 65519. The numeric boxes on this tab all use this layout.
        Me.rtbDESTID.Tag = "I|1|65519|"
        Me.rtbDESTID.Text = ""
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        ' y 73 is 3 pixels below rtbDESTID at y 70. A 15-pixel label against a 21-pixel box is
        ' centred by (21 - 15) / 2 = 3, and the other label and box pairs on this tab use the same
        ' offset.
        Me.Label45.Location = New System.Drawing.Point(6, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(98, 15)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "Destination ID"
        '
        'lblSUID
        '
        Me.lblSUID.AutoSize = True
        Me.lblSUID.Location = New System.Drawing.Point(6, 21)
        Me.lblSUID.Name = "lblSUID"
        Me.lblSUID.Size = New System.Drawing.Size(49, 15)
        Me.lblSUID.TabIndex = 8
        Me.lblSUID.Text = "Unit ID"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 47)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(42, 15)
        Me.Label43.TabIndex = 9
        Me.Label43.Text = "TX RAN"
        '
        'btnSendMorseCode
        '
        Me.btnSendMorseCode.Location = New System.Drawing.Point(281, 40)
        Me.btnSendMorseCode.Name = "btnSendMorseCode"
        Me.btnSendMorseCode.Size = New System.Drawing.Size(90, 28)
        Me.btnSendMorseCode.TabIndex = 10
        Me.btnSendMorseCode.Text = "Send CW ID"
        Me.btnSendMorseCode.UseVisualStyleBackColor = True
        '
        'LblTXTimeOutTimerUnits
        '
        Me.LblTXTimeOutTimerUnits.AutoSize = True
        ' x 230 leaves 6 pixels after rtbTXTimeOutTimer, which ends at 165 + 59 = 224, so "min"
        ' reads as a suffix of the typed value. LblIDTXIntervalUnits repeats the same offset for
        ' rtbIDTXInterval.
        Me.LblTXTimeOutTimerUnits.Location = New System.Drawing.Point(230, 21)
        Me.LblTXTimeOutTimerUnits.Name = "LblTXTimeOutTimerUnits"
        Me.LblTXTimeOutTimerUnits.Size = New System.Drawing.Size(21, 15)
        Me.LblTXTimeOutTimerUnits.TabIndex = 11
        Me.LblTXTimeOutTimerUnits.Text = "min"
        '
        'LblMorseCodeID
        '
        Me.LblMorseCodeID.AutoSize = True
        Me.LblMorseCodeID.Location = New System.Drawing.Point(6, 47)
        Me.LblMorseCodeID.Name = "LblMorseCodeID"
        Me.LblMorseCodeID.Size = New System.Drawing.Size(91, 15)
        Me.LblMorseCodeID.TabIndex = 12
        Me.LblMorseCodeID.Text = "Morse Code ID"
        '
        'LblIDTXInterval
        '
        Me.LblIDTXInterval.AutoSize = True
        Me.LblIDTXInterval.Location = New System.Drawing.Point(6, 73)
        Me.LblIDTXInterval.Name = "LblIDTXInterval"
        Me.LblIDTXInterval.Size = New System.Drawing.Size(119, 15)
        Me.LblIDTXInterval.TabIndex = 13
        Me.LblIDTXInterval.Text = "CW ID TX Interval"
        '
        'LblIDTXIntervalUnits
        '
        Me.LblIDTXIntervalUnits.AutoSize = True
        Me.LblIDTXIntervalUnits.Location = New System.Drawing.Point(230, 73)
        Me.LblIDTXIntervalUnits.Name = "LblIDTXIntervalUnits"
        Me.LblIDTXIntervalUnits.Size = New System.Drawing.Size(21, 15)
        Me.LblIDTXIntervalUnits.TabIndex = 14
        Me.LblIDTXIntervalUnits.Text = "min"
        '
        'LblTXTimeOutTimer
        '
        Me.LblTXTimeOutTimer.AutoSize = True
        Me.LblTXTimeOutTimer.Location = New System.Drawing.Point(6, 21)
        Me.LblTXTimeOutTimer.Name = "LblTXTimeOutTimer"
        Me.LblTXTimeOutTimer.Size = New System.Drawing.Size(119, 15)
        Me.LblTXTimeOutTimer.TabIndex = 15
        Me.LblTXTimeOutTimer.Text = "TX Time Out Timer"
        '
        'rtbMorseCodeID
        '
        Me.rtbMorseCodeID.AccessibleName = "rtbMorseCodeID"
        Me.rtbMorseCodeID.Location = New System.Drawing.Point(165, 44)
        ' This box has no Tag, unlike the numeric boxes on this tab, so it carries no bounds. Only
        ' the nine-character MaxLength limits what can be typed.
        Me.rtbMorseCodeID.MaxLength = 9
        Me.rtbMorseCodeID.Name = "rtbMorseCodeID"
        Me.rtbMorseCodeID.Size = New System.Drawing.Size(100, 21)
        Me.rtbMorseCodeID.TabIndex = 16
        Me.rtbMorseCodeID.Text = ""
        '
        'rtbTXTimeOutTimer
        '
        Me.rtbTXTimeOutTimer.AccessibleName = "rtbTXTimeOutTimer"
        Me.rtbTXTimeOutTimer.Location = New System.Drawing.Point(165, 18)
        Me.rtbTXTimeOutTimer.MaxLength = 4
        Me.rtbTXTimeOutTimer.Name = "rtbTXTimeOutTimer"
        Me.rtbTXTimeOutTimer.Size = New System.Drawing.Size(59, 21)
        Me.rtbTXTimeOutTimer.TabIndex = 17
        ' Both time boxes carry the bounds 0 and 34. MaxLength 4 lets up to four characters be
        ' typed, so the length limit by itself doesn't hold a value to that range.
        Me.rtbTXTimeOutTimer.Tag = "I|0|34|"
        Me.rtbTXTimeOutTimer.Text = ""
        '
        'rtbIDTXInterval
        '
        Me.rtbIDTXInterval.AccessibleName = "rtbIDTXInterval"
        Me.rtbIDTXInterval.Location = New System.Drawing.Point(165, 70)
        Me.rtbIDTXInterval.MaxLength = 4
        Me.rtbIDTXInterval.Name = "rtbIDTXInterval"
        Me.rtbIDTXInterval.Size = New System.Drawing.Size(59, 21)
        Me.rtbIDTXInterval.TabIndex = 18
        Me.rtbIDTXInterval.Tag = "I|0|34|"
        Me.rtbIDTXInterval.Text = ""
        '
        'LblCustomerID
        '
        Me.LblCustomerID.AutoSize = True
        Me.LblCustomerID.Location = New System.Drawing.Point(6, 38)
        Me.LblCustomerID.Name = "LblCustomerID"
        Me.LblCustomerID.Size = New System.Drawing.Size(77, 15)
        ' Tabbing skips labels, and no label on this tab has a mnemonic character. The TabIndex
        ' values 130 to 134 on these labels therefore don't change which input receives focus
        ' next.
        Me.LblCustomerID.TabIndex = 130
        Me.LblCustomerID.Text = "Customer ID"
        '
        'LblRXUnits
        '
        Me.LblRXUnits.AutoSize = True
        ' Both "MHz" labels sit at x 343, forming one column to the right of the frequency values
        ' on rows y 67 and y 90. Those rows match LblRptTXFreq and LblRptRXFreq at the left edge.
        Me.LblRXUnits.Location = New System.Drawing.Point(343, 90)
        Me.LblRXUnits.Name = "LblRXUnits"
        Me.LblRXUnits.Size = New System.Drawing.Size(21, 15)
        Me.LblRXUnits.TabIndex = 131
        Me.LblRXUnits.Text = "MHz"
        '
        'LblTXUnits
        '
        Me.LblTXUnits.AutoSize = True
        Me.LblTXUnits.Location = New System.Drawing.Point(343, 67)
        Me.LblTXUnits.Name = "LblTXUnits"
        Me.LblTXUnits.Size = New System.Drawing.Size(21, 15)
        Me.LblTXUnits.TabIndex = 132
        Me.LblTXUnits.Text = "MHz"
        '
        'LblRptRXFreq
        '
        Me.LblRptRXFreq.AutoSize = True
        Me.LblRptRXFreq.Location = New System.Drawing.Point(6, 90)
        Me.LblRptRXFreq.Name = "LblRptRXFreq"
        Me.LblRptRXFreq.Size = New System.Drawing.Size(182, 15)
        Me.LblRptRXFreq.TabIndex = 133
        Me.LblRptRXFreq.Text = "Repeater Receive Frequency"
        '
        'LblRptTXFreq
        '
        Me.LblRptTXFreq.AutoSize = True
        Me.LblRptTXFreq.Location = New System.Drawing.Point(6, 67)
        Me.LblRptTXFreq.Name = "LblRptTXFreq"
        Me.LblRptTXFreq.Size = New System.Drawing.Size(189, 15)
        Me.LblRptTXFreq.TabIndex = 134
        Me.LblRptTXFreq.Text = "Repeater Transmit Frequency"
        '
        'tpAutoAlignment
        '
        Me.tpAutoAlignment.Controls.Add(Me.pnlTuneSel)
        Me.tpAutoAlignment.Controls.Add(Me.flpAlignment)
        Me.tpAutoAlignment.Controls.Add(Me.lblRXFreqTrim)
        Me.tpAutoAlignment.Controls.Add(Me.gbModemProtocol2)
        Me.tpAutoAlignment.Controls.Add(Me.lblTXFrequency)
        Me.tpAutoAlignment.Controls.Add(Me.btnAlignmentMode)
        ' On this 754 by 438 page, pnlTuneSel (x 3 to 143) and flpAlignment (x 148 to 748) sit
        ' side by side with a 5-pixel gap. Both end at y 104 + 330 = 434, inside the page height.
        Me.tpAutoAlignment.Location = New System.Drawing.Point(4, 24)
        Me.tpAutoAlignment.Name = "tpAutoAlignment"
        Me.tpAutoAlignment.Size = New System.Drawing.Size(754, 438)
        Me.tpAutoAlignment.TabIndex = 11
        Me.tpAutoAlignment.Text = "Alignment"
        Me.tpAutoAlignment.BackColor = System.Drawing.SystemColors.Control
        '
        'pnlTuneSel
        '
        Me.pnlTuneSel.Controls.Add(Me.btnFrequency)
        Me.pnlTuneSel.Controls.Add(Me.btnDevBal)
        Me.pnlTuneSel.Controls.Add(Me.btnCD_Cal)
        Me.pnlTuneSel.Controls.Add(Me.btnMisc)
        Me.pnlTuneSel.Controls.Add(Me.btnRepeaterMode)
        Me.pnlTuneSel.Controls.Add(Me.btnRecallAux)
        Me.pnlTuneSel.Controls.Add(Me.btnTuneHelp)
        ' The seven buttons go down in steps of 42 pixels (36 high plus a 6-pixel gap) from y 5.
        ' The last one, btnTuneHelp, ends at 257 + 36 = 293, inside this panel's 330-pixel height.
        Me.pnlTuneSel.Location = New System.Drawing.Point(3, 104)
        Me.pnlTuneSel.Name = "pnlTuneSel"
        Me.pnlTuneSel.Size = New System.Drawing.Size(140, 330)
        Me.pnlTuneSel.TabIndex = 0
        '
        'btnCD_Cal
        '
        Me.btnCD_Cal.AccessibleDescription = "Carrier Detect Calibration"
        Me.btnCD_Cal.Location = New System.Drawing.Point(5, 89)
        Me.btnCD_Cal.Name = "btnCD_Cal"
        Me.btnCD_Cal.Size = New System.Drawing.Size(130, 36)
        ' btnCD_Cal has TabIndex 0 while btnFrequency above it has 1. Tab therefore visits the
        ' carrier-detect button first, even though it is third from the top.
        Me.btnCD_Cal.TabIndex = 0
        Me.btnCD_Cal.Text = "Carrier Detect"
        Me.btnCD_Cal.UseVisualStyleBackColor = True
        '
        'btnFrequency
        '
        Me.btnFrequency.Location = New System.Drawing.Point(5, 5)
        Me.btnFrequency.Name = "btnFrequency"
        Me.btnFrequency.Size = New System.Drawing.Size(130, 36)
        Me.btnFrequency.TabIndex = 1
        Me.btnFrequency.Text = "Frequency / Power"
        Me.btnFrequency.UseVisualStyleBackColor = True
        '
        'btnDevBal
        '
        Me.btnDevBal.Location = New System.Drawing.Point(5, 47)
        Me.btnDevBal.Name = "btnDevBal"
        Me.btnDevBal.Size = New System.Drawing.Size(130, 36)
        Me.btnDevBal.TabIndex = 2
        Me.btnDevBal.Text = "Deviation / Balance"
        Me.btnDevBal.UseVisualStyleBackColor = True
        '
        'btnMisc
        '
        Me.btnMisc.Location = New System.Drawing.Point(5, 131)
        Me.btnMisc.Name = "btnMisc"
        Me.btnMisc.Size = New System.Drawing.Size(130, 36)
        Me.btnMisc.TabIndex = 3
        Me.btnMisc.Text = "IF Trim / CWID"
        Me.btnMisc.UseVisualStyleBackColor = True
        '
        'btnRepeaterMode
        '
        Me.btnRepeaterMode.Location = New System.Drawing.Point(5, 173)
        Me.btnRepeaterMode.Name = "btnRepeaterMode"
        Me.btnRepeaterMode.Size = New System.Drawing.Size(130, 36)
        Me.btnRepeaterMode.TabIndex = 4
        Me.btnRepeaterMode.Text = "Repeater Mode"
        Me.btnRepeaterMode.UseVisualStyleBackColor = True
        '
        'btnRecallAux
        '
        Me.btnRecallAux.Location = New System.Drawing.Point(5, 215)
        Me.btnRecallAux.Name = "btnRecallAux"
        Me.btnRecallAux.Size = New System.Drawing.Size(130, 36)
        Me.btnRecallAux.TabIndex = 5
        ' Clicking this button runs btnRecallAux_Click. That handler asks for OK in a
        ' critical-style box, sends "*10" only on OK, and reports failure if the reply contains
        ' "NO".
        Me.btnRecallAux.Text = "Factory Tuning"
        Me.btnRecallAux.UseVisualStyleBackColor = True
        '
        'btnTuneHelp
        '
        Me.btnTuneHelp.Location = New System.Drawing.Point(5, 257)
        Me.btnTuneHelp.Name = "btnTuneHelp"
        Me.btnTuneHelp.Size = New System.Drawing.Size(130, 36)
        Me.btnTuneHelp.TabIndex = 6
        Me.btnTuneHelp.Text = "Help"
        Me.btnTuneHelp.UseVisualStyleBackColor = True
        '
        'flpAlignment
        '
        Me.flpAlignment.Controls.Add(Me.pnlFreqAlign)
        Me.flpAlignment.Controls.Add(Me.pnlDevBalAlign)
        Me.flpAlignment.Controls.Add(Me.pnlCD_Cal)
        Me.flpAlignment.Controls.Add(Me.pnlMisc)
        ' A FlowLayoutPanel positions its children itself, so the Location (3, 3) given to each of
        ' the four panels is replaced during layout. Invisible children are skipped in the flow,
        ' so whichever panel is visible takes the first slot.
        Me.flpAlignment.Location = New System.Drawing.Point(148, 104)
        Me.flpAlignment.Name = "flpAlignment"
        ' Each panel is 590 by 320. With the default 3-pixel margin on every side it needs 596 by
        ' 326, which fits inside this 600 by 330 area, so one visible panel never wraps to a
        ' second row.
        Me.flpAlignment.Size = New System.Drawing.Size(600, 330)
        Me.flpAlignment.TabIndex = 1
        '
        'pnlFreqAlign
        '
        Me.pnlFreqAlign.Controls.Add(Me.rbczero1)
        ' All six radio buttons added here share pnlFreqAlign as their parent. WinForms treats
        ' them as one exclusive group, so checking any one clears the other five.
        Me.pnlFreqAlign.Controls.Add(Me.rbCplus1)
        Me.pnlFreqAlign.Controls.Add(Me.rbCminus1)
        Me.pnlFreqAlign.Controls.Add(Me.rbCentrFreq)
        Me.pnlFreqAlign.Controls.Add(Me.rbHighPower)
        Me.pnlFreqAlign.Controls.Add(Me.rbLowPower)
        Me.pnlFreqAlign.Controls.Add(Me.gbCtrim1)
        Me.pnlFreqAlign.Controls.Add(Me.gbPower)
        Me.pnlFreqAlign.Controls.Add(Me.gbLowPwrTblPot)
        Me.pnlFreqAlign.Location = New System.Drawing.Point(3, 3)
        Me.pnlFreqAlign.Name = "pnlFreqAlign"
        Me.pnlFreqAlign.Size = New System.Drawing.Size(590, 320)
        ' This panel leaves Visible at its default of True. The other three start hidden, so this
        ' one is the panel shown when the tab first opens.
        Me.pnlFreqAlign.TabIndex = 0
        '
        'rbCentrFreq
        '
        Me.rbCentrFreq.AccessibleDescription = "Centre Frequency Trim"
        Me.rbCentrFreq.AutoSize = True
        ' The trim choices run down in 25-pixel steps (10, 35, 60, 85) beside gbCtrim1. The two
        ' power choices follow at 120 and 145, beside the power adjust boxes.
        Me.rbCentrFreq.Location = New System.Drawing.Point(10, 85)
        Me.rbCentrFreq.Name = "rbCentrFreq"
        Me.rbCentrFreq.Size = New System.Drawing.Size(132, 19)
        Me.rbCentrFreq.TabIndex = 0
        Me.rbCentrFreq.Text = "Centre Frequency"
        Me.rbCentrFreq.UseVisualStyleBackColor = True
        '
        'rbLowPower
        '
        Me.rbLowPower.AccessibleDescription = "TX Power"
        Me.rbLowPower.AutoSize = True
        Me.rbLowPower.Location = New System.Drawing.Point(10, 145)
        Me.rbLowPower.Name = "rbLowPower"
        Me.rbLowPower.Size = New System.Drawing.Size(83, 19)
        Me.rbLowPower.TabIndex = 1
        Me.rbLowPower.Text = "Low Power"
        Me.rbLowPower.UseVisualStyleBackColor = True
        '
        'gbLowPwrTblPot
        '
        Me.gbLowPwrTblPot.Controls.Add(Me.rtbLowPwrTblPot)
        Me.gbLowPwrTblPot.Controls.Add(Me.hsLowPwrTblPot)
        ' While this group box is disabled, everything inside it ignores input. A child control is
        ' only usable when it and every container above it are enabled.
        Me.gbLowPwrTblPot.Enabled = False
        Me.gbLowPwrTblPot.Location = New System.Drawing.Point(170, 200)
        Me.gbLowPwrTblPot.Name = "gbLowPwrTblPot"
        Me.gbLowPwrTblPot.Size = New System.Drawing.Size(400, 55)
        Me.gbLowPwrTblPot.TabIndex = 2
        Me.gbLowPwrTblPot.TabStop = False
        Me.gbLowPwrTblPot.Text = "Low Power Adjust"
        '
        'rtbLowPwrTblPot
        '
        Me.rtbLowPwrTblPot.AccessibleName = "rtbPwrTblPot"
        ' The text box starts at x 300, 10 pixels after the scroll bar ends at 10 + 280 = 290.
        ' Every 400-wide adjust box on this tab uses the same layout.
        Me.rtbLowPwrTblPot.Location = New System.Drawing.Point(300, 19)
        Me.rtbLowPwrTblPot.MaxLength = 3
        Me.rtbLowPwrTblPot.Name = "rtbLowPwrTblPot"
        Me.rtbLowPwrTblPot.Size = New System.Drawing.Size(60, 21)
        Me.rtbLowPwrTblPot.TabIndex = 3
        ' The Tag bounds 0 and 255 match the scroll bar's Minimum and Maximum. MaxLength 3 is the
        ' digit count of 255, so the box and the bar cover the same values.
        Me.rtbLowPwrTblPot.Tag = "I|0|255|"
        Me.rtbLowPwrTblPot.Text = ""
        '
        'hsLowPwrTblPot
        '
        Me.hsLowPwrTblPot.LargeChange = 1
        Me.hsLowPwrTblPot.Location = New System.Drawing.Point(10, 22)
        Me.hsLowPwrTblPot.Maximum = 255
        Me.hsLowPwrTblPot.Minimum = 0
        Me.hsLowPwrTblPot.Name = "hsLowPwrTblPot"
        Me.hsLowPwrTblPot.Size = New System.Drawing.Size(280, 18)
        Me.hsLowPwrTblPot.TabIndex = 4
        '
        'rbczero1
        '
        Me.rbczero1.AccessibleDescription = "Factory Frequency Trim"
        ' rbczero1, rbCplus1 and rbCminus1 share the description "Factory Frequency Trim". An
        ' accessibility client gets the same description for all three, and only their texts C0,
        ' C+ and C- tell them apart.
        Me.rbczero1.AutoSize = True
        Me.rbczero1.Location = New System.Drawing.Point(10, 10)
        Me.rbczero1.Name = "rbczero1"
        Me.rbczero1.Size = New System.Drawing.Size(34, 19)
        Me.rbczero1.TabIndex = 5
        Me.rbczero1.Text = "C0"
        Me.rbczero1.UseVisualStyleBackColor = True
        '
        'rbHighPower
        '
        Me.rbHighPower.AccessibleDescription = "TX Power"
        Me.rbHighPower.AutoSize = True
        Me.rbHighPower.Location = New System.Drawing.Point(10, 120)
        Me.rbHighPower.Name = "rbHighPower"
        Me.rbHighPower.Size = New System.Drawing.Size(90, 19)
        Me.rbHighPower.TabIndex = 6
        Me.rbHighPower.Text = "High Power"
        Me.rbHighPower.UseVisualStyleBackColor = True
        '
        'rbCplus1
        '
        Me.rbCplus1.AccessibleDescription = "Factory Frequency Trim"
        Me.rbCplus1.AutoSize = True
        Me.rbCplus1.Location = New System.Drawing.Point(10, 35)
        Me.rbCplus1.Name = "rbCplus1"
        Me.rbCplus1.Size = New System.Drawing.Size(34, 19)
        Me.rbCplus1.TabIndex = 7
        Me.rbCplus1.Text = "C+"
        Me.rbCplus1.UseVisualStyleBackColor = True
        '
        'rbCminus1
        '
        Me.rbCminus1.AccessibleDescription = "Factory Frequency Trim"
        Me.rbCminus1.AutoSize = True
        Me.rbCminus1.Location = New System.Drawing.Point(10, 60)
        Me.rbCminus1.Name = "rbCminus1"
        Me.rbCminus1.Size = New System.Drawing.Size(34, 19)
        Me.rbCminus1.TabIndex = 8
        Me.rbCminus1.Text = "C-"
        Me.rbCminus1.UseVisualStyleBackColor = True
        '
        'gbCtrim1
        '
        Me.gbCtrim1.Controls.Add(Me.gbRxTrim1)
        Me.gbCtrim1.Controls.Add(Me.gbTxTrim1)
        ' gbTxTrim1 inside this box is also disabled on its own. Enabling gbCtrim1 therefore makes
        ' only the receive trim usable, and the transmit trim stays locked until gbTxTrim1 is
        ' enabled as well.
        Me.gbCtrim1.Enabled = False
        Me.gbCtrim1.Location = New System.Drawing.Point(170, 5)
        Me.gbCtrim1.Name = "gbCtrim1"
        Me.gbCtrim1.Size = New System.Drawing.Size(400, 130)
        Me.gbCtrim1.TabIndex = 9
        Me.gbCtrim1.TabStop = False
        Me.gbCtrim1.Text = "Frequency Trim"
        '
        'gbRxTrim1
        '
        Me.gbRxTrim1.Controls.Add(Me.hsRXFreq1)
        Me.gbRxTrim1.Controls.Add(Me.rtbRXFreqTrim1)
        ' gbRxTrim1 at y 18 and gbTxTrim1 at y 72 are stacked inside gbCtrim1. The lower one ends
        ' at 72 + 50 = 122, leaving 8 pixels before the 130-pixel bottom.
        Me.gbRxTrim1.Location = New System.Drawing.Point(10, 18)
        Me.gbRxTrim1.Name = "gbRxTrim1"
        Me.gbRxTrim1.Size = New System.Drawing.Size(380, 50)
        Me.gbRxTrim1.TabIndex = 10
        Me.gbRxTrim1.TabStop = False
        Me.gbRxTrim1.Text = "Receive Trim"
        '
        'hsRXFreq1
        '
        Me.hsRXFreq1.LargeChange = 1
        Me.hsRXFreq1.Location = New System.Drawing.Point(10, 22)
        ' -128 to 127 is the signed byte range, and the paired text box Tag "I|-128|127|" gives
        ' the same bounds. With LargeChange 1, scrolling can reach the top value 127 itself.
        Me.hsRXFreq1.Maximum = 127
        Me.hsRXFreq1.Minimum = -128
        Me.hsRXFreq1.Name = "hsRXFreq1"
        Me.hsRXFreq1.Size = New System.Drawing.Size(280, 18)
        Me.hsRXFreq1.TabIndex = 11
        '
        'rtbRXFreqTrim1
        '
        Me.rtbRXFreqTrim1.AccessibleName = "rtbFreqTrim1"
        Me.rtbRXFreqTrim1.Location = New System.Drawing.Point(300, 19)
        ' Four characters is the length of "-128", the longest value in the Tag's range.
        Me.rtbRXFreqTrim1.MaxLength = 4
        Me.rtbRXFreqTrim1.Name = "rtbRXFreqTrim1"
        Me.rtbRXFreqTrim1.Size = New System.Drawing.Size(60, 21)
        Me.rtbRXFreqTrim1.TabIndex = 12
        Me.rtbRXFreqTrim1.Tag = "I|-128|127|"
        Me.rtbRXFreqTrim1.Text = ""
        '
        'gbTxTrim1
        '
        Me.gbTxTrim1.Controls.Add(Me.hsTXFreq1)
        Me.gbTxTrim1.Controls.Add(Me.rtbTXFreqTrim)
        Me.gbTxTrim1.Enabled = False
        Me.gbTxTrim1.Location = New System.Drawing.Point(10, 72)
        Me.gbTxTrim1.Name = "gbTxTrim1"
        Me.gbTxTrim1.Size = New System.Drawing.Size(380, 50)
        Me.gbTxTrim1.TabIndex = 13
        Me.gbTxTrim1.TabStop = False
        Me.gbTxTrim1.Text = "Transmit Trim"
        '
        'hsTXFreq1
        '
        Me.hsTXFreq1.LargeChange = 1
        Me.hsTXFreq1.Location = New System.Drawing.Point(10, 22)
        Me.hsTXFreq1.Maximum = 127
        Me.hsTXFreq1.Minimum = -128
        Me.hsTXFreq1.Name = "hsTXFreq1"
        Me.hsTXFreq1.Size = New System.Drawing.Size(280, 18)
        Me.hsTXFreq1.TabIndex = 14
        '
        'rtbTXFreqTrim
        '
        Me.rtbTXFreqTrim.AccessibleName = "rtbFreqTrim1"
        Me.rtbTXFreqTrim.Location = New System.Drawing.Point(300, 19)
        Me.rtbTXFreqTrim.MaxLength = 4
        Me.rtbTXFreqTrim.Name = "rtbTXFreqTrim"
        Me.rtbTXFreqTrim.Size = New System.Drawing.Size(60, 21)
        Me.rtbTXFreqTrim.TabIndex = 15
        Me.rtbTXFreqTrim.Tag = "I|-128|127|"
        Me.rtbTXFreqTrim.Text = ""
        '
        'gbPower
        '
        Me.gbPower.Controls.Add(Me.rtbPwrTblPot)
        Me.gbPower.Controls.Add(Me.hsPwrTblPot)
        Me.gbPower.Enabled = False
        ' Like gbLowPwrTblPot, this box starts disabled. At y 140 it sits between the trim box,
        ' which ends at 5 + 130 = 135, and gbLowPwrTblPot at y 200.
        Me.gbPower.Location = New System.Drawing.Point(170, 140)
        Me.gbPower.Name = "gbPower"
        Me.gbPower.Size = New System.Drawing.Size(400, 55)
        Me.gbPower.TabIndex = 16
        Me.gbPower.TabStop = False
        Me.gbPower.Text = "High Power Adjust"
        '
        'rtbPwrTblPot
        '
        Me.rtbPwrTblPot.AccessibleName = "rtbPwrTblPot"
        Me.rtbPwrTblPot.Location = New System.Drawing.Point(300, 19)
        Me.rtbPwrTblPot.MaxLength = 3
        Me.rtbPwrTblPot.Name = "rtbPwrTblPot"
        Me.rtbPwrTblPot.Size = New System.Drawing.Size(60, 21)
        Me.rtbPwrTblPot.TabIndex = 17
        Me.rtbPwrTblPot.Tag = "I|0|255|"
        Me.rtbPwrTblPot.Text = ""
        '
        'hsPwrTblPot
        '
        Me.hsPwrTblPot.LargeChange = 1
        Me.hsPwrTblPot.Location = New System.Drawing.Point(10, 22)
        Me.hsPwrTblPot.Maximum = 255
        Me.hsPwrTblPot.Minimum = 0
        Me.hsPwrTblPot.Name = "hsPwrTblPot"
        Me.hsPwrTblPot.Size = New System.Drawing.Size(280, 18)
        Me.hsPwrTblPot.TabIndex = 18
        '
        'pnlDevBalAlign
        '
        Me.pnlDevBalAlign.Controls.Add(Me.rbAutoBalU1)
        ' These six radio buttons form one group, separate from the group in pnlFreqAlign because
        ' their parent is different. Choosing one clears only the others in this panel.
        Me.pnlDevBalAlign.Controls.Add(Me.rbAutoDevU1)
        Me.pnlDevBalAlign.Controls.Add(Me.rbAutoBalL1)
        Me.pnlDevBalAlign.Controls.Add(Me.rbAutoDevL1)
        Me.pnlDevBalAlign.Controls.Add(Me.rbCustomBal)
        Me.pnlDevBalAlign.Controls.Add(Me.rbCustomDev)
        Me.pnlDevBalAlign.Controls.Add(Me.gbAAUBE)
        Me.pnlDevBalAlign.Controls.Add(Me.gbAALBE)
        Me.pnlDevBalAlign.Controls.Add(Me.gbCustomDEV)
        Me.pnlDevBalAlign.Controls.Add(Me.gbCustomBal)
        Me.pnlDevBalAlign.Location = New System.Drawing.Point(3, 3)
        Me.pnlDevBalAlign.Name = "pnlDevBalAlign"
        Me.pnlDevBalAlign.Size = New System.Drawing.Size(590, 320)
        Me.pnlDevBalAlign.TabIndex = 1
        ' This panel starts hidden, and the flow panel gives it no space until it is made visible.
        ' Only one of the four panels is meant to occupy the flow at a time.
        Me.pnlDevBalAlign.Visible = False
        '
        'rbAutoDevU1
        '
        Me.rbAutoDevU1.AccessibleDescription = "Auto Deviation Upper Band Edge"
        Me.rbAutoDevU1.AutoSize = True
        Me.rbAutoDevU1.Location = New System.Drawing.Point(10, 35)
        Me.rbAutoDevU1.Name = "rbAutoDevU1"
        Me.rbAutoDevU1.Size = New System.Drawing.Size(160, 19)
        Me.rbAutoDevU1.TabIndex = 0
        Me.rbAutoDevU1.Text = "Upper Edge Deviation"
        Me.rbAutoDevU1.UseVisualStyleBackColor = True
        '
        'rbCustomDev
        '
        Me.rbCustomDev.AccessibleDescription = "Custom Deviation"
        Me.rbCustomDev.AutoSize = True
        Me.rbCustomDev.Location = New System.Drawing.Point(10, 160)
        Me.rbCustomDev.Name = "rbCustomDev"
        Me.rbCustomDev.Size = New System.Drawing.Size(279, 19)
        Me.rbCustomDev.TabIndex = 1
        Me.rbCustomDev.Text = "Deviation for repeaters TX frequency "
        Me.rbCustomDev.UseVisualStyleBackColor = True
        '
        'gbAAUBE
        '
        Me.gbAAUBE.Controls.Add(Me.gbADEVH1)
        Me.gbAAUBE.Controls.Add(Me.gbABALH1)
        Me.gbAAUBE.AccessibleDescription = "Upper Band Edge"
        Me.gbAAUBE.Enabled = False
        ' gbAAUBE and gbAALBE each hold a Deviation box and a Balance box side by side. The inner
        ' boxes end at 5 + 150 = 155 and 160 + 150 = 310, inside the 315-pixel width, and 270 +
        ' 315 = 585 keeps the group inside the 590-pixel panel.
        Me.gbAAUBE.Location = New System.Drawing.Point(270, 5)
        Me.gbAAUBE.Name = "gbAAUBE"
        Me.gbAAUBE.Size = New System.Drawing.Size(315, 88)
        Me.gbAAUBE.TabIndex = 2
        Me.gbAAUBE.TabStop = False
        Me.gbAAUBE.Text = "Upper Band Edge"
        '
        'gbADEVH1
        '
        Me.gbADEVH1.Controls.Add(Me.lblADEVH1)
        Me.gbADEVH1.Controls.Add(Me.hsADEVH1)
        Me.gbADEVH1.Controls.Add(Me.rtbADEVH1)
        ' This box is disabled inside a group box that is also disabled. Both must be enabled
        ' before its scroll bar and text box accept input, and the same holds for the other three
        ' band-edge boxes.
        Me.gbADEVH1.Enabled = False
        Me.gbADEVH1.Location = New System.Drawing.Point(5, 20)
        Me.gbADEVH1.Name = "gbADEVH1"
        Me.gbADEVH1.Size = New System.Drawing.Size(150, 62)
        Me.gbADEVH1.TabIndex = 3
        Me.gbADEVH1.TabStop = False
        Me.gbADEVH1.Text = "Deviation"
        '
        'lblADEVH1
        '
        Me.lblADEVH1.AutoSize = True
        Me.lblADEVH1.Location = New System.Drawing.Point(6, 18)
        Me.lblADEVH1.Name = "lblADEVH1"
        Me.lblADEVH1.Size = New System.Drawing.Size(35, 15)
        Me.lblADEVH1.TabIndex = 4
        Me.lblADEVH1.Text = "Level"
        '
        'hsADEVH1
        '
        Me.hsADEVH1.LargeChange = 1
        ' In these narrow boxes the 90-pixel bar ends at 6 + 90 = 96. The text box starts at 100
        ' and ends at 145, inside the 150-pixel group box.
        Me.hsADEVH1.Location = New System.Drawing.Point(6, 38)
        Me.hsADEVH1.Maximum = 255
        Me.hsADEVH1.Minimum = 0
        Me.hsADEVH1.Name = "hsADEVH1"
        Me.hsADEVH1.Size = New System.Drawing.Size(90, 18)
        Me.hsADEVH1.TabIndex = 5
        '
        'rtbADEVH1
        '
        Me.rtbADEVH1.AccessibleName = "rtbADEVH1"
        Me.rtbADEVH1.Location = New System.Drawing.Point(100, 35)
        Me.rtbADEVH1.MaxLength = 3
        Me.rtbADEVH1.Name = "rtbADEVH1"
        Me.rtbADEVH1.Size = New System.Drawing.Size(45, 21)
        Me.rtbADEVH1.TabIndex = 6
        Me.rtbADEVH1.Tag = "I|0|255|"
        Me.rtbADEVH1.Text = ""
        '
        'gbABALH1
        '
        Me.gbABALH1.Controls.Add(Me.rtbABALH)
        Me.gbABALH1.Controls.Add(Me.lblABALH1)
        Me.gbABALH1.Controls.Add(Me.hsABALH)
        Me.gbABALH1.Enabled = False
        Me.gbABALH1.Location = New System.Drawing.Point(160, 20)
        Me.gbABALH1.Name = "gbABALH1"
        Me.gbABALH1.Size = New System.Drawing.Size(150, 62)
        Me.gbABALH1.TabIndex = 7
        Me.gbABALH1.TabStop = False
        Me.gbABALH1.Text = "Balance"
        '
        'rtbABALH
        '
        Me.rtbABALH.AccessibleName = "rtbABALH"
        Me.rtbABALH.Location = New System.Drawing.Point(100, 35)
        Me.rtbABALH.MaxLength = 3
        Me.rtbABALH.Name = "rtbABALH"
        Me.rtbABALH.Size = New System.Drawing.Size(45, 21)
        Me.rtbABALH.TabIndex = 8
        Me.rtbABALH.Tag = "I|0|255|"
        Me.rtbABALH.Text = ""
        '
        'lblABALH1
        '
        Me.lblABALH1.AutoSize = True
        Me.lblABALH1.Location = New System.Drawing.Point(6, 18)
        Me.lblABALH1.Name = "lblABALH1"
        Me.lblABALH1.Size = New System.Drawing.Size(35, 15)
        Me.lblABALH1.TabIndex = 9
        Me.lblABALH1.Text = "Level"
        '
        'hsABALH
        '
        Me.hsABALH.LargeChange = 1
        Me.hsABALH.Location = New System.Drawing.Point(6, 38)
        Me.hsABALH.Maximum = 255
        Me.hsABALH.Minimum = 0
        Me.hsABALH.Name = "hsABALH"
        Me.hsABALH.Size = New System.Drawing.Size(90, 18)
        Me.hsABALH.TabIndex = 10
        '
        'gbAALBE
        '
        Me.gbAALBE.Controls.Add(Me.gbADEVL1)
        Me.gbAALBE.Controls.Add(Me.gbABALL1)
        Me.gbAALBE.AccessibleDescription = "Lower Band Edge"
        Me.gbAALBE.Enabled = False
        ' At y 98 this group starts 5 pixels below the upper-edge group, which ends at 5 + 88 =
        ' 93.
        Me.gbAALBE.Location = New System.Drawing.Point(270, 98)
        Me.gbAALBE.Name = "gbAALBE"
        Me.gbAALBE.Size = New System.Drawing.Size(315, 88)
        Me.gbAALBE.TabIndex = 11
        Me.gbAALBE.TabStop = False
        Me.gbAALBE.Text = "Lower Band Edge"
        '
        'gbADEVL1
        '
        Me.gbADEVL1.Controls.Add(Me.hsADEVL1)
        Me.gbADEVL1.Controls.Add(Me.ADEVL1)
        Me.gbADEVL1.Controls.Add(Me.rtbADEVL1)
        Me.gbADEVL1.Enabled = False
        Me.gbADEVL1.Location = New System.Drawing.Point(5, 20)
        Me.gbADEVL1.Name = "gbADEVL1"
        Me.gbADEVL1.Size = New System.Drawing.Size(150, 62)
        Me.gbADEVL1.TabIndex = 12
        Me.gbADEVL1.TabStop = False
        Me.gbADEVL1.Text = "Deviation"
        '
        'hsADEVL1
        '
        Me.hsADEVL1.LargeChange = 1
        Me.hsADEVL1.Location = New System.Drawing.Point(6, 38)
        Me.hsADEVL1.Maximum = 255
        Me.hsADEVL1.Minimum = 0
        Me.hsADEVL1.Name = "hsADEVL1"
        Me.hsADEVL1.Size = New System.Drawing.Size(90, 18)
        Me.hsADEVL1.TabIndex = 13
        '
        'ADEVL1
        '
        Me.ADEVL1.AutoSize = True
        Me.ADEVL1.Location = New System.Drawing.Point(6, 18)
        Me.ADEVL1.Name = "ADEVL1"
        Me.ADEVL1.Size = New System.Drawing.Size(35, 15)
        Me.ADEVL1.TabIndex = 14
        Me.ADEVL1.Text = "Level"
        '
        'rtbADEVL1
        '
        Me.rtbADEVL1.AccessibleName = "rtbADEVL1"
        Me.rtbADEVL1.Location = New System.Drawing.Point(100, 35)
        Me.rtbADEVL1.MaxLength = 3
        Me.rtbADEVL1.Name = "rtbADEVL1"
        Me.rtbADEVL1.Size = New System.Drawing.Size(45, 21)
        Me.rtbADEVL1.TabIndex = 15
        Me.rtbADEVL1.Tag = "I|0|255|"
        Me.rtbADEVL1.Text = ""
        '
        'gbABALL1
        '
        Me.gbABALL1.Controls.Add(Me.lblABALL1)
        Me.gbABALL1.Controls.Add(Me.hsABALL1)
        Me.gbABALL1.Controls.Add(Me.rtbABALL1)
        Me.gbABALL1.Enabled = False
        Me.gbABALL1.Location = New System.Drawing.Point(160, 20)
        Me.gbABALL1.Name = "gbABALL1"
        Me.gbABALL1.Size = New System.Drawing.Size(150, 62)
        Me.gbABALL1.TabIndex = 16
        Me.gbABALL1.TabStop = False
        Me.gbABALL1.Text = "Balance"
        '
        'lblABALL1
        '
        Me.lblABALL1.AutoSize = True
        Me.lblABALL1.Location = New System.Drawing.Point(6, 18)
        Me.lblABALL1.Name = "lblABALL1"
        Me.lblABALL1.Size = New System.Drawing.Size(35, 15)
        Me.lblABALL1.TabIndex = 17
        Me.lblABALL1.Text = "Level"
        '
        'hsABALL1
        '
        Me.hsABALL1.LargeChange = 1
        Me.hsABALL1.Location = New System.Drawing.Point(6, 38)
        Me.hsABALL1.Maximum = 255
        Me.hsABALL1.Minimum = 0
        Me.hsABALL1.Name = "hsABALL1"
        Me.hsABALL1.Size = New System.Drawing.Size(90, 18)
        Me.hsABALL1.TabIndex = 18
        '
        'rtbABALL1
        '
        Me.rtbABALL1.AccessibleName = "rtbABALL1"
        Me.rtbABALL1.Location = New System.Drawing.Point(100, 35)
        Me.rtbABALL1.MaxLength = 3
        Me.rtbABALL1.Name = "rtbABALL1"
        Me.rtbABALL1.Size = New System.Drawing.Size(45, 21)
        Me.rtbABALL1.TabIndex = 19
        Me.rtbABALL1.Tag = "I|0|255|"
        Me.rtbABALL1.Text = ""
        '
        'rbCustomBal
        '
        Me.rbCustomBal.AccessibleDescription = "Custom Balance"
        Me.rbCustomBal.AutoSize = True
        Me.rbCustomBal.Location = New System.Drawing.Point(10, 135)
        Me.rbCustomBal.Name = "rbCustomBal"
        Me.rbCustomBal.Size = New System.Drawing.Size(265, 19)
        Me.rbCustomBal.TabIndex = 20
        Me.rbCustomBal.Text = "Balance for repeaters TX frequency "
        Me.rbCustomBal.UseVisualStyleBackColor = True
        '
        'gbCustomDEV
        '
        Me.gbCustomDEV.Controls.Add(Me.hsCustDev)
        Me.gbCustomDEV.Controls.Add(Me.rtbDev)
        Me.gbCustomDEV.Enabled = False
        Me.gbCustomDEV.Location = New System.Drawing.Point(270, 253)
        Me.gbCustomDEV.Name = "gbCustomDEV"
        Me.gbCustomDEV.Size = New System.Drawing.Size(315, 55)
        Me.gbCustomDEV.TabIndex = 21
        Me.gbCustomDEV.TabStop = False
        Me.gbCustomDEV.Text = "Deviation Alignment"
        '
        'hsCustDev
        '
        Me.hsCustDev.LargeChange = 1
        Me.hsCustDev.Location = New System.Drawing.Point(10, 22)
        Me.hsCustDev.Maximum = 255
        Me.hsCustDev.Minimum = 0
        Me.hsCustDev.Name = "hsCustDev"
        ' Here the bar is 230 wide and ends at 240. rtbDev starts at 250 and ends at 305, inside
        ' the 315-pixel group box; hsCustBal and rtbMODBAL use the same sizes.
        Me.hsCustDev.Size = New System.Drawing.Size(230, 18)
        Me.hsCustDev.TabIndex = 22
        '
        'rtbDev
        '
        Me.rtbDev.AccessibleName = "rtbDev"
        Me.rtbDev.Location = New System.Drawing.Point(250, 19)
        Me.rtbDev.MaxLength = 3
        Me.rtbDev.Name = "rtbDev"
        Me.rtbDev.Size = New System.Drawing.Size(55, 21)
        Me.rtbDev.TabIndex = 23
        Me.rtbDev.Tag = "I|0|255|"
        Me.rtbDev.Text = ""
        '
        'rbAutoBalU1
        '
        Me.rbAutoBalU1.AccessibleDescription = "Auto Balance Upper Band Edge"
        Me.rbAutoBalU1.AutoSize = True
        Me.rbAutoBalU1.Location = New System.Drawing.Point(10, 10)
        Me.rbAutoBalU1.Name = "rbAutoBalU1"
        Me.rbAutoBalU1.Size = New System.Drawing.Size(146, 19)
        Me.rbAutoBalU1.TabIndex = 24
        Me.rbAutoBalU1.Text = "Upper Edge Balance"
        Me.rbAutoBalU1.UseVisualStyleBackColor = True
        '
        'rbAutoBalL1
        '
        Me.rbAutoBalL1.AccessibleDescription = "Auto Balance Lower Band Edge"
        Me.rbAutoBalL1.AutoSize = True
        Me.rbAutoBalL1.Location = New System.Drawing.Point(10, 60)
        Me.rbAutoBalL1.Name = "rbAutoBalL1"
        Me.rbAutoBalL1.Size = New System.Drawing.Size(146, 19)
        Me.rbAutoBalL1.TabIndex = 25
        Me.rbAutoBalL1.Text = "Lower Edge Balance"
        Me.rbAutoBalL1.UseVisualStyleBackColor = True
        '
        'rbAutoDevL1
        '
        Me.rbAutoDevL1.AccessibleDescription = "Auto Deviation Lower Band Edge"
        Me.rbAutoDevL1.AutoSize = True
        Me.rbAutoDevL1.Location = New System.Drawing.Point(10, 85)
        Me.rbAutoDevL1.Name = "rbAutoDevL1"
        Me.rbAutoDevL1.Size = New System.Drawing.Size(160, 19)
        Me.rbAutoDevL1.TabIndex = 26
        Me.rbAutoDevL1.Text = "Lower Edge Deviation"
        Me.rbAutoDevL1.UseVisualStyleBackColor = True
        '
        'gbCustomBal
        '
        Me.gbCustomBal.Controls.Add(Me.hsCustBal)
        Me.gbCustomBal.Controls.Add(Me.rtbMODBAL)
        Me.gbCustomBal.Enabled = False
        ' gbCustomBal at y 193 starts 7 pixels after gbAALBE ends (98 + 88 = 186). gbCustomDEV at
        ' y 253 starts 5 pixels after this box ends (193 + 55 = 248).
        Me.gbCustomBal.Location = New System.Drawing.Point(270, 193)
        Me.gbCustomBal.Name = "gbCustomBal"
        Me.gbCustomBal.Size = New System.Drawing.Size(315, 55)
        Me.gbCustomBal.TabIndex = 27
        Me.gbCustomBal.TabStop = False
        Me.gbCustomBal.Text = "Balance Alignment"
        '
        'hsCustBal
        '
        Me.hsCustBal.LargeChange = 1
        Me.hsCustBal.Location = New System.Drawing.Point(10, 22)
        Me.hsCustBal.Maximum = 255
        Me.hsCustBal.Minimum = 0
        Me.hsCustBal.Name = "hsCustBal"
        Me.hsCustBal.Size = New System.Drawing.Size(230, 18)
        Me.hsCustBal.TabIndex = 28
        '
        'rtbMODBAL
        '
        Me.rtbMODBAL.AccessibleName = "rtbMODBAL"
        Me.rtbMODBAL.Location = New System.Drawing.Point(250, 19)
        Me.rtbMODBAL.MaxLength = 3
        Me.rtbMODBAL.Name = "rtbMODBAL"
        Me.rtbMODBAL.Size = New System.Drawing.Size(55, 21)
        Me.rtbMODBAL.TabIndex = 29
        Me.rtbMODBAL.Tag = "I|0|255|"
        Me.rtbMODBAL.Text = ""
        '
        'pnlCD_Cal
        '
        Me.pnlCD_Cal.Controls.Add(Me.GroupBox8)
        Me.pnlCD_Cal.Controls.Add(Me.GroupBox6)
        ' This panel holds no radio buttons and no disabled boxes, so its controls are usable as
        ' soon as it is shown. GroupBox8 spans y 10 to 100 and GroupBox6 spans y 110 to 195.
        Me.pnlCD_Cal.Location = New System.Drawing.Point(3, 3)
        Me.pnlCD_Cal.Name = "pnlCD_Cal"
        Me.pnlCD_Cal.Size = New System.Drawing.Size(590, 320)
        Me.pnlCD_Cal.TabIndex = 2
        Me.pnlCD_Cal.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.btCD_CAL_HI)
        Me.GroupBox8.Controls.Add(Me.btCD_CAL_LOW)
        Me.GroupBox8.Controls.Add(Me.lblCD_CAL_HI)
        Me.GroupBox8.Controls.Add(Me.lblCD_CAL_LOW)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(560, 90)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Carrier Detect Calibration"
        '
        'btCD_CAL_HI
        '
        Me.btCD_CAL_HI.Location = New System.Drawing.Point(10, 20)
        Me.btCD_CAL_HI.Name = "btCD_CAL_HI"
        Me.btCD_CAL_HI.Size = New System.Drawing.Size(120, 28)
        Me.btCD_CAL_HI.TabIndex = 1
        Me.btCD_CAL_HI.Text = "CD On Cal"
        Me.btCD_CAL_HI.UseVisualStyleBackColor = True
        '
        'btCD_CAL_LOW
        '
        Me.btCD_CAL_LOW.Location = New System.Drawing.Point(10, 54)
        Me.btCD_CAL_LOW.Name = "btCD_CAL_LOW"
        Me.btCD_CAL_LOW.Size = New System.Drawing.Size(120, 28)
        Me.btCD_CAL_LOW.TabIndex = 2
        ' rtbRxCDoff_KeyPress writes the accepted threshold into this button's Text. The "CD Off
        ' Cal" caption set below is therefore shown only until a value is committed with Enter.
        Me.btCD_CAL_LOW.Text = "CD Off Cal"
        Me.btCD_CAL_LOW.UseVisualStyleBackColor = True
        '
        'lblCD_CAL_HI
        '
        Me.lblCD_CAL_HI.AutoSize = True
        ' x 140 is 10 pixels after the buttons end (10 + 120 = 130). y 26 centres the 15-pixel
        ' text on the 28-pixel button at y 20, since 20 + (28 - 15) / 2 = 26.5, rounded down to
        ' 26.
        Me.lblCD_CAL_HI.Location = New System.Drawing.Point(140, 26)
        Me.lblCD_CAL_HI.Name = "lblCD_CAL_HI"
        Me.lblCD_CAL_HI.Size = New System.Drawing.Size(203, 15)
        Me.lblCD_CAL_HI.TabIndex = 3
        Me.lblCD_CAL_HI.Text = "Carrier Detect On calibration"
        '
        'lblCD_CAL_LOW
        '
        Me.lblCD_CAL_LOW.AutoSize = True
        Me.lblCD_CAL_LOW.Location = New System.Drawing.Point(140, 60)
        Me.lblCD_CAL_LOW.Name = "lblCD_CAL_LOW"
        Me.lblCD_CAL_LOW.Size = New System.Drawing.Size(210, 15)
        Me.lblCD_CAL_LOW.TabIndex = 4
        Me.lblCD_CAL_LOW.Text = "Carrier Detect Off calibration"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.rtbSQon)
        Me.GroupBox6.Controls.Add(Me.rtbSQoff)
        ' GroupBox6 starts 10 pixels after GroupBox8 ends (10 + 90 = 100), the same gap GroupBox8
        ' keeps from the panel's top.
        Me.GroupBox6.Location = New System.Drawing.Point(10, 110)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(560, 85)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Squelch Levels (dbm)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(217, 15)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Squelch Off (Carrier Detect On)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 55)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(217, 15)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Squelch On (Carrier Detect Off)"
        '
        'rtbSQon
        '
        Me.rtbSQon.AccessibleName = "rtbSQon"
        ' rtbSQon at y 52 sits on the row of Label29 (y 55), and rtbSQoff at y 22 sits on the row
        ' of Label30 (y 25). Each box therefore lines up with the label of the same on/off name.
        Me.rtbSQon.Location = New System.Drawing.Point(240, 52)
        Me.rtbSQon.MaxLength = 6
        Me.rtbSQon.Name = "rtbSQon"
        Me.rtbSQon.Size = New System.Drawing.Size(70, 21)
        Me.rtbSQon.TabIndex = 8
        ' The same -125 to -70 bounds appear as literals in rtbRxCDoff_KeyPress for its own check.
        ' The range is held in two places, and MaxLength 6 leaves room beyond the four characters
        ' of "-125".
        Me.rtbSQon.Tag = "D|-125|-70|"
        Me.rtbSQon.Text = ""
        '
        'rtbSQoff
        '
        Me.rtbSQoff.AccessibleName = "rtbSQoff"
        Me.rtbSQoff.Location = New System.Drawing.Point(240, 22)
        Me.rtbSQoff.MaxLength = 6
        Me.rtbSQoff.Name = "rtbSQoff"
        Me.rtbSQoff.Size = New System.Drawing.Size(70, 21)
        ' TabIndex 8 on rtbSQon and 9 here mean Tab reaches the lower box (y 52) before this upper
        ' one (y 22).
        Me.rtbSQoff.TabIndex = 9
        Me.rtbSQoff.Tag = "D|-125|-70|"
        Me.rtbSQoff.Text = ""
        '
        'pnlMisc
        '
        Me.pnlMisc.Controls.Add(Me.rbIF_Trim)
        ' rbIF_Trim and rbCWID_Lvl share this panel, so they form their own exclusive pair. Each
        ' sits beside the group box it drives: IF Trim at y 10 next to gbRXOffset at y 5, and CWID
        ' Amplitude at y 85 next to gbCDW_Lvl at y 80.
        Me.pnlMisc.Controls.Add(Me.gbRXOffset)
        Me.pnlMisc.Controls.Add(Me.rbCWID_Lvl)
        Me.pnlMisc.Controls.Add(Me.gbCDW_Lvl)
        Me.pnlMisc.Location = New System.Drawing.Point(3, 3)
        Me.pnlMisc.Name = "pnlMisc"
        Me.pnlMisc.Size = New System.Drawing.Size(590, 320)
        Me.pnlMisc.TabIndex = 3
        Me.pnlMisc.Visible = False
        '
        'rbIF_Trim
        '
        Me.rbIF_Trim.AccessibleDescription = "IF Trim"
        Me.rbIF_Trim.AutoSize = True
        Me.rbIF_Trim.Location = New System.Drawing.Point(10, 10)
        Me.rbIF_Trim.Name = "rbIF_Trim"
        Me.rbIF_Trim.Size = New System.Drawing.Size(69, 19)
        Me.rbIF_Trim.TabIndex = 0
        Me.rbIF_Trim.Text = "IF Trim"
        Me.rbIF_Trim.UseVisualStyleBackColor = True
        '
        'gbCDW_Lvl
        '
        Me.gbCDW_Lvl.Controls.Add(Me.rtbMorseCodeTrim)
        Me.gbCDW_Lvl.Controls.Add(Me.btnSettingCWIDAmplitude1)
        Me.gbCDW_Lvl.Controls.Add(Me.hsMorseCodeTrim)
        ' The Set CWID Amplitude button is inside this box too. While the box is disabled, the
        ' button can't be clicked along with the bar and text box.
        Me.gbCDW_Lvl.Enabled = False
        Me.gbCDW_Lvl.Location = New System.Drawing.Point(170, 80)
        Me.gbCDW_Lvl.Name = "gbCDW_Lvl"
        ' The 90-pixel height fits the button, whose bottom is at 50 + 28 = 78, below the bar and
        ' text box row at y 19 to 40.
        Me.gbCDW_Lvl.Size = New System.Drawing.Size(400, 90)
        Me.gbCDW_Lvl.TabIndex = 1
        Me.gbCDW_Lvl.TabStop = False
        Me.gbCDW_Lvl.Text = "CWID Amplitude"
        '
        'rtbMorseCodeTrim
        '
        Me.rtbMorseCodeTrim.AccessibleName = "rtbMorseCodeTrim"
        Me.rtbMorseCodeTrim.Location = New System.Drawing.Point(300, 19)
        Me.rtbMorseCodeTrim.MaxLength = 3
        Me.rtbMorseCodeTrim.Name = "rtbMorseCodeTrim"
        Me.rtbMorseCodeTrim.Size = New System.Drawing.Size(60, 21)
        Me.rtbMorseCodeTrim.TabIndex = 2
        Me.rtbMorseCodeTrim.Tag = "I|0|255|"
        Me.rtbMorseCodeTrim.Text = ""
        '
        'btnSettingCWIDAmplitude1
        '
        Me.btnSettingCWIDAmplitude1.Location = New System.Drawing.Point(10, 50)
        Me.btnSettingCWIDAmplitude1.Name = "btnSettingCWIDAmplitude1"
        Me.btnSettingCWIDAmplitude1.Size = New System.Drawing.Size(180, 28)
        Me.btnSettingCWIDAmplitude1.TabIndex = 3
        Me.btnSettingCWIDAmplitude1.Text = "Set CWID Amplitude"
        Me.btnSettingCWIDAmplitude1.UseVisualStyleBackColor = True
        '
        'hsMorseCodeTrim
        '
        Me.hsMorseCodeTrim.LargeChange = 1
        Me.hsMorseCodeTrim.Location = New System.Drawing.Point(10, 22)
        Me.hsMorseCodeTrim.Maximum = 255
        Me.hsMorseCodeTrim.Minimum = 0
        Me.hsMorseCodeTrim.Name = "hsMorseCodeTrim"
        Me.hsMorseCodeTrim.Size = New System.Drawing.Size(280, 18)
        Me.hsMorseCodeTrim.TabIndex = 4
        '
        'rbCWID_Lvl
        '
        Me.rbCWID_Lvl.AccessibleDescription = "CWID Amplitude"
        Me.rbCWID_Lvl.AutoSize = True
        Me.rbCWID_Lvl.Location = New System.Drawing.Point(10, 85)
        Me.rbCWID_Lvl.Name = "rbCWID_Lvl"
        Me.rbCWID_Lvl.Size = New System.Drawing.Size(118, 19)
        Me.rbCWID_Lvl.TabIndex = 5
        Me.rbCWID_Lvl.Text = "CWID Amplitude"
        Me.rbCWID_Lvl.UseVisualStyleBackColor = True
        '
        'gbRXOffset
        '
        Me.gbRXOffset.Controls.Add(Me.hsIFtrim)
        Me.gbRXOffset.Controls.Add(Me.rtbIF_trim)
        Me.gbRXOffset.Enabled = False
        Me.gbRXOffset.Location = New System.Drawing.Point(170, 5)
        Me.gbRXOffset.Name = "gbRXOffset"
        Me.gbRXOffset.Size = New System.Drawing.Size(400, 55)
        Me.gbRXOffset.TabIndex = 6
        Me.gbRXOffset.TabStop = False
        Me.gbRXOffset.Text = "IF Trim"
        '
        'hsIFtrim
        '
        Me.hsIFtrim.LargeChange = 1
        Me.hsIFtrim.Location = New System.Drawing.Point(10, 22)
        ' hsIFtrim and rtbIF_trim use the signed range -128 to 127, like the frequency trims. The
        ' CWID amplitude pair in this panel uses 0 to 255.
        Me.hsIFtrim.Maximum = 127
        Me.hsIFtrim.Minimum = -128
        Me.hsIFtrim.Name = "hsIFtrim"
        Me.hsIFtrim.Size = New System.Drawing.Size(280, 18)
        Me.hsIFtrim.TabIndex = 7
        '
        'rtbIF_trim
        '
        Me.rtbIF_trim.AccessibleName = "rtbIF_trim"
        Me.rtbIF_trim.Location = New System.Drawing.Point(300, 19)
        Me.rtbIF_trim.MaxLength = 4
        Me.rtbIF_trim.Name = "rtbIF_trim"
        Me.rtbIF_trim.Size = New System.Drawing.Size(60, 21)
        Me.rtbIF_trim.TabIndex = 8
        Me.rtbIF_trim.Tag = "I|-128|127|"
        Me.rtbIF_trim.Text = ""
        '
        'lblRXFreqTrim
        '
        Me.lblRXFreqTrim.AccessibleDescription = "Receive Frequency: "
        Me.lblRXFreqTrim.AutoSize = True
        ' Only this label sets a font here: 9 points, with GraphicsUnit.Point, and character set
        ' 0. The other labels in this method set no font and take their parent's font.
        Me.lblRXFreqTrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXFreqTrim.Location = New System.Drawing.Point(3, 32)
        Me.lblRXFreqTrim.Name = "lblRXFreqTrim"
        Me.lblRXFreqTrim.Size = New System.Drawing.Size(115, 15)
    End Sub

End Class
