Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeDebugTab()
        '
        'lblRXFreqTrim
        '
        Me.lblRXFreqTrim.TabIndex = 143
        ' lblRXFreqTrim gets only its caption and TabIndex 143 here. Tab never stops on a Label,
        ' so the index only places it among its siblings. Because of the DebuggerStepThrough
        ' attribute, stepping into InitializeDebugTab in a debugger runs these assignments without
        ' stopping on each line.
        Me.lblRXFreqTrim.Text = "Receive Frequency"
        '
        'gbModemProtocol2
        '
        Me.gbModemProtocol2.Controls.Add(Me.rbNXDN_Prot)
        ' The order of Controls.Add sets z-order. rbNXDN_Prot is added first, so it sits at index
        ' 0 and is drawn above later siblings where they overlap. All eight radio buttons share
        ' this parent, so checking one clears the other seven.
        Me.gbModemProtocol2.Controls.Add(Me.rbSINE_GEN)
        Me.gbModemProtocol2.Controls.Add(Me.rbNXDN1031HzMode)
        Me.gbModemProtocol2.Controls.Add(Me.rbNXDN)
        Me.gbModemProtocol2.Controls.Add(Me.rb300HzModSetup)
        Me.gbModemProtocol2.Controls.Add(Me.rbTXCarrierMode)
        Me.gbModemProtocol2.Controls.Add(Me.rbAnalogProt)
        Me.gbModemProtocol2.Controls.Add(Me.rbStrProt)
        ' Enabled False greys out the group box and everything inside it, so none of the eight
        ' radio buttons can be clicked. Their own Enabled values stay True, so setting this one
        ' property back to True restores them all at once.
        Me.gbModemProtocol2.Enabled = False
        ' ForeColor is an ambient property. Every radio button inside gets MenuText text unless it
        ' sets its own colour, and none of them does here.
        Me.gbModemProtocol2.ForeColor = System.Drawing.SystemColors.MenuText
        Me.gbModemProtocol2.Location = New System.Drawing.Point(394, 7)
        Me.gbModemProtocol2.Name = "gbModemProtocol2"
        ' The 94-pixel height fits the five options placed from y 17 to y 72. The lowest of them,
        ' rbTXCarrierMode at y 72 with height 19, ends at 91. rbStrProt (y 124), rbAnalogProt (y
        ' 143) and rbNXDN_Prot (y 162) start below 94, so they lie outside the visible client area
        ' unless the box is made taller.
        Me.gbModemProtocol2.Size = New System.Drawing.Size(241, 94)
        Me.gbModemProtocol2.TabIndex = 133
        ' A GroupBox is not a focus target itself. With TabStop False, Tab passes straight into
        ' its child controls.
        Me.gbModemProtocol2.TabStop = False
        Me.gbModemProtocol2.Text = "Tx Alignment patterns"
        '
        'rbNXDN_Prot
        '
        Me.rbNXDN_Prot.AutoSize = True
        ' At y 162 this button is outside the group's 94-pixel height. It still belongs to the
        ' same parent, so it stays part of the group's mutually exclusive set of radio buttons.
        Me.rbNXDN_Prot.Location = New System.Drawing.Point(8, 162)
        Me.rbNXDN_Prot.Name = "rbNXDN_Prot"
        Me.rbNXDN_Prot.Size = New System.Drawing.Size(166, 19)
        ' By TabIndex, tab order in this group runs rbStrProt 0, rbAnalogProt 2, rb300HzModSetup
        ' 3, rbNXDN 4, rbTXCarrierMode 78, rbNXDN1031HzMode 83, rbSINE_GEN 84, then this button at
        ' 87. Only the relative order counts, so the gaps between the numbers have no effect.
        Me.rbNXDN_Prot.TabIndex = 87
        Me.rbNXDN_Prot.Text = "NXDN or Analog  Protocol"
        Me.rbNXDN_Prot.UseVisualStyleBackColor = True
        '
        'rbSINE_GEN
        '
        Me.rbSINE_GEN.AutoSize = True
        ' The left column steps down in rows of about 18 pixels: rbNXDN at 17, rb300HzModSetup at
        ' 35, this button at 53 and rbTXCarrierMode at 72. Each row is a 19-pixel AutoSize height,
        ' so the rows nearly touch without overlapping.
        Me.rbSINE_GEN.Location = New System.Drawing.Point(8, 53)
        Me.rbSINE_GEN.Name = "rbSINE_GEN"
        ' With AutoSize True, this Size is only the recorded measurement. At run time the button
        ' sizes itself to its text and font, so a longer Text makes it wider rather than clipped.
        Me.rbSINE_GEN.Size = New System.Drawing.Size(217, 19)
        Me.rbSINE_GEN.TabIndex = 84
        Me.rbSINE_GEN.Text = "600Hz Sine Wave (Deviation setup)"
        Me.rbSINE_GEN.UseVisualStyleBackColor = True
        '
        'rbNXDN1031HzMode
        '
        Me.rbNXDN1031HzMode.AutoSize = True
        ' This button shares the top row with rbNXDN. rbNXDN spans x 8 to 68 (width 60), and this
        ' one spans x 140 to 231, which fits inside the box's 241-pixel width.
        Me.rbNXDN1031HzMode.Location = New System.Drawing.Point(140, 17)
        Me.rbNXDN1031HzMode.Name = "rbNXDN1031HzMode"
        Me.rbNXDN1031HzMode.Size = New System.Drawing.Size(91, 19)
        Me.rbNXDN1031HzMode.TabIndex = 83
        Me.rbNXDN1031HzMode.Text = "NXDN 1031"
        Me.rbNXDN1031HzMode.UseVisualStyleBackColor = True
        '
        'rbNXDN
        '
        Me.rbNXDN.AutoSize = True
        Me.rbNXDN.Location = New System.Drawing.Point(8, 17)
        Me.rbNXDN.Name = "rbNXDN"
        Me.rbNXDN.Size = New System.Drawing.Size(60, 19)
        Me.rbNXDN.TabIndex = 4
        Me.rbNXDN.Text = "NXDN"
        Me.rbNXDN.UseVisualStyleBackColor = True
        '
        'rb300HzModSetup
        '
        Me.rb300HzModSetup.AutoSize = True
        Me.rb300HzModSetup.Location = New System.Drawing.Point(8, 35)
        Me.rb300HzModSetup.Name = "rb300HzModSetup"
        Me.rb300HzModSetup.Size = New System.Drawing.Size(226, 19)
        Me.rb300HzModSetup.TabIndex = 3
        Me.rb300HzModSetup.Text = "300Hz Square Wave (Balance setup)"
        Me.rb300HzModSetup.UseVisualStyleBackColor = True
        '
        'rbTXCarrierMode
        '
        Me.rbTXCarrierMode.AutoSize = True
        Me.rbTXCarrierMode.Location = New System.Drawing.Point(8, 72)
        Me.rbTXCarrierMode.Name = "rbTXCarrierMode"
        Me.rbTXCarrierMode.Size = New System.Drawing.Size(174, 19)
        ' TabIndex 78 puts this button after rbNXDN (4) in tab order, even though it is the lowest
        ' visible option in the box.
        Me.rbTXCarrierMode.TabIndex = 78
        Me.rbTXCarrierMode.Text = "TX Carrier only (Trim setup)"
        Me.rbTXCarrierMode.UseVisualStyleBackColor = True
        '
        'rbAnalogProt
        '
        Me.rbAnalogProt.AutoSize = True
        Me.rbAnalogProt.Location = New System.Drawing.Point(8, 143)
        Me.rbAnalogProt.Name = "rbAnalogProt"
        Me.rbAnalogProt.Size = New System.Drawing.Size(111, 19)
        Me.rbAnalogProt.TabIndex = 2
        Me.rbAnalogProt.Text = "Analog Protocol"
        Me.rbAnalogProt.UseVisualStyleBackColor = True
        '
        'rbStrProt
        '
        Me.rbStrProt.AutoSize = True
        Me.rbStrProt.Location = New System.Drawing.Point(8, 124)
        Me.rbStrProt.Name = "rbStrProt"
        Me.rbStrProt.Size = New System.Drawing.Size(167, 19)
        Me.rbStrProt.TabIndex = 0
        Me.rbStrProt.Text = "Virtual Streaming Protocol"
        Me.rbStrProt.UseVisualStyleBackColor = True
        ' Visible False keeps this button off screen and out of the tab order, even though its
        ' TabIndex 0 is the lowest in the group.
        Me.rbStrProt.Visible = False
        '
        'lblTXFrequency
        '
        Me.lblTXFrequency.AccessibleDescription = "Transmit Frequency: "
        Me.lblTXFrequency.AutoSize = True
        Me.lblTXFrequency.BackColor = System.Drawing.SystemColors.Control
        Me.lblTXFrequency.Cursor = System.Windows.Forms.Cursors.Default
        ' The Font arguments are: family, 9 points (the ! makes a Single literal), regular style,
        ' GraphicsUnit.Point, and GDI character set 0, which is the ANSI set. Setting a font here
        ' overrides the one the label would otherwise inherit from its parent.
        Me.lblTXFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXFrequency.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTXFrequency.Location = New System.Drawing.Point(3, 14)
        Me.lblTXFrequency.Name = "lblTXFrequency"
        Me.lblTXFrequency.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTXFrequency.Size = New System.Drawing.Size(115, 15)
        Me.lblTXFrequency.TabIndex = 142
        Me.lblTXFrequency.Text = "Transmit Frequency"
        '
        'btnAlignmentMode
        '
        Me.btnAlignmentMode.BackColor = System.Drawing.SystemColors.Control
        Me.btnAlignmentMode.ForeColor = System.Drawing.SystemColors.ControlText
        ' btnAlignmentMode is placed at (275, 9) with a size of 110 by 29. Apart from colours and
        ' its "Analog" caption, this method sets no state on it.
        Me.btnAlignmentMode.Location = New System.Drawing.Point(275, 9)
        Me.btnAlignmentMode.Name = "btnAlignmentMode"
        Me.btnAlignmentMode.Size = New System.Drawing.Size(110, 29)
        Me.btnAlignmentMode.TabIndex = 2
        Me.btnAlignmentMode.Text = "Analog"
        Me.btnAlignmentMode.UseVisualStyleBackColor = True
        '
        'tpDebug
        '
        Me.tpDebug.BackColor = System.Drawing.SystemColors.Control
        ' Children of tpDebug are laid out left to right across the top: GroupBox3 at x 13 to 421,
        ' gbSerialNumber at 431 to 555 and gbDOM at 571 to 740. All of them fit inside the
        ' 754-pixel page width. Add order only affects z-order, with btnSave2Aux on top.
        Me.tpDebug.Controls.Add(Me.btnSave2Aux)
        Me.tpDebug.Controls.Add(Me.btnProgAT25)
        Me.tpDebug.Controls.Add(Me.gbDOM)
        Me.tpDebug.Controls.Add(Me.cbPrintUsage)
        Me.tpDebug.Controls.Add(Me.GroupBox13)
        Me.tpDebug.Controls.Add(Me.gbCarrierDetect)
        Me.tpDebug.Controls.Add(Me.cbCCmode)
        Me.tpDebug.Controls.Add(Me.GroupBox10)
        Me.tpDebug.Controls.Add(Me.GroupBox7)
        Me.tpDebug.Controls.Add(Me.GroupBox2)
        Me.tpDebug.Controls.Add(Me.gbSerialNumber)
        Me.tpDebug.Controls.Add(Me.GroupBox3)
        ' A TabControl positions and sizes its own pages. These recorded Location and Size values
        ' follow the tab strip, so editing them does not move the page.
        Me.tpDebug.Location = New System.Drawing.Point(4, 24)
        Me.tpDebug.Name = "tpDebug"
        Me.tpDebug.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDebug.Size = New System.Drawing.Size(754, 438)
        ' Tab order among the page's children follows TabIndex: GroupBox3 1, gbSerialNumber 3,
        ' GroupBox2 140, GroupBox7 141, GroupBox10 142, gbCarrierDetect 146, GroupBox13 149,
        ' cbPrintUsage 151, gbDOM 152, btnProgAT25 153, btnSave2Aux 154.
        Me.tpDebug.TabIndex = 9
        Me.tpDebug.Text = "Debug"
        '
        'btnSave2Aux
        '
        Me.btnSave2Aux.Location = New System.Drawing.Point(6, 398)
        Me.btnSave2Aux.Name = "btnSave2Aux"
        Me.btnSave2Aux.Size = New System.Drawing.Size(130, 34)
        Me.btnSave2Aux.TabIndex = 154
        Me.btnSave2Aux.Text = "Save Factoty Settings"
        Me.btnSave2Aux.UseVisualStyleBackColor = True
        '
        'btnProgAT25
        '
        Me.btnProgAT25.Location = New System.Drawing.Point(28, 301)
        Me.btnProgAT25.Name = "btnProgAT25"
        Me.btnProgAT25.Size = New System.Drawing.Size(212, 27)
        Me.btnProgAT25.TabIndex = 153
        Me.btnProgAT25.Text = "Program Voice Message into AT25"
        Me.btnProgAT25.UseVisualStyleBackColor = True
        '
        'gbDOM
        '
        Me.gbDOM.Controls.Add(Me.btnProgDateOfMan)
        Me.gbDOM.Controls.Add(Me.rtbWeek)
        Me.gbDOM.Controls.Add(Me.lblWeek)
        Me.gbDOM.Controls.Add(Me.lblYear)
        Me.gbDOM.Controls.Add(Me.rtbYear)
        Me.gbDOM.Location = New System.Drawing.Point(571, 11)
        Me.gbDOM.Name = "gbDOM"
        Me.gbDOM.Size = New System.Drawing.Size(169, 89)
        Me.gbDOM.TabIndex = 152
        Me.gbDOM.TabStop = False
        Me.gbDOM.Text = "Date of Manufacture"
        '
        'btnProgDateOfMan
        '
        Me.btnProgDateOfMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgDateOfMan.Location = New System.Drawing.Point(12, 55)
        Me.btnProgDateOfMan.Name = "btnProgDateOfMan"
        Me.btnProgDateOfMan.Size = New System.Drawing.Size(149, 27)
        ' Tab order inside gbDOM runs rtbYear 0, lblYear 1, lblWeek 2, rtbWeek 3, then this button
        ' at 4. Tab skips the labels, so focus goes year box, then week box, then this button.
        Me.btnProgDateOfMan.TabIndex = 4
        Me.btnProgDateOfMan.Text = "Set Date of Manu."
        Me.btnProgDateOfMan.UseVisualStyleBackColor = True
        '
        'rtbWeek
        '
        Me.rtbWeek.Location = New System.Drawing.Point(125, 30)
        Me.rtbWeek.Name = "rtbWeek"
        ' A RichTextBox is multiline by default. At only 20 pixels tall, a scroll bar would cover
        ' the text area, so ScrollBars None keeps the whole box for text. rtbYear uses the same
        ' setting.
        Me.rtbWeek.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbWeek.Size = New System.Drawing.Size(34, 20)
        Me.rtbWeek.TabIndex = 3
        Me.rtbWeek.Text = ""
        '
        'lblWeek
        '
        Me.lblWeek.AutoSize = True
        Me.lblWeek.Location = New System.Drawing.Point(83, 32)
        Me.lblWeek.Name = "lblWeek"
        Me.lblWeek.Size = New System.Drawing.Size(38, 15)
        Me.lblWeek.TabIndex = 2
        Me.lblWeek.Text = "Week"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(4, 32)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(21, 15)
        Me.lblYear.TabIndex = 1
        Me.lblYear.Text = "Yr."
        '
        'rtbYear
        '
        Me.rtbYear.Location = New System.Drawing.Point(29, 30)
        Me.rtbYear.Name = "rtbYear"
        Me.rtbYear.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbYear.Size = New System.Drawing.Size(48, 20)
        Me.rtbYear.TabIndex = 0
        Me.rtbYear.Text = ""
        '
        'cbPrintUsage
        '
        Me.cbPrintUsage.AutoSize = True
        ' Checked and CheckState describe one state on a two-state CheckBox, and setting either
        ' one updates the other. Both are set to checked here, so the box starts ticked.
        Me.cbPrintUsage.Checked = True
        Me.cbPrintUsage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPrintUsage.Location = New System.Drawing.Point(433, 120)
        Me.cbPrintUsage.Name = "cbPrintUsage"
        Me.cbPrintUsage.Size = New System.Drawing.Size(166, 19)
        Me.cbPrintUsage.TabIndex = 151
        Me.cbPrintUsage.Text = "Include Usage in Print out"
        Me.cbPrintUsage.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.rtbPowerLevelInc)
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Location = New System.Drawing.Point(23, 247)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(217, 47)
        Me.GroupBox13.TabIndex = 149
        Me.GroupBox13.TabStop = False
        ' The 1-255 range is stated in the caption. Its largest value, 255, is three characters
        ' and fits in the 65-pixel box.
        Me.GroupBox13.Text = "Power Increments (1-255)"
        '
        'rtbPowerLevelInc
        '
        Me.rtbPowerLevelInc.Location = New System.Drawing.Point(143, 15)
        Me.rtbPowerLevelInc.Name = "rtbPowerLevelInc"
        Me.rtbPowerLevelInc.Size = New System.Drawing.Size(65, 22)
        Me.rtbPowerLevelInc.TabIndex = 150
        Me.rtbPowerLevelInc.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(132, 15)
        Me.Label18.TabIndex = 149
        Me.Label18.Text = "Power Level Increment"
        '
        'gbCarrierDetect
        '
        Me.gbCarrierDetect.Controls.Add(Me.Label38)
        Me.gbCarrierDetect.Controls.Add(Me.Label31)
        Me.gbCarrierDetect.Controls.Add(Me.Label32)
        Me.gbCarrierDetect.Controls.Add(Me.lblLowCal)
        Me.gbCarrierDetect.Controls.Add(Me.lblHiCal)
        Me.gbCarrierDetect.Controls.Add(Me.rtbRxCDoff)
        Me.gbCarrierDetect.Controls.Add(Me.rtbRxCDon)
        Me.gbCarrierDetect.Location = New System.Drawing.Point(260, 222)
        Me.gbCarrierDetect.Name = "gbCarrierDetect"
        Me.gbCarrierDetect.Size = New System.Drawing.Size(235, 98)
        Me.gbCarrierDetect.TabIndex = 146
        Me.gbCarrierDetect.TabStop = False
        Me.gbCarrierDetect.Text = "Set Calibration Carrier Detection levels"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 70)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 15)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "SqOn/CDoff"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 15)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "SqOff/CDon"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(145, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 15)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Counts"
        '
        'lblLowCal
        '
        Me.lblLowCal.AutoSize = True
        Me.lblLowCal.Location = New System.Drawing.Point(144, 70)
        Me.lblLowCal.Name = "lblLowCal"
        Me.lblLowCal.Size = New System.Drawing.Size(68, 15)
        Me.lblLowCal.TabIndex = 3
        Me.lblLowCal.Text = "LowCounts"
        '
        'lblHiCal
        '
        Me.lblHiCal.AutoSize = True
        Me.lblHiCal.Location = New System.Drawing.Point(144, 43)
        Me.lblHiCal.Name = "lblHiCal"
        Me.lblHiCal.Size = New System.Drawing.Size(57, 15)
        Me.lblHiCal.TabIndex = 2
        Me.lblHiCal.Text = "HiCounts"
        '
        'rtbRxCDoff
        '
        Me.rtbRxCDoff.Location = New System.Drawing.Point(79, 67)
        Me.rtbRxCDoff.Name = "rtbRxCDoff"
        Me.rtbRxCDoff.Size = New System.Drawing.Size(64, 23)
        Me.rtbRxCDoff.TabIndex = 1
        ' Tag is an Object slot that WinForms stores but never reads itself. Here it holds a
        ' pipe-delimited string. Splitting it on "|" gives "D", "-125", "-70" and a trailing empty
        ' piece. rtbRxCDon carries the identical string, so any reader of Tag gets the same pieces
        ' from both boxes.
        Me.rtbRxCDoff.Tag = "D|-125|-70|"
        Me.rtbRxCDoff.Text = ""
        '
        'rtbRxCDon
        '
        Me.rtbRxCDon.Location = New System.Drawing.Point(79, 39)
        Me.rtbRxCDon.Name = "rtbRxCDon"
        Me.rtbRxCDon.Size = New System.Drawing.Size(64, 23)
        ' rtbRxCDon has TabIndex 0 and rtbRxCDoff has 1, so Tab visits the upper box (y 39) before
        ' the lower one (y 67), matching the top-to-bottom layout.
        Me.rtbRxCDon.TabIndex = 0
        Me.rtbRxCDon.Tag = "D|-125|-70|"
        Me.rtbRxCDon.Text = ""
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnLoadDefaults)
        Me.GroupBox10.Controls.Add(Me.FlashFirmware_boot)
        Me.GroupBox10.Controls.Add(Me.PingApp)
        Me.GroupBox10.Controls.Add(Me.GotoBoot_app)
        ' GroupBox10 spans x 501 to 623. That places it between gbCarrierDetect, which ends at
        ' 495, and GroupBox7, which starts at 633.
        Me.GroupBox10.Location = New System.Drawing.Point(501, 148)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(122, 173)
        Me.GroupBox10.TabIndex = 142
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "App Functions"
        '
        'btnLoadDefaults
        '
        Me.btnLoadDefaults.Location = New System.Drawing.Point(17, 135)
        Me.btnLoadDefaults.Name = "btnLoadDefaults"
        Me.btnLoadDefaults.Size = New System.Drawing.Size(94, 34)
        ' Tab order here runs against the layout: GotoBoot_app 68, PingApp 69, FlashFirmware_boot
        ' 70, btnLoadDefaults 71. Tab therefore visits the third button first, then the second,
        ' then the top one, and ends at the bottom one.
        Me.btnLoadDefaults.TabIndex = 71
        Me.btnLoadDefaults.Text = "Load defaults"
        Me.btnLoadDefaults.UseVisualStyleBackColor = True
        '
        'FlashFirmware_boot
        '
        Me.FlashFirmware_boot.Location = New System.Drawing.Point(27, 20)
        Me.FlashFirmware_boot.Name = "FlashFirmware_boot"
        Me.FlashFirmware_boot.Size = New System.Drawing.Size(74, 40)
        Me.FlashFirmware_boot.TabIndex = 70
        Me.FlashFirmware_boot.Text = "Flash Firmware"
        Me.FlashFirmware_boot.UseVisualStyleBackColor = True
        '
        'PingApp
        '
        Me.PingApp.Location = New System.Drawing.Point(26, 64)
        Me.PingApp.Name = "PingApp"
        Me.PingApp.Size = New System.Drawing.Size(77, 25)
        Me.PingApp.TabIndex = 69
        Me.PingApp.Text = "Ping App"
        Me.PingApp.UseVisualStyleBackColor = True
        '
        'GotoBoot_app
        '
        Me.GotoBoot_app.Location = New System.Drawing.Point(26, 96)
        Me.GotoBoot_app.Name = "GotoBoot_app"
        Me.GotoBoot_app.Size = New System.Drawing.Size(77, 33)
        Me.GotoBoot_app.TabIndex = 68
        Me.GotoBoot_app.Text = "GoToBoot"
        Me.GotoBoot_app.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnJumpToBoot_boot)
        Me.GroupBox7.Controls.Add(Me.btnReset_boot)
        Me.GroupBox7.Controls.Add(Me.btnJumpToApp_boot)
        Me.GroupBox7.Controls.Add(Me.btPingBoot_boot)
        Me.GroupBox7.Controls.Add(Me.EraseSector_boot)
        Me.GroupBox7.Controls.Add(Me.CheckCRC32_boot)
        Me.GroupBox7.Location = New System.Drawing.Point(633, 108)
        Me.GroupBox7.Name = "GroupBox7"
        ' The box starts at y 108 and is 283 pixels tall, so it ends at 391 on the page. Inside
        ' it, the lowest button ends at 227 + 44 = 271, well within the height.
        Me.GroupBox7.Size = New System.Drawing.Size(111, 283)
        Me.GroupBox7.TabIndex = 141
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Boot Functions"
        '
        'btnJumpToBoot_boot
        '
        Me.btnJumpToBoot_boot.Location = New System.Drawing.Point(20, 227)
        Me.btnJumpToBoot_boot.Name = "btnJumpToBoot_boot"
        Me.btnJumpToBoot_boot.Size = New System.Drawing.Size(74, 44)
        Me.btnJumpToBoot_boot.TabIndex = 74
        Me.btnJumpToBoot_boot.Text = "Jump to Boot"
        Me.btnJumpToBoot_boot.UseVisualStyleBackColor = True
        '
        'btnReset_boot
        '
        Me.btnReset_boot.Location = New System.Drawing.Point(21, 188)
        Me.btnReset_boot.Name = "btnReset_boot"
        Me.btnReset_boot.Size = New System.Drawing.Size(74, 32)
        Me.btnReset_boot.TabIndex = 73
        Me.btnReset_boot.Text = "Reset"
        Me.btnReset_boot.UseVisualStyleBackColor = True
        '
        'btnJumpToApp_boot
        '
        Me.btnJumpToApp_boot.Location = New System.Drawing.Point(21, 142)
        Me.btnJumpToApp_boot.Name = "btnJumpToApp_boot"
        Me.btnJumpToApp_boot.Size = New System.Drawing.Size(72, 40)
        Me.btnJumpToApp_boot.TabIndex = 72
        Me.btnJumpToApp_boot.Text = "Jump To App"
        Me.btnJumpToApp_boot.UseVisualStyleBackColor = True
        '
        'btPingBoot_boot
        '
        Me.btPingBoot_boot.Location = New System.Drawing.Point(21, 101)
        Me.btPingBoot_boot.Name = "btPingBoot_boot"
        Me.btPingBoot_boot.Size = New System.Drawing.Size(72, 40)
        Me.btPingBoot_boot.TabIndex = 71
        Me.btPingBoot_boot.Text = "Ping Boot"
        Me.btPingBoot_boot.UseVisualStyleBackColor = True
        '
        'EraseSector_boot
        '
        Me.EraseSector_boot.Location = New System.Drawing.Point(21, 60)
        Me.EraseSector_boot.Name = "EraseSector_boot"
        Me.EraseSector_boot.Size = New System.Drawing.Size(72, 40)
        Me.EraseSector_boot.TabIndex = 70
        Me.EraseSector_boot.Text = "Erase Sector"
        Me.EraseSector_boot.UseVisualStyleBackColor = True
        '
        'CheckCRC32_boot
        '
        Me.CheckCRC32_boot.Location = New System.Drawing.Point(21, 18)
        Me.CheckCRC32_boot.Name = "CheckCRC32_boot"
        Me.CheckCRC32_boot.Size = New System.Drawing.Size(72, 40)
        Me.CheckCRC32_boot.TabIndex = 69
        Me.CheckCRC32_boot.Text = "Check CRC32"
        Me.CheckCRC32_boot.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblBuildNum)
        Me.GroupBox2.Controls.Add(Me.TxtFirmwareVersion)
        Me.GroupBox2.Location = New System.Drawing.Point(358, 335)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 86)
        Me.GroupBox2.TabIndex = 140
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Firmware Version"
        '
        'lblBuildNum
        '
        Me.lblBuildNum.AccessibleDescription = "Build Number: "
        Me.lblBuildNum.AutoSize = True
        Me.lblBuildNum.Location = New System.Drawing.Point(21, 50)
        Me.lblBuildNum.Name = "lblBuildNum"
        Me.lblBuildNum.Size = New System.Drawing.Size(45, 15)
        Me.lblBuildNum.TabIndex = 140
        ' "Label1" is the starting caption. With AutoSize True, the label's width follows whatever
        ' text it is later given.
        Me.lblBuildNum.Text = "Label1"
        '
        'TxtFirmwareVersion
        '
        Me.TxtFirmwareVersion.AcceptsReturn = True
        Me.TxtFirmwareVersion.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFirmwareVersion.Cursor = System.Windows.Forms.Cursors.IBeam
        ' An 8-point Arial font keeps the text inside this box's 20-pixel height, as the other
        ' entry boxes do.
        Me.TxtFirmwareVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFirmwareVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFirmwareVersion.Location = New System.Drawing.Point(30, 21)
        ' On a TextBox, MaxLength 0 removes the application limit on text length and leaves the
        ' system maximum in place.
        Me.TxtFirmwareVersion.MaxLength = 0
        Me.TxtFirmwareVersion.Name = "TxtFirmwareVersion"
        ' ReadOnly stops the user from typing but still allows selecting and copying. Assigning
        ' Text from code still updates what is shown.
        Me.TxtFirmwareVersion.ReadOnly = True
        Me.TxtFirmwareVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        ' The box is 49 pixels wide and a TextBox does not resize to its text. A version string
        ' wider than that scrolls inside the box instead of widening it.
        Me.TxtFirmwareVersion.Size = New System.Drawing.Size(49, 20)
        Me.TxtFirmwareVersion.TabIndex = 139
        '
        'gbSerialNumber
        '
        Me.gbSerialNumber.Controls.Add(Me.rtbSerNumb)
        Me.gbSerialNumber.Controls.Add(Me.cmdProgSerNumb)
        Me.gbSerialNumber.Location = New System.Drawing.Point(431, 6)
        Me.gbSerialNumber.Name = "gbSerialNumber"
        Me.gbSerialNumber.Size = New System.Drawing.Size(124, 94)
        Me.gbSerialNumber.TabIndex = 3
        Me.gbSerialNumber.TabStop = False
        Me.gbSerialNumber.Text = "Serial Number"
        '
        'rtbSerNumb
        '
        Me.rtbSerNumb.Location = New System.Drawing.Point(8, 22)
        Me.rtbSerNumb.Name = "rtbSerNumb"
        Me.rtbSerNumb.Size = New System.Drawing.Size(104, 21)
        Me.rtbSerNumb.TabIndex = 9
        Me.rtbSerNumb.Text = ""
        '
        'cmdProgSerNumb
        '
        Me.cmdProgSerNumb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProgSerNumb.Location = New System.Drawing.Point(8, 49)
        Me.cmdProgSerNumb.Name = "cmdProgSerNumb"
        Me.cmdProgSerNumb.Size = New System.Drawing.Size(104, 35)
        ' cmdProgSerNumb has TabIndex 7, lower than rtbSerNumb's 9. Tab therefore reaches the
        ' button before the entry box, even though the box sits above it.
        Me.cmdProgSerNumb.TabIndex = 7
        Me.cmdProgSerNumb.Text = "Set S/N"
        Me.cmdProgSerNumb.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox32)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 209)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Model Information"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rtbSubBand)
        Me.GroupBox5.Controls.Add(Me.lbl_SubBand)
        Me.GroupBox5.Controls.Add(Me.rbSBOther)
        Me.GroupBox5.Controls.Add(Me.rbSB_0)
        Me.GroupBox5.Controls.Add(Me.rbSB_M)
        Me.GroupBox5.Controls.Add(Me.rbSB_G)
        Me.GroupBox5.Controls.Add(Me.rbSB_B)
        Me.GroupBox5.Controls.Add(Me.rbSB_A)
        Me.GroupBox5.Location = New System.Drawing.Point(14, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(84, 183)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sub-Band"
        '
        'rtbSubBand
        '
        Me.rtbSubBand.Location = New System.Drawing.Point(15, 151)
        ' MaxLength 2 caps typed input at two characters. For example, "AB" is accepted and a
        ' third character is refused.
        Me.rtbSubBand.MaxLength = 2
        Me.rtbSubBand.Name = "rtbSubBand"
        Me.rtbSubBand.Size = New System.Drawing.Size(36, 21)
        Me.rtbSubBand.TabIndex = 9
        Me.rtbSubBand.Text = ""
        '
        'lbl_SubBand
        '
        Me.lbl_SubBand.AutoSize = True
        Me.lbl_SubBand.Location = New System.Drawing.Point(57, 154)
        Me.lbl_SubBand.Name = "lbl_SubBand"
        Me.lbl_SubBand.Size = New System.Drawing.Size(14, 15)
        Me.lbl_SubBand.TabIndex = 9
        ' The label starts with the text "?". With AutoSize True it stays 14 pixels wide while the
        ' text is a single character.
        Me.lbl_SubBand.Text = "?"
        '
        'rbSBOther
        '
        Me.rbSBOther.AutoSize = True
        Me.rbSBOther.Location = New System.Drawing.Point(15, 127)
        Me.rbSBOther.Name = "rbSBOther"
        Me.rbSBOther.Size = New System.Drawing.Size(55, 19)
        ' rbSBOther, rtbSubBand and lbl_SubBand all use TabIndex 9. Because the values are equal,
        ' TabIndex alone does not fix their relative tab order.
        Me.rbSBOther.TabIndex = 9
        Me.rbSBOther.TabStop = True
        Me.rbSBOther.Text = "Other"
        Me.rbSBOther.UseVisualStyleBackColor = True
        '
        'rbSB_0
        '
        Me.rbSB_0.AutoSize = True
        Me.rbSB_0.Location = New System.Drawing.Point(15, 105)
        Me.rbSB_0.Name = "rbSB_0"
        Me.rbSB_0.Size = New System.Drawing.Size(34, 19)
        Me.rbSB_0.TabIndex = 8
        Me.rbSB_0.TabStop = True
        Me.rbSB_0.Text = "O"
        Me.rbSB_0.UseVisualStyleBackColor = True
        '
        'rbSB_M
        '
        Me.rbSB_M.AutoSize = True
        Me.rbSB_M.Location = New System.Drawing.Point(15, 83)
        Me.rbSB_M.Name = "rbSB_M"
        Me.rbSB_M.Size = New System.Drawing.Size(36, 19)
        Me.rbSB_M.TabIndex = 7
        Me.rbSB_M.TabStop = True
        Me.rbSB_M.Text = "M"
        Me.rbSB_M.UseVisualStyleBackColor = True
        '
        'rbSB_G
        '
        Me.rbSB_G.AutoSize = True
        Me.rbSB_G.Location = New System.Drawing.Point(15, 61)
        Me.rbSB_G.Name = "rbSB_G"
        Me.rbSB_G.Size = New System.Drawing.Size(34, 19)
        Me.rbSB_G.TabIndex = 6
        Me.rbSB_G.TabStop = True
        Me.rbSB_G.Text = "G"
        Me.rbSB_G.UseVisualStyleBackColor = True
        '
        'rbSB_B
        '
        Me.rbSB_B.AutoSize = True
        Me.rbSB_B.Location = New System.Drawing.Point(15, 39)
        Me.rbSB_B.Name = "rbSB_B"
        Me.rbSB_B.Size = New System.Drawing.Size(33, 19)
        Me.rbSB_B.TabIndex = 5
        Me.rbSB_B.TabStop = True
        Me.rbSB_B.Text = "B"
        Me.rbSB_B.UseVisualStyleBackColor = True
        '
        'rbSB_A
        '
        Me.rbSB_A.AutoSize = True
        Me.rbSB_A.Location = New System.Drawing.Point(15, 17)
        Me.rbSB_A.Name = "rbSB_A"
        Me.rbSB_A.Size = New System.Drawing.Size(32, 19)
        Me.rbSB_A.TabIndex = 4
        Me.rbSB_A.TabStop = True
        ' Each radio button from rbSB_A (4) to rbSBOther (9) sets TabStop True, and this method
        ' checks none of them, so the group starts with no selection.
        Me.rbSB_A.Text = "A"
        Me.rbSB_A.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.GroupBox27)
        Me.GroupBox32.Controls.Add(Me.GroupBox29)
        Me.GroupBox32.Location = New System.Drawing.Point(108, 17)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(292, 185)
        Me.GroupBox32.TabIndex = 7
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Band Edge Frequencies"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label34)
        Me.GroupBox27.Controls.Add(Me.Label35)
        Me.GroupBox27.Controls.Add(Me.rtbAFreqHigh)
        Me.GroupBox27.Controls.Add(Me.rtbAFreqLow)
        Me.GroupBox27.Location = New System.Drawing.Point(8, 100)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(281, 77)
        Me.GroupBox27.TabIndex = 5
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Auto-Align Frequencies"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(9, 46)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(136, 15)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "Upper Band edge (470)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(136, 15)
        Me.Label35.TabIndex = 1
        ' The captions give example values in parentheses: 450 and 470 here, and 450000000 and
        ' 470000000 in GroupBox29. Each value in GroupBox29 is the value here times 1,000,000,
        ' matching MaxLength 3 on these boxes and MaxLength 9 on those.
        Me.Label35.Text = "Lower Band edge (450)"
        '
        'rtbAFreqHigh
        '
        Me.rtbAFreqHigh.AccessibleName = "rtbAFreqHigh"
        Me.rtbAFreqHigh.Location = New System.Drawing.Point(192, 41)
        ' MaxLength 3 fits a three-digit value such as the 470 shown in Label34. A value of 1000
        ' would be stopped at its fourth digit.
        Me.rtbAFreqHigh.MaxLength = 3
        Me.rtbAFreqHigh.Name = "rtbAFreqHigh"
        Me.rtbAFreqHigh.Size = New System.Drawing.Size(83, 21)
        ' rtbAFreqHigh has TabIndex 11 and rtbAFreqLow has 12. Tab therefore enters the lower box
        ' on screen (y 41) before the upper one (y 14). GroupBox29 does the opposite:
        ' rtbFREQLOWLIM (10, y 18) comes before rtbFREQHILIM (11, y 45).
        Me.rtbAFreqHigh.TabIndex = 11
        Me.rtbAFreqHigh.Text = ""
        '
        'rtbAFreqLow
        '
        Me.rtbAFreqLow.AccessibleName = "rtbAFreqLow"
        Me.rtbAFreqLow.Location = New System.Drawing.Point(192, 14)
        Me.rtbAFreqLow.MaxLength = 3
        Me.rtbAFreqLow.Name = "rtbAFreqLow"
        Me.rtbAFreqLow.Size = New System.Drawing.Size(83, 21)
        Me.rtbAFreqLow.TabIndex = 12
        Me.rtbAFreqLow.Text = ""
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label36)
        Me.GroupBox29.Controls.Add(Me.Label37)
        Me.GroupBox29.Controls.Add(Me.rtbFREQLOWLIM)
        Me.GroupBox29.Controls.Add(Me.rtbFREQHILIM)
        Me.GroupBox29.Location = New System.Drawing.Point(8, 17)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(281, 77)
        Me.GroupBox29.TabIndex = 3
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Frequency Programming Limits"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 48)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(178, 15)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Upper Band edge (470000000)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(178, 15)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "Lower Band edge (450000000)"
        '
        'rtbFREQLOWLIM
        '
        Me.rtbFREQLOWLIM.AccessibleName = "rtbFREQLOWLIM"
        Me.rtbFREQLOWLIM.Location = New System.Drawing.Point(192, 18)
        ' MaxLength 9 accepts 470000000, which has nine digits. A ten-digit value such as
        ' 1000000000 is stopped at its tenth character.
        Me.rtbFREQLOWLIM.MaxLength = 9
        Me.rtbFREQLOWLIM.Name = "rtbFREQLOWLIM"
        Me.rtbFREQLOWLIM.Size = New System.Drawing.Size(83, 21)
        Me.rtbFREQLOWLIM.TabIndex = 10
        Me.rtbFREQLOWLIM.Text = ""
        '
        'rtbFREQHILIM
        '
        Me.rtbFREQHILIM.AccessibleName = "rtbFREQHILIM"
        Me.rtbFREQHILIM.Location = New System.Drawing.Point(192, 45)
        Me.rtbFREQHILIM.MaxLength = 9
        Me.rtbFREQHILIM.Name = "rtbFREQHILIM"
        Me.rtbFREQHILIM.Size = New System.Drawing.Size(83, 21)
        Me.rtbFREQHILIM.TabIndex = 11
        Me.rtbFREQHILIM.Text = ""
        '
        'tpRadioUsg
        '
        Me.tpRadioUsg.BackColor = System.Drawing.SystemColors.Control
        Me.tpRadioUsg.Controls.Add(Me.lblEventData)
        Me.tpRadioUsg.Controls.Add(Me.btnClearEvent)
        Me.tpRadioUsg.Controls.Add(Me.TableLayoutPanel2)
        Me.tpRadioUsg.Controls.Add(Me.btnClearUsage)
        Me.tpRadioUsg.Controls.Add(Me.btnRadioUsage)
        Me.tpRadioUsg.Controls.Add(Me.TableLayoutPanel4)
        Me.tpRadioUsg.Location = New System.Drawing.Point(4, 24)
        Me.tpRadioUsg.Name = "tpRadioUsg"
        Me.tpRadioUsg.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRadioUsg.Size = New System.Drawing.Size(754, 438)
        Me.tpRadioUsg.TabIndex = 7
        Me.tpRadioUsg.Text = "Usage"
        '
        'lblEventData
        '
        Me.lblEventData.AutoSize = True
        Me.lblEventData.Location = New System.Drawing.Point(10, 238)
        Me.lblEventData.Name = "lblEventData"
        Me.lblEventData.Size = New System.Drawing.Size(66, 15)
        Me.lblEventData.TabIndex = 28
        Me.lblEventData.Text = "Event Data"
        '
        'btnClearEvent
        '
        Me.btnClearEvent.Location = New System.Drawing.Point(458, 249)
        Me.btnClearEvent.Name = "btnClearEvent"
        Me.btnClearEvent.Size = New System.Drawing.Size(108, 37)
        Me.btnClearEvent.TabIndex = 27
        Me.btnClearEvent.Text = "Clear Event Data"
        Me.btnClearEvent.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        ' Single cell borders draw one-pixel lines around every cell. That line is why column 0's
        ' left-anchored labels sit at x 4: one pixel of border plus a 3-pixel margin.
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 5
        ' Five 20% columns split 446 pixels into about 89 each, giving column edges near 89, 178,
        ' 267, 356 and 445. The right-anchored labels below end on these edges, for example
        ' lblTxon1 at 253 + 14 = 267.
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        ' Controls.Add(control, column, row) takes the column first, then the row, so (1, 1) is
        ' the second column of the second row. Row 0 holds the headers Label101, Label83, lbl85,
        ' lbl86 and lbl87. Rows 1 to 6 each hold the labels whose number matches the row, such as
        ' lblTempon3 at (0, 3). The 35 calls fill all 5 x 7 cells once each, and their order does
        ' not affect placement.
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempoff1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempon1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempoff2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempoff3, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempon3, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempon2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempon4, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempon5, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempon6, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempoff4, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempoff5, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTempoff6, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label83, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxon1, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxon2, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxon3, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxon4, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxon5, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl85, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl86, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl87, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxoff1, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPercent1, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxoff2, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxoff3, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPercent2, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPercent3, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPercent4, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxoff4, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxoff5, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPercent5, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPercent6, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxoff6, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTxon6, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label101, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 249)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        ' The row percentages (14.28572 twice and 14.28571 five times) add up to 100.00001, which
        ' splits 183 pixels into rows of about 26. The labels' recorded y values step by 25: 6,
        ' 31, 56, 81 and so on.
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(446, 183)
        Me.TableLayoutPanel2.TabIndex = 26
        '
        'lblTempoff1
        '
        Me.lblTempoff1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTempoff1.AutoSize = True
        Me.lblTempoff1.Location = New System.Drawing.Point(164, 31)
        Me.lblTempoff1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTempoff1.Name = "lblTempoff1"
        Me.lblTempoff1.Size = New System.Drawing.Size(14, 15)
        Me.lblTempoff1.TabIndex = 1
        ' Each data cell starts showing "0", which is 14 pixels wide. If Text grows longer, the
        ' right anchor keeps the right edge fixed and the label widens to the left.
        Me.lblTempoff1.Text = "0"
        '
        'lblTempon1
        '
        Me.lblTempon1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempon1.AutoSize = True
        Me.lblTempon1.Location = New System.Drawing.Point(4, 31)
        Me.lblTempon1.Name = "lblTempon1"
        Me.lblTempon1.Size = New System.Drawing.Size(14, 15)
        Me.lblTempon1.TabIndex = 0
        Me.lblTempon1.Text = "0"
        '
        'lblTempoff2
        '
        Me.lblTempoff2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTempoff2.AutoSize = True
        Me.lblTempoff2.Location = New System.Drawing.Point(164, 56)
        Me.lblTempoff2.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTempoff2.Name = "lblTempoff2"
        Me.lblTempoff2.Size = New System.Drawing.Size(14, 15)
        Me.lblTempoff2.TabIndex = 3
        Me.lblTempoff2.Text = "0"
        '
        'lblTempoff3
        '
        Me.lblTempoff3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTempoff3.AutoSize = True
        Me.lblTempoff3.Location = New System.Drawing.Point(164, 81)
        Me.lblTempoff3.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTempoff3.Name = "lblTempoff3"
        Me.lblTempoff3.Size = New System.Drawing.Size(14, 15)
        Me.lblTempoff3.TabIndex = 5
        Me.lblTempoff3.Text = "0"
        '
        'lblTempon3
        '
        Me.lblTempon3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempon3.AutoSize = True
        Me.lblTempon3.Location = New System.Drawing.Point(4, 81)
        Me.lblTempon3.Name = "lblTempon3"
        Me.lblTempon3.Size = New System.Drawing.Size(14, 15)
        Me.lblTempon3.TabIndex = 4
        Me.lblTempon3.Text = "0"
        '
        'lblTempon2
        '
        Me.lblTempon2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempon2.AutoSize = True
        Me.lblTempon2.Location = New System.Drawing.Point(4, 56)
        Me.lblTempon2.Name = "lblTempon2"
        Me.lblTempon2.Size = New System.Drawing.Size(14, 15)
        Me.lblTempon2.TabIndex = 2
        Me.lblTempon2.Text = "0"
        '
        'lblTempon4
        '
        Me.lblTempon4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempon4.AutoSize = True
        Me.lblTempon4.Location = New System.Drawing.Point(4, 106)
        Me.lblTempon4.Name = "lblTempon4"
        Me.lblTempon4.Size = New System.Drawing.Size(14, 15)
        Me.lblTempon4.TabIndex = 14
        Me.lblTempon4.Text = "0"
        '
        'lblTempon5
        '
        Me.lblTempon5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempon5.AutoSize = True
        Me.lblTempon5.Location = New System.Drawing.Point(4, 131)
        Me.lblTempon5.Name = "lblTempon5"
        Me.lblTempon5.Size = New System.Drawing.Size(14, 15)
        Me.lblTempon5.TabIndex = 16
        Me.lblTempon5.Text = "0"
        '
        'lblTempon6
        '
        Me.lblTempon6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempon6.AutoSize = True
        Me.lblTempon6.Location = New System.Drawing.Point(4, 159)
        Me.lblTempon6.Name = "lblTempon6"
        Me.lblTempon6.Size = New System.Drawing.Size(14, 15)
        Me.lblTempon6.TabIndex = 18
        Me.lblTempon6.Text = "0"
        '
        'lblTempoff4
        '
        Me.lblTempoff4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTempoff4.AutoSize = True
        Me.lblTempoff4.Location = New System.Drawing.Point(164, 106)
        Me.lblTempoff4.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTempoff4.Name = "lblTempoff4"
        Me.lblTempoff4.Size = New System.Drawing.Size(14, 15)
        Me.lblTempoff4.TabIndex = 15
        Me.lblTempoff4.Text = "0"
        '
        'lblTempoff5
        '
        Me.lblTempoff5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTempoff5.AutoSize = True
        Me.lblTempoff5.Location = New System.Drawing.Point(164, 131)
        Me.lblTempoff5.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTempoff5.Name = "lblTempoff5"
        Me.lblTempoff5.Size = New System.Drawing.Size(14, 15)
        Me.lblTempoff5.TabIndex = 17
        Me.lblTempoff5.Text = "0"
        '
        'lblTempoff6
        '
        Me.lblTempoff6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTempoff6.AutoSize = True
        Me.lblTempoff6.Location = New System.Drawing.Point(164, 159)
        Me.lblTempoff6.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTempoff6.Name = "lblTempoff6"
        Me.lblTempoff6.Size = New System.Drawing.Size(14, 15)
        Me.lblTempoff6.TabIndex = 19
        Me.lblTempoff6.Text = "0"
        '
        'Label83
        '
        Me.Label83.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(99, 6)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(76, 15)
        Me.Label83.TabIndex = 25
        Me.Label83.Text = "Temp Off (C)"
        '
        'lblTxon1
        '
        Me.lblTxon1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxon1.AutoSize = True
        Me.lblTxon1.Location = New System.Drawing.Point(253, 31)
        Me.lblTxon1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxon1.Name = "lblTxon1"
        Me.lblTxon1.Size = New System.Drawing.Size(14, 15)
        Me.lblTxon1.TabIndex = 26
        Me.lblTxon1.Text = "0"
        '
        'lblTxon2
        '
        Me.lblTxon2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxon2.AutoSize = True
        Me.lblTxon2.Location = New System.Drawing.Point(253, 56)
        Me.lblTxon2.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxon2.Name = "lblTxon2"
        Me.lblTxon2.Size = New System.Drawing.Size(14, 15)
        Me.lblTxon2.TabIndex = 27
        Me.lblTxon2.Text = "0"
        '
        'lblTxon3
        '
        Me.lblTxon3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxon3.AutoSize = True
        Me.lblTxon3.Location = New System.Drawing.Point(253, 81)
        Me.lblTxon3.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxon3.Name = "lblTxon3"
        Me.lblTxon3.Size = New System.Drawing.Size(14, 15)
        Me.lblTxon3.TabIndex = 28
        Me.lblTxon3.Text = "0"
        '
        'lblTxon4
        '
        Me.lblTxon4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxon4.AutoSize = True
        Me.lblTxon4.Location = New System.Drawing.Point(253, 106)
        Me.lblTxon4.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxon4.Name = "lblTxon4"
        Me.lblTxon4.Size = New System.Drawing.Size(14, 15)
        Me.lblTxon4.TabIndex = 29
        Me.lblTxon4.Text = "0"
        '
        'lblTxon5
        '
        Me.lblTxon5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxon5.AutoSize = True
        Me.lblTxon5.Location = New System.Drawing.Point(253, 131)
        Me.lblTxon5.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxon5.Name = "lblTxon5"
        Me.lblTxon5.Size = New System.Drawing.Size(14, 15)
        Me.lblTxon5.TabIndex = 30
        Me.lblTxon5.Text = "0"
        '
        'lbl85
        '
        Me.lbl85.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbl85.AutoSize = True
        ' lbl85 uses a zero right margin and ends at 196 + 71 = 267. That is the same edge as the
        ' lblTxon values below it.
        Me.lbl85.Location = New System.Drawing.Point(196, 6)
        Me.lbl85.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl85.Name = "lbl85"
        Me.lbl85.Size = New System.Drawing.Size(71, 15)
        Me.lbl85.TabIndex = 31
        Me.lbl85.Text = "Tx On (Sec)"
        '
        'lbl86
        '
        Me.lbl86.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbl86.AutoSize = True
        Me.lbl86.Location = New System.Drawing.Point(286, 6)
        Me.lbl86.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl86.Name = "lbl86"
        Me.lbl86.Size = New System.Drawing.Size(70, 15)
        Me.lbl86.TabIndex = 32
        Me.lbl86.Text = "Tx Off (Sec)"
        '
        'lbl87
        '
        Me.lbl87.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbl87.AutoSize = True
        ' lbl87 is the widest header at 85 pixels, nearly filling its 89-pixel column. It ends at
        ' 360 + 85 = 445.
        Me.lbl87.Location = New System.Drawing.Point(360, 6)
        Me.lbl87.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl87.Name = "lbl87"
        Me.lbl87.Size = New System.Drawing.Size(85, 15)
        Me.lbl87.TabIndex = 33
        Me.lbl87.Text = "Duty Cycle (%)"
        '
        'lblTxoff1
        '
        Me.lblTxoff1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxoff1.AutoSize = True
        Me.lblTxoff1.Location = New System.Drawing.Point(342, 31)
        Me.lblTxoff1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxoff1.Name = "lblTxoff1"
        Me.lblTxoff1.Size = New System.Drawing.Size(14, 15)
        Me.lblTxoff1.TabIndex = 34
        Me.lblTxoff1.Text = "0"
        '
        'lblPercent1
        '
        Me.lblPercent1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPercent1.AutoSize = True
        ' lblPercent1, at cell (4, 1), ends at 431 + 14 = 445, the right edge of the last column.
        ' It lines up with its header, lbl87.
        Me.lblPercent1.Location = New System.Drawing.Point(431, 31)
        Me.lblPercent1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblPercent1.Name = "lblPercent1"
    End Sub

End Class
