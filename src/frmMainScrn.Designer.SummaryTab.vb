Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSummaryTab()

        'Label67
        '
        Me.Label67.Size = New System.Drawing.Size(55, 15)
        ' Label67 is sized 55x15 for the "Rx RAN" caption, 7 px wider than the 48 px that Label78
        ' measures for "Tx RAN". Labels take no keyboard focus by default, so TabIndex on a label
        ' only sets its place in the tab order. None of the captions in this method contain an
        ' ampersand, so that order is not used to pass focus onward from a mnemonic.
        Me.Label67.TabIndex = 77
        Me.Label67.Text = "Rx RAN"
        '
        'Label78
        '
        Me.Label78.Anchor = System.Windows.Forms.AnchorStyles.None
        ' With AutoSize on, the Size assigned a few lines below is only the width and height the
        ' designer measured. At run time the label measures itself again whenever its Text or Font
        ' changes.
        Me.Label78.AutoSize = True
        ' Anchor None centres a control in its cell. The header's midpoint, 114 + 48/2 = 138,
        ' matches the value labels below, 112 + 52/2 = 138, so the header and its column of values
        ' share one vertical centre line even though their widths differ.
        Me.Label78.Location = New System.Drawing.Point(114, 3)
        Me.Label78.Name = "Label78"
        ' The 48 px width fits "Tx RAN" in the inherited font. Label78 has no Font line, so a
        ' change to its parent's font resizes it.
        Me.Label78.Size = New System.Drawing.Size(48, 15)
        Me.Label78.TabIndex = 169
        Me.Label78.Text = "Tx RAN"
        '
        'lblSUM_TX_RAN_0
        '
        Me.lblSUM_TX_RAN_0.Anchor = System.Windows.Forms.AnchorStyles.None
        ' Because these value labels are anchored None and not Left, a longer Text widens the
        ' label equally on both sides of the 138 centre line. The left edge does not stay at 112.
        Me.lblSUM_TX_RAN_0.AutoSize = True
        ' The values stack at x=112, with y rising by 19 per index from 22 (index 0) to 174 (index
        ' 8). Index 9 sits at 196, which is 22 below index 8 rather than 19.
        Me.lblSUM_TX_RAN_0.Location = New System.Drawing.Point(112, 22)
        Me.lblSUM_TX_RAN_0.Name = "lblSUM_TX_RAN_0"
        Me.lblSUM_TX_RAN_0.Size = New System.Drawing.Size(52, 15)
        ' TabIndex runs 190 through 199 for indexes 0 through 9, so the label for index n has
        ' TabIndex 190 + n. Keep this pattern if a label is inserted or renumbered.
        Me.lblSUM_TX_RAN_0.TabIndex = 190
        Me.lblSUM_TX_RAN_0.Text = "TxRAN0"
        '
        'lblSUM_TX_RAN_1
        '
        Me.lblSUM_TX_RAN_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_1.AutoSize = True
        Me.lblSUM_TX_RAN_1.Location = New System.Drawing.Point(112, 41)
        Me.lblSUM_TX_RAN_1.Name = "lblSUM_TX_RAN_1"
        Me.lblSUM_TX_RAN_1.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_1.TabIndex = 191
        Me.lblSUM_TX_RAN_1.Text = "TxRAN1"
        '
        'lblSUM_TX_RAN_2
        '
        Me.lblSUM_TX_RAN_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_2.AutoSize = True
        Me.lblSUM_TX_RAN_2.Location = New System.Drawing.Point(112, 60)
        Me.lblSUM_TX_RAN_2.Name = "lblSUM_TX_RAN_2"
        Me.lblSUM_TX_RAN_2.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_2.TabIndex = 192
        Me.lblSUM_TX_RAN_2.Text = "TxRAN2"
        '
        'lblSUM_TX_RAN_3
        '
        Me.lblSUM_TX_RAN_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_3.AutoSize = True
        Me.lblSUM_TX_RAN_3.Location = New System.Drawing.Point(112, 79)
        Me.lblSUM_TX_RAN_3.Name = "lblSUM_TX_RAN_3"
        Me.lblSUM_TX_RAN_3.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_3.TabIndex = 193
        Me.lblSUM_TX_RAN_3.Text = "TxRAN3"
        '
        'lblSUM_TX_RAN_4
        '
        Me.lblSUM_TX_RAN_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_4.AutoSize = True
        Me.lblSUM_TX_RAN_4.Location = New System.Drawing.Point(112, 98)
        Me.lblSUM_TX_RAN_4.Name = "lblSUM_TX_RAN_4"
        Me.lblSUM_TX_RAN_4.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_4.TabIndex = 194
        Me.lblSUM_TX_RAN_4.Text = "TxRAN4"
        '
        'lblSUM_TX_RAN_5
        '
        Me.lblSUM_TX_RAN_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_5.AutoSize = True
        Me.lblSUM_TX_RAN_5.Location = New System.Drawing.Point(112, 117)
        Me.lblSUM_TX_RAN_5.Name = "lblSUM_TX_RAN_5"
        Me.lblSUM_TX_RAN_5.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_5.TabIndex = 195
        Me.lblSUM_TX_RAN_5.Text = "TxRAN5"
        '
        'lblSUM_TX_RAN_6
        '
        Me.lblSUM_TX_RAN_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_6.AutoSize = True
        Me.lblSUM_TX_RAN_6.Location = New System.Drawing.Point(112, 136)
        Me.lblSUM_TX_RAN_6.Name = "lblSUM_TX_RAN_6"
        Me.lblSUM_TX_RAN_6.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_6.TabIndex = 196
        Me.lblSUM_TX_RAN_6.Text = "TxRAN6"
        '
        'lblSUM_TX_RAN_7
        '
        Me.lblSUM_TX_RAN_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_7.AutoSize = True
        Me.lblSUM_TX_RAN_7.Location = New System.Drawing.Point(112, 155)
        Me.lblSUM_TX_RAN_7.Name = "lblSUM_TX_RAN_7"
        Me.lblSUM_TX_RAN_7.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_7.TabIndex = 197
        Me.lblSUM_TX_RAN_7.Text = "TxRAN7"
        '
        'lblSUM_TX_RAN_8
        '
        Me.lblSUM_TX_RAN_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_8.AutoSize = True
        Me.lblSUM_TX_RAN_8.Location = New System.Drawing.Point(112, 174)
        Me.lblSUM_TX_RAN_8.Name = "lblSUM_TX_RAN_8"
        Me.lblSUM_TX_RAN_8.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_8.TabIndex = 198
        Me.lblSUM_TX_RAN_8.Text = "TxRAN8"
        '
        'lblSUM_TX_RAN_9
        '
        Me.lblSUM_TX_RAN_9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_TX_RAN_9.AutoSize = True
        ' This y of 196 breaks the 19 px step used by indexes 0 to 8. Any code or layout that
        ' assumes an even spacing for the ten labels must treat index 9 separately.
        Me.lblSUM_TX_RAN_9.Location = New System.Drawing.Point(112, 196)
        Me.lblSUM_TX_RAN_9.Name = "lblSUM_TX_RAN_9"
        Me.lblSUM_TX_RAN_9.Size = New System.Drawing.Size(52, 15)
        Me.lblSUM_TX_RAN_9.TabIndex = 199
        Me.lblSUM_TX_RAN_9.Text = "TxRAN9"
        '
        'tlpSumRadioID
        '
        Me.tlpSumRadioID.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        ' Two columns hold the caption for each row in column 0 and its value in column 1. Rows 0
        ' to 8 pair Model, Firmware Version, Date of Manufacture, Customer ID, serial number, Tx
        ' frequency, Rx frequency, Date Last Programmed and FCC ID. Row 9 holds the IC ID labels.
        Me.tlpSumRadioID.ColumnCount = 2
        ' Column 0 is a fixed 153 px. With Outset cell borders 2 px wide and the label's default 3
        ' px side margin, captions start at x = 2 + 3 = 5. Values start at x = 2 + 153 + 2 + 3 =
        ' 160, which is the x recorded for every column-1 label in this table.
        Me.tlpSumRadioID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        ' As the only Percent column, column 1 gets all the width that is left. That is 366 minus
        ' three 2 px borders minus 153, which gives 207 px. Widening the panel widens only this
        ' column.
        Me.tlpSumRadioID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        ' Controls.Add with a column and a row puts each control in a fixed cell. The order of the
        ' Add calls sets only the order of the panel's Controls collection and its z-order, not
        ' which row a label appears in.
        Me.tlpSumRadioID.Controls.Add(Me.lblICID1, 0, 9)
        Me.tlpSumRadioID.Controls.Add(Me.lblICID, 0, 9)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_Model, 1, 0)
        Me.tlpSumRadioID.Controls.Add(Me.lblModel3, 0, 0)
        Me.tlpSumRadioID.Controls.Add(Me.lblSupplyVolts2, 0, 3)
        Me.tlpSumRadioID.Controls.Add(Me.lblSN, 0, 4)
        Me.tlpSumRadioID.Controls.Add(Me.lblTxfrq, 0, 5)
        Me.tlpSumRadioID.Controls.Add(Me.lblRxFrq, 0, 6)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_CustomerIDNum, 1, 3)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_SerialNumber, 1, 4)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_TxFreq, 1, 5)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_RxFreq, 1, 6)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_FirmwareVersion, 1, 1)
        Me.tlpSumRadioID.Controls.Add(Me.lblFirmware1, 0, 1)
        Me.tlpSumRadioID.Controls.Add(Me.lblDOM1, 0, 2)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_DOM, 1, 2)
        Me.tlpSumRadioID.Controls.Add(Me.lblFCCID1, 0, 8)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_FCCID, 1, 8)
        Me.tlpSumRadioID.Controls.Add(Me.lblDateLastProg1, 0, 7)
        Me.tlpSumRadioID.Controls.Add(Me.lblSUM_DateLastProgrammed, 1, 7)
        ' The location is relative to the table's parent container. Moving the table moves all
        ' twenty labels together, because their own Location values are relative to the table's
        ' cells.
        Me.tlpSumRadioID.Location = New System.Drawing.Point(8, 17)
        Me.tlpSumRadioID.Name = "tlpSumRadioID"
        ' Ten rows at 10% each share 192 - 11 x 2 = 170 px of height, which is 17 px per row. Rows
        ' therefore begin at y = 2, 21, 40 and so on, 19 px apart. RowCount and the RowStyles
        ' entries below must change together, and the percentages must be rebalanced, when a row
        ' is added or removed.
        Me.tlpSumRadioID.RowCount = 10
        ' A left-anchored 15 px label is centred vertically in a 17 px row, so it lands 1 px below
        ' the row top: 3, 22, 41. Labels with no Anchor line keep the default top alignment and
        ' sit on the row top itself. Examples are lblDOM1 at 40, lblDateLastProg1 at 135,
        ' lblFCCID1 at 154 and lblICID1 at 173.
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        ' Both derived sizes above come from this size: the 207 px value column and the 17 px row
        ' height. For example, a height of 212 would give (212 - 22) / 10 = 19 px rows.
        Me.tlpSumRadioID.Size = New System.Drawing.Size(366, 192)
        Me.tlpSumRadioID.TabIndex = 186
        '
        'lblICID1
        '
        Me.lblICID1.AutoSize = True
        ' Its y of 173 is the top of row 9: 2 + 9 x 19. There is no Anchor, so the caption is not
        ' shifted down the extra pixel that the left-anchored captions get.
        Me.lblICID1.Location = New System.Drawing.Point(5, 173)
        Me.lblICID1.Name = "lblICID1"
        Me.lblICID1.Size = New System.Drawing.Size(33, 15)
        Me.lblICID1.TabIndex = 85
        Me.lblICID1.Text = "IC ID"
        '
        'lblICID
        '
        Me.lblICID.AutoSize = True
        Me.lblICID.Location = New System.Drawing.Point(160, 173)
        Me.lblICID.Name = "lblICID"
        ' Padding(5,0,0,0) adds a 5 px gap inside the label before its text, and AutoSize counts
        ' that gap in the width. The same text "Firmware Version" measures 103 px as a caption
        ' without padding and 108 px as a value with it.
        Me.lblICID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblICID.Size = New System.Drawing.Size(48, 15)
        Me.lblICID.TabIndex = 86
        Me.lblICID.Text = "lblICID"
        '
        'lblSUM_Model
        '
        Me.lblSUM_Model.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSUM_Model.AutoSize = True
        ' The font is Microsoft Sans Serif 9 pt, measured in points, with GDI character set 0
        ' (ANSI). Labels in this method that have no Font line take their parent's font instead.
        ' The recorded heights are 15 px in both cases.
        Me.lblSUM_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_Model.Location = New System.Drawing.Point(160, 3)
        Me.lblSUM_Model.Name = "lblSUM_Model"
        Me.lblSUM_Model.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        ' The width of 201 comes from the Left-and-Right anchor, not from the text. The 207 px
        ' value column less the label's 3 px margin on each side gives 207 - 6 = 201. If the
        ' column width changes, this width follows it, whatever the Text.
        Me.lblSUM_Model.Size = New System.Drawing.Size(201, 15)
        Me.lblSUM_Model.TabIndex = 49
        ' This is the only value label in the table anchored to both sides. A long model string is
        ' therefore bounded by the column width and not measured freely like the other AutoSize
        ' value labels.
        Me.lblSUM_Model.Text = "Model"
        '
        'lblModel3
        '
        Me.lblModel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblModel3.AutoSize = True
        Me.lblModel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel3.Location = New System.Drawing.Point(5, 3)
        Me.lblModel3.Name = "lblModel3"
        Me.lblModel3.Size = New System.Drawing.Size(42, 15)
        Me.lblModel3.TabIndex = 50
        Me.lblModel3.Text = "Model"
        '
        'lblSupplyVolts2
        '
        Me.lblSupplyVolts2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSupplyVolts2.AutoSize = True
        Me.lblSupplyVolts2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupplyVolts2.Location = New System.Drawing.Point(5, 60)
        Me.lblSupplyVolts2.Name = "lblSupplyVolts2"
        Me.lblSupplyVolts2.Size = New System.Drawing.Size(75, 15)
        Me.lblSupplyVolts2.TabIndex = 77
        ' This is the caption for row 3, column 0, and it reads "Customer ID". Its value partner
        ' is lblSUM_CustomerIDNum in column 1 of the same row, added to the table above.
        Me.lblSupplyVolts2.Text = "Customer ID"
        '
        'lblSN
        '
        Me.lblSN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSN.AutoSize = True
        Me.lblSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN.Location = New System.Drawing.Point(5, 79)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(141, 15)
        Me.lblSN.TabIndex = 76
        ' At 141 px, "Repeater Serial Number" is the widest caption in column 0. It still fits
        ' inside the fixed 153 px column after its 3 px left margin and 2 px border: 5 + 141 =
        ' 146.
        Me.lblSN.Text = "Repeater Serial Number"
        '
        'lblTxfrq
        '
        Me.lblTxfrq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTxfrq.AutoSize = True
        Me.lblTxfrq.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxfrq.Location = New System.Drawing.Point(5, 98)
        Me.lblTxfrq.Name = "lblTxfrq"
        Me.lblTxfrq.Size = New System.Drawing.Size(130, 15)
        Me.lblTxfrq.TabIndex = 74
        Me.lblTxfrq.Text = "Repeater Tx frequency"
        '
        'lblRxFrq
        '
        Me.lblRxFrq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRxFrq.AutoSize = True
        Me.lblRxFrq.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRxFrq.Location = New System.Drawing.Point(5, 117)
        Me.lblRxFrq.Name = "lblRxFrq"
        Me.lblRxFrq.Size = New System.Drawing.Size(132, 15)
        Me.lblRxFrq.TabIndex = 78
        Me.lblRxFrq.Text = "Repeater Rx frequency"
        '
        'lblSUM_CustomerIDNum
        '
        Me.lblSUM_CustomerIDNum.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_CustomerIDNum.AutoSize = True
        Me.lblSUM_CustomerIDNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The point (160, 60) is column 1, row 3, which is the cell given in the Controls.Add
        ' call. The y matches the left-anchored caption lblSupplyVolts2 in the same row.
        Me.lblSUM_CustomerIDNum.Location = New System.Drawing.Point(160, 60)
        Me.lblSUM_CustomerIDNum.Name = "lblSUM_CustomerIDNum"
        Me.lblSUM_CustomerIDNum.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        ' The 80 px width is the 75 px that the caption measures for the same text "Customer ID",
        ' plus the 5 px left padding.
        Me.lblSUM_CustomerIDNum.Size = New System.Drawing.Size(80, 15)
        Me.lblSUM_CustomerIDNum.TabIndex = 66
        Me.lblSUM_CustomerIDNum.Text = "Customer ID"
        '
        'lblSUM_SerialNumber
        '
        Me.lblSUM_SerialNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_SerialNumber.AutoSize = True
        Me.lblSUM_SerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_SerialNumber.Location = New System.Drawing.Point(160, 79)
        Me.lblSUM_SerialNumber.Name = "lblSUM_SerialNumber"
        Me.lblSUM_SerialNumber.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_SerialNumber.Size = New System.Drawing.Size(128, 15)
        Me.lblSUM_SerialNumber.TabIndex = 75
        Me.lblSUM_SerialNumber.Text = "Radio Serial Number"
        '
        'lblSUM_TxFreq
        '
        Me.lblSUM_TxFreq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_TxFreq.AutoSize = True
        Me.lblSUM_TxFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_TxFreq.Location = New System.Drawing.Point(160, 98)
        Me.lblSUM_TxFreq.Name = "lblSUM_TxFreq"
        Me.lblSUM_TxFreq.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        ' The widths pair up in the same way: 135 against 130 for the Tx frequency caption, and
        ' 137 against 132 for Rx. The 5 px difference is the padding.
        Me.lblSUM_TxFreq.Size = New System.Drawing.Size(135, 15)
        Me.lblSUM_TxFreq.TabIndex = 73
        Me.lblSUM_TxFreq.Text = "Repeater Tx frequency"
        '
        'lblSUM_RxFreq
        '
        Me.lblSUM_RxFreq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_RxFreq.AutoSize = True
        Me.lblSUM_RxFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RxFreq.Location = New System.Drawing.Point(160, 117)
        Me.lblSUM_RxFreq.Name = "lblSUM_RxFreq"
        Me.lblSUM_RxFreq.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RxFreq.Size = New System.Drawing.Size(137, 15)
        Me.lblSUM_RxFreq.TabIndex = 71
        Me.lblSUM_RxFreq.Text = "Repeater Rx frequency"
        '
        'lblSUM_FirmwareVersion
        '
        Me.lblSUM_FirmwareVersion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_FirmwareVersion.AutoSize = True
        Me.lblSUM_FirmwareVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_FirmwareVersion.Location = New System.Drawing.Point(160, 22)
        Me.lblSUM_FirmwareVersion.Name = "lblSUM_FirmwareVersion"
        Me.lblSUM_FirmwareVersion.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_FirmwareVersion.Size = New System.Drawing.Size(108, 15)
        Me.lblSUM_FirmwareVersion.TabIndex = 68
        Me.lblSUM_FirmwareVersion.Text = "Firmware Version"
        '
        'lblFirmware1
        '
        Me.lblFirmware1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirmware1.AutoSize = True
        Me.lblFirmware1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmware1.Location = New System.Drawing.Point(5, 22)
        Me.lblFirmware1.Name = "lblFirmware1"
        Me.lblFirmware1.Size = New System.Drawing.Size(103, 15)
        Me.lblFirmware1.TabIndex = 64
        Me.lblFirmware1.Text = "Firmware Version"
        '
        'lblDOM1
        '
        Me.lblDOM1.AutoSize = True
        ' The y of 40 is the exact top of row 2. The Firmware Version caption above is
        ' left-anchored and sits at 22, one pixel below its row top of 21.
        Me.lblDOM1.Location = New System.Drawing.Point(5, 40)
        Me.lblDOM1.Name = "lblDOM1"
        Me.lblDOM1.Size = New System.Drawing.Size(118, 15)
        Me.lblDOM1.TabIndex = 79
        Me.lblDOM1.Text = "Date of Manufacture"
        '
        'lblSUM_DOM
        '
        Me.lblSUM_DOM.AutoSize = True
        Me.lblSUM_DOM.Location = New System.Drawing.Point(160, 40)
        Me.lblSUM_DOM.Name = "lblSUM_DOM"
        Me.lblSUM_DOM.Size = New System.Drawing.Size(121, 15)
        Me.lblSUM_DOM.TabIndex = 80
        ' The value has no Padding. Its text begins with a space instead, which makes it 121 px
        ' against the caption's 118 for the same words. The space indents the value in place of
        ' the 5 px padding the other values use.
        Me.lblSUM_DOM.Text = " Date of Manufacture"
        '
        'lblFCCID1
        '
        Me.lblFCCID1.AutoSize = True
        Me.lblFCCID1.Location = New System.Drawing.Point(5, 154)
        Me.lblFCCID1.Name = "lblFCCID1"
        Me.lblFCCID1.Size = New System.Drawing.Size(45, 15)
        Me.lblFCCID1.TabIndex = 81
        Me.lblFCCID1.Text = "FCC ID"
        '
        'lblSUM_FCCID
        '
        Me.lblSUM_FCCID.AutoSize = True
        Me.lblSUM_FCCID.Location = New System.Drawing.Point(160, 154)
        Me.lblSUM_FCCID.Name = "lblSUM_FCCID"
        Me.lblSUM_FCCID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_FCCID.Size = New System.Drawing.Size(50, 15)
        Me.lblSUM_FCCID.TabIndex = 82
        ' This value has both a 5 px padding and a leading space in its Text, so its indent is
        ' wider than that of the padded values that start with a letter.
        Me.lblSUM_FCCID.Text = " FCCID"
        '
        'lblDateLastProg1
        '
        Me.lblDateLastProg1.AutoSize = True
        Me.lblDateLastProg1.Location = New System.Drawing.Point(5, 135)
        Me.lblDateLastProg1.Name = "lblDateLastProg1"
        ' RightToLeft.Yes is set on this caption and on no other label in this method. Because
        ' AutoSize fits the box to the text, the caption still occupies the 135x15 area recorded
        ' below.
        Me.lblDateLastProg1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDateLastProg1.Size = New System.Drawing.Size(135, 15)
        Me.lblDateLastProg1.TabIndex = 83
        Me.lblDateLastProg1.Text = "Date Last Programmed"
        '
        'lblSUM_DateLastProgrammed
        '
        Me.lblSUM_DateLastProgrammed.AutoSize = True
        ' The point (160, 135) is column 1 at the top of row 7. It shares the unanchored top
        ' alignment of its caption lblDateLastProg1, so both sit at y=135.
        Me.lblSUM_DateLastProgrammed.Location = New System.Drawing.Point(160, 135)
        Me.lblSUM_DateLastProgrammed.Name = "lblSUM_DateLastProgrammed"
        Me.lblSUM_DateLastProgrammed.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_DateLastProgrammed.Size = New System.Drawing.Size(65, 15)
        Me.lblSUM_DateLastProgrammed.TabIndex = 84
        Me.lblSUM_DateLastProgrammed.Text = " XX/YY/ZZ"
        '
        'gbFactoryAlignments
        '
        Me.gbFactoryAlignments.Controls.Add(Me.TableLayoutPanel7)
        Me.gbFactoryAlignments.Controls.Add(Me.tlpAlignment1)
        Me.gbFactoryAlignments.Controls.Add(Me.TableLayoutPanel6)
        Me.gbFactoryAlignments.Controls.Add(Me.TableLayoutPanel11)
        ' Child coordinates are relative to the group box, so moving it to (456, 4) moves all four
        ' tables with it. Its 288 px width leaves 288 - 7 - 275 = 6 px to the right of the 275 px
        ' tables.
        Me.gbFactoryAlignments.Location = New System.Drawing.Point(456, 4)
        Me.gbFactoryAlignments.Name = "gbFactoryAlignments"
        Me.gbFactoryAlignments.Size = New System.Drawing.Size(288, 434)
        Me.gbFactoryAlignments.TabIndex = 191
        ' TabStop False keeps the group box itself out of keyboard focus. Focus order is then
        ' decided only by the controls inside it.
        Me.gbFactoryAlignments.TabStop = False
        Me.gbFactoryAlignments.Text = "Alignments"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel7.ColumnCount = 2
        ' Column 0 of this table is a fixed 200 px, so value cells start at x = 2 + 200 + 2 = 204.
        ' The same 200 px caption column is used in tlpAlignment1 and TableLayoutPanel6.
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        ' A ColumnStyle created with no arguments has SizeType.AutoSize, so this column takes the
        ' width of its widest content. Here that is lblSUM_CarrierDetecton: 99 px plus 3 px margin
        ' on each side gives 105 px. Right-anchored values therefore end at 204 + 105 - 3 = 306.
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.Controls.Add(Me.Label41, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.lblSUM_CarrierDetecton, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblSUM_CarrierDetectoff, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(7, 332)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        ' Two 50% rows share 41 - 3 x 2 = 35 px, so each row is 17.5 px. Row 1 begins at 2 + 17.5
        ' + 2 = 21.5, which is where Label41 is placed at y=21.
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(275, 41)
        Me.TableLayoutPanel7.TabIndex = 197
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(5, 21)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 15)
        Me.Label41.TabIndex = 161
        ' The caption in row 1 reads "Cal value CD off", the same text as its value partner
        ' lblSUM_CarrierDetectoff. The value is 5 px wider because of its padding: 98 against 93.
        Me.Label41.Text = "Cal value CD off"
        '
        'lblSUM_CarrierDetecton
        '
        Me.lblSUM_CarrierDetecton.Anchor = System.Windows.Forms.AnchorStyles.Right
        ' A Right-only anchor keeps the label's right edge fixed and centres it vertically in the
        ' row. When AutoSize widens it, the label grows leftward. If it becomes the widest value,
        ' the AutoSize column widens and moves the shared right edge with it.
        Me.lblSUM_CarrierDetecton.AutoSize = True
        ' The point (207, 3) follows from the 306 px right edge less the 99 px width. Vertically,
        ' a 15 px label centred in a 17.5 px row starting at 2 lands at y = 3.
        Me.lblSUM_CarrierDetecton.Location = New System.Drawing.Point(207, 3)
        Me.lblSUM_CarrierDetecton.Name = "lblSUM_CarrierDetecton"
        Me.lblSUM_CarrierDetecton.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_CarrierDetecton.Size = New System.Drawing.Size(99, 15)
        Me.lblSUM_CarrierDetecton.TabIndex = 160
        Me.lblSUM_CarrierDetecton.Text = "Cal value CD on"
        '
        'lblSUM_CarrierDetectoff
        '
        Me.lblSUM_CarrierDetectoff.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_CarrierDetectoff.AutoSize = True
        ' This value is 1 px narrower than the "on" value, so its x is 1 px larger: 306 - 98 =
        ' 208. Both share the right edge at 306.
        Me.lblSUM_CarrierDetectoff.Location = New System.Drawing.Point(208, 22)
        Me.lblSUM_CarrierDetectoff.Name = "lblSUM_CarrierDetectoff"
        Me.lblSUM_CarrierDetectoff.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_CarrierDetectoff.Size = New System.Drawing.Size(98, 15)
        Me.lblSUM_CarrierDetectoff.TabIndex = 162
        Me.lblSUM_CarrierDetectoff.Text = "Cal value CD off"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        ' With no Anchor, the caption sits at the row-0 top of y=2. The right-anchored value
        ' beside it is centred at y=3.
        Me.Label33.Location = New System.Drawing.Point(5, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, 15)
        Me.Label33.TabIndex = 159
        Me.Label33.Text = "Cal value CD on"
        '
        'tlpAlignment1
        '
        Me.tlpAlignment1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpAlignment1.ColumnCount = 2
        ' This is the same 200 px fixed caption column as TableLayoutPanel7. Captions as wide as
        ' 171 px ("RX Negative Correction Factor") fit inside it.
        Me.tlpAlignment1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        ' This AutoSize value column sizes to lblSUM_RxCminus: 75 + 6 = 81 px. Right edges
        ' therefore fall at 204 + 81 - 3 = 282. That edge matches lblSUM_TXTrim (227 + 55),
        ' lblSUM_TxPower (219 + 63) and lblSUM_RxCminus (207 + 75).
        Me.tlpAlignment1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        ' Rows run in this order: 0 Tx trim, 1 Rx trim, 2 Tx C plus, 3 Rx C plus, 4 Tx C minus, 5
        ' Rx C minus, 6 High Power, 7 Low Power. In each row the column-0 caption pairs with the
        ' column-1 value added beside it.
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_LowTxPower, 1, 7)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_LowTxPower1, 0, 7)
        Me.tlpAlignment1.Controls.Add(Me.lblFloCntl2, 0, 4)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_TxCminus, 1, 4)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_TxPower, 1, 6)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_TxPower1, 0, 6)
        Me.tlpAlignment1.Controls.Add(Me.lblTXtrim, 0, 0)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_TXTrim, 1, 0)
        Me.tlpAlignment1.Controls.Add(Me.lblGreenLed2, 0, 1)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_Rxtrim, 1, 1)
        Me.tlpAlignment1.Controls.Add(Me.lblPTT_Pol2, 0, 2)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_TxCplus, 1, 2)
        Me.tlpAlignment1.Controls.Add(Me.lblCplus, 0, 3)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_RxCplus, 1, 3)
        Me.tlpAlignment1.Controls.Add(Me.lblUart2, 0, 5)
        Me.tlpAlignment1.Controls.Add(Me.lblSUM_RxCminus, 1, 5)
        ' The table's top at y=16 sits below the group box caption, and its 155 px height ends at
        ' 171. The next table, TableLayoutPanel6, starts at 184.
        Me.tlpAlignment1.Location = New System.Drawing.Point(7, 16)
        Me.tlpAlignment1.Name = "tlpAlignment1"
        Me.tlpAlignment1.RowCount = 8
        ' The eight percentages sum to 100: 2 x 12.49625 + 6 x 12.50125 = 24.9925 + 75.0075. They
        ' divide 155 - 9 x 2 = 137 px, about 17.1 px per row. A new row needs new percentages that
        ' still total 100.
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49625!))
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49625!))
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.50125!))
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.50125!))
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.50125!))
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.50125!))
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.50125!))
        Me.tlpAlignment1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.50125!))
        ' With rows of about 17.1 px and 2 px borders, the row pitch is about 19.1 px. That is why
        ' left-anchored captions sit at 3, 22, 41, 60, 79 and 98.
        Me.tlpAlignment1.Size = New System.Drawing.Size(275, 155)
        Me.tlpAlignment1.TabIndex = 183
        '
        'lblSUM_LowTxPower
        '
        Me.lblSUM_LowTxPower.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_LowTxPower.AutoSize = True
        ' The value sits at y=136, one pixel below its caption at 135. The Right anchor centres it
        ' vertically, while the unanchored caption keeps to the top of row 7.
        Me.lblSUM_LowTxPower.Location = New System.Drawing.Point(219, 136)
        Me.lblSUM_LowTxPower.Name = "lblSUM_LowTxPower"
        Me.lblSUM_LowTxPower.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_LowTxPower.Size = New System.Drawing.Size(63, 15)
        Me.lblSUM_LowTxPower.TabIndex = 196
        ' The value labels for High Power and Low Power both read "Tx Power" and measure the same
        ' 63 px, so both start at 282 - 63 = 219.
        Me.lblSUM_LowTxPower.Text = "Tx Power"
        '
        'lblSUM_LowTxPower1
        '
        Me.lblSUM_LowTxPower1.AutoSize = True
        Me.lblSUM_LowTxPower1.Location = New System.Drawing.Point(5, 135)
        Me.lblSUM_LowTxPower1.Name = "lblSUM_LowTxPower1"
        Me.lblSUM_LowTxPower1.Size = New System.Drawing.Size(68, 15)
        Me.lblSUM_LowTxPower1.TabIndex = 196
        Me.lblSUM_LowTxPower1.Text = "Low Power"
        '
        'lblFloCntl2
        '
        Me.lblFloCntl2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFloCntl2.AutoSize = True
        ' The captions in rows 0 to 5 of this table set their font explicitly. The two power
        ' captions and the two power values have no Font line and take the parent's font. All of
        ' them record a 15 px height.
        Me.lblFloCntl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFloCntl2.Location = New System.Drawing.Point(5, 79)
        Me.lblFloCntl2.Name = "lblFloCntl2"
        Me.lblFloCntl2.Size = New System.Drawing.Size(169, 15)
        Me.lblFloCntl2.TabIndex = 156
        Me.lblFloCntl2.Text = "TX Negative Correction Factor"
        '
        'lblSUM_TxCminus
        '
        Me.lblSUM_TxCminus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_TxCminus.AutoSize = True
        Me.lblSUM_TxCminus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_TxCminus.Location = New System.Drawing.Point(209, 79)
        Me.lblSUM_TxCminus.Name = "lblSUM_TxCminus"
        Me.lblSUM_TxCminus.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_TxCminus.Size = New System.Drawing.Size(73, 15)
        Me.lblSUM_TxCminus.TabIndex = 155
        Me.lblSUM_TxCminus.Text = "Tx C minus"
        '
        'lblSUM_TxPower
        '
        Me.lblSUM_TxPower.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_TxPower.AutoSize = True
        ' The point (219, 117) puts this value in row 6. It is centred about one pixel below the
        ' unanchored caption lblSUM_TxPower1 at y=116.
        Me.lblSUM_TxPower.Location = New System.Drawing.Point(219, 117)
        Me.lblSUM_TxPower.Name = "lblSUM_TxPower"
        Me.lblSUM_TxPower.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_TxPower.Size = New System.Drawing.Size(63, 15)
        Me.lblSUM_TxPower.TabIndex = 124
        Me.lblSUM_TxPower.Text = "Tx Power"
        '
        'lblSUM_TxPower1
        '
        Me.lblSUM_TxPower1.AutoSize = True
        Me.lblSUM_TxPower1.Location = New System.Drawing.Point(5, 116)
        Me.lblSUM_TxPower1.Name = "lblSUM_TxPower1"
        Me.lblSUM_TxPower1.Size = New System.Drawing.Size(71, 15)
        Me.lblSUM_TxPower1.TabIndex = 123
        Me.lblSUM_TxPower1.Text = "High Power"
        '
        'lblTXtrim
        '
        Me.lblTXtrim.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXtrim.AutoSize = True
        Me.lblTXtrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXtrim.Location = New System.Drawing.Point(5, 3)
        Me.lblTXtrim.Name = "lblTXtrim"
        Me.lblTXtrim.Size = New System.Drawing.Size(121, 15)
        Me.lblTXtrim.TabIndex = 100
        Me.lblTXtrim.Text = "TX Center Frequency"
        '
        'lblSUM_TXTrim
        '
        Me.lblSUM_TXTrim.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_TXTrim.AutoSize = True
        Me.lblSUM_TXTrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The point (227, 3) comes from the right edge of 282 less this label's 55 px width. A
        ' longer trim reading moves the x left instead of pushing the text past the edge.
        Me.lblSUM_TXTrim.Location = New System.Drawing.Point(227, 3)
        Me.lblSUM_TXTrim.Name = "lblSUM_TXTrim"
        Me.lblSUM_TXTrim.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_TXTrim.Size = New System.Drawing.Size(55, 15)
        Me.lblSUM_TXTrim.TabIndex = 99
        Me.lblSUM_TXTrim.Text = "TX Trim"
        '
        'lblGreenLed2
        '
        Me.lblGreenLed2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGreenLed2.AutoSize = True
        Me.lblGreenLed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGreenLed2.Location = New System.Drawing.Point(5, 22)
        Me.lblGreenLed2.Name = "lblGreenLed2"
        Me.lblGreenLed2.Size = New System.Drawing.Size(123, 15)
        Me.lblGreenLed2.TabIndex = 118
        Me.lblGreenLed2.Text = "RX Center Frequency"
        '
        'lblSUM_Rxtrim
        '
        Me.lblSUM_Rxtrim.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_Rxtrim.AutoSize = True
        Me.lblSUM_Rxtrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' At 51 px, this value is 4 px narrower than the Tx trim value, which puts its x at 231.
        ' Both end at 282.
        Me.lblSUM_Rxtrim.Location = New System.Drawing.Point(231, 22)
        Me.lblSUM_Rxtrim.Name = "lblSUM_Rxtrim"
        Me.lblSUM_Rxtrim.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_Rxtrim.Size = New System.Drawing.Size(51, 15)
        Me.lblSUM_Rxtrim.TabIndex = 117
        Me.lblSUM_Rxtrim.Text = "Rx trim"
        '
        'lblPTT_Pol2
        '
        Me.lblPTT_Pol2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPTT_Pol2.AutoSize = True
        Me.lblPTT_Pol2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTT_Pol2.Location = New System.Drawing.Point(5, 41)
        Me.lblPTT_Pol2.Name = "lblPTT_Pol2"
        Me.lblPTT_Pol2.Size = New System.Drawing.Size(163, 15)
        Me.lblPTT_Pol2.TabIndex = 102
        Me.lblPTT_Pol2.Text = "TX Positive Correction Factor"
        '
        'lblSUM_TxCplus
        '
        Me.lblSUM_TxCplus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_TxCplus.AutoSize = True
        Me.lblSUM_TxCplus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_TxCplus.Location = New System.Drawing.Point(220, 41)
        Me.lblSUM_TxCplus.Name = "lblSUM_TxCplus"
        Me.lblSUM_TxCplus.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_TxCplus.Size = New System.Drawing.Size(62, 15)
        Me.lblSUM_TxCplus.TabIndex = 101
        Me.lblSUM_TxCplus.Text = "Tx C plus"
        '
        'lblCplus
        '
        Me.lblCplus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCplus.AutoSize = True
        ' The Rx positive caption is 165 px wide and the Tx positive caption above is 163 px. Both
        ' fit in the 200 px fixed column with room to spare.
        Me.lblCplus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCplus.Location = New System.Drawing.Point(5, 60)
        Me.lblCplus.Name = "lblCplus"
        Me.lblCplus.Size = New System.Drawing.Size(165, 15)
        Me.lblCplus.TabIndex = 148
        Me.lblCplus.Text = "RX Positive Correction Factor"
        '
        'lblSUM_RxCplus
        '
        Me.lblSUM_RxCplus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_RxCplus.AutoSize = True
        Me.lblSUM_RxCplus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RxCplus.Location = New System.Drawing.Point(218, 60)
        Me.lblSUM_RxCplus.Name = "lblSUM_RxCplus"
        Me.lblSUM_RxCplus.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RxCplus.Size = New System.Drawing.Size(64, 15)
        Me.lblSUM_RxCplus.TabIndex = 147
        Me.lblSUM_RxCplus.Text = "Rx C plus"
        '
        'lblUart2
        '
        Me.lblUart2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUart2.AutoSize = True
        Me.lblUart2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUart2.Location = New System.Drawing.Point(5, 98)
        Me.lblUart2.Name = "lblUart2"
        Me.lblUart2.Size = New System.Drawing.Size(171, 15)
        Me.lblUart2.TabIndex = 158
        Me.lblUart2.Text = "RX Negative Correction Factor"
        '
        'lblSUM_RxCminus
        '
        Me.lblSUM_RxCminus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_RxCminus.AutoSize = True
        Me.lblSUM_RxCminus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RxCminus.Location = New System.Drawing.Point(207, 98)
        Me.lblSUM_RxCminus.Name = "lblSUM_RxCminus"
        Me.lblSUM_RxCminus.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RxCminus.Size = New System.Drawing.Size(75, 15)
        Me.lblSUM_RxCminus.TabIndex = 157
        Me.lblSUM_RxCminus.Text = "Rx C minus"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        ' Rows run in this order: 0 Auto Balance High Edge, 1 auto deviation high, 2 auto balance
        ' low, 3 auto deviation low, 4 Custom Balance, 5 Custom Deviation. Each column-1 value
        ' pairs with the column-0 caption in the same row.
        Me.TableLayoutPanel6.Controls.Add(Me.lblSumCustomBal, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSumCustomDev, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_AutoBalHigh2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_AutoBalHigh, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSumCustomDev1, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSumCustomBal1, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_AutoDevHigh2, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_AutoDevHigh, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_AutoBalLow2, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_AutoBalLow, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_Autodevlow2, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSUM_Autodevlow, 1, 3)
        ' At y=184 this table starts 13 px below the bottom of tlpAlignment1 at 171. Its 135 px
        ' height ends at 319, 13 px above TableLayoutPanel7 at 332.
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(7, 184)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 6
        ' The six percentages sum to 100: 2 x 16.66222 + 4 x 16.66889 = 33.32444 + 66.67556. They
        ' share 135 - 7 x 2 = 121 px, about 20.2 px per row.
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66222!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66222!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66889!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66889!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66889!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66889!))
        ' In this table the AutoSize value column fits lblSumCustomDev: 108 + 6 = 114 px. Value
        ' right edges fall at 204 + 114 - 3 = 315, as for lblSUM_AutoBalHigh at 229 + 86.
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(275, 135)
        Me.TableLayoutPanel6.TabIndex = 196
        '
        'lblSumCustomBal
        '
        Me.lblSumCustomBal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSumCustomBal.AutoSize = True
        ' The value sits at y=92 while its caption lblSumCustomBal1 is at 90. The Right anchor
        ' centres the value in the roughly 20 px row, but the unanchored caption keeps to the row
        ' top.
        Me.lblSumCustomBal.Location = New System.Drawing.Point(213, 92)
        Me.lblSumCustomBal.Name = "lblSumCustomBal"
        Me.lblSumCustomBal.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumCustomBal.Size = New System.Drawing.Size(102, 15)
        Me.lblSumCustomBal.TabIndex = 198
        ' The 102 px width is the caption's 97 px for "Custom Balance" plus the 5 px left padding.
        ' With the right edge at 315, the x is 315 - 102 = 213.
        Me.lblSumCustomBal.Text = "Custom Balance"
        '
        'lblSumCustomDev
        '
        Me.lblSumCustomDev.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSumCustomDev.AutoSize = True
        ' This is the widest value in the table, and it sets the AutoSize column. If a longer
        ' deviation text makes it wider still, the shared right edge of every value in this table
        ' moves too.
        Me.lblSumCustomDev.Location = New System.Drawing.Point(207, 115)
        Me.lblSumCustomDev.Name = "lblSumCustomDev"
        Me.lblSumCustomDev.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumCustomDev.Size = New System.Drawing.Size(108, 15)
        Me.lblSumCustomDev.TabIndex = 197
        Me.lblSumCustomDev.Text = "Custom Deviation"
        '
        'lblSUM_AutoBalHigh2
        '
        Me.lblSUM_AutoBalHigh2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_AutoBalHigh2.AutoSize = True
        Me.lblSUM_AutoBalHigh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The y of 4 comes from a 15 px label centred in a roughly 20.2 px row that starts at y=2:
        ' 2 + (20.2 - 15) / 2 is about 4.6, which becomes 4.
        Me.lblSUM_AutoBalHigh2.Location = New System.Drawing.Point(5, 4)
        Me.lblSUM_AutoBalHigh2.Name = "lblSUM_AutoBalHigh2"
        Me.lblSUM_AutoBalHigh2.Size = New System.Drawing.Size(140, 15)
        Me.lblSUM_AutoBalHigh2.TabIndex = 95
        Me.lblSUM_AutoBalHigh2.Text = "Auto Balance High Edge"
        '
        'lblSUM_AutoBalHigh
        '
        Me.lblSUM_AutoBalHigh.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_AutoBalHigh.AutoSize = True
        Me.lblSUM_AutoBalHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The point (229, 4) combines the right edge of 315 less the 86 px width with the same
        ' vertical centring as its caption in row 0.
        Me.lblSUM_AutoBalHigh.Location = New System.Drawing.Point(229, 4)
        Me.lblSUM_AutoBalHigh.Name = "lblSUM_AutoBalHigh"
        Me.lblSUM_AutoBalHigh.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_AutoBalHigh.Size = New System.Drawing.Size(86, 15)
        Me.lblSUM_AutoBalHigh.TabIndex = 94
        Me.lblSUM_AutoBalHigh.Text = "Auto Bal High"
        '
        'lblSumCustomDev1
        '
        Me.lblSumCustomDev1.AutoSize = True
        ' The y of 112 is about the top of row 5: 2 + 5 x (20.2 + 2) is about 113. Being
        ' unanchored, the caption sits near the row top rather than centred like its value at 115.
        Me.lblSumCustomDev1.Location = New System.Drawing.Point(5, 112)
        Me.lblSumCustomDev1.Name = "lblSumCustomDev1"
        Me.lblSumCustomDev1.Size = New System.Drawing.Size(103, 15)
        Me.lblSumCustomDev1.TabIndex = 198
        Me.lblSumCustomDev1.Text = "Custom Deviation"
        '
        'lblSumCustomBal1
        '
        Me.lblSumCustomBal1.AutoSize = True
        ' As in row 5, this unanchored caption sits near the top of row 4, at 90. Its value
        ' partner lblSumCustomBal is centred lower, at 92.
        Me.lblSumCustomBal1.Location = New System.Drawing.Point(5, 90)
        Me.lblSumCustomBal1.Name = "lblSumCustomBal1"
        Me.lblSumCustomBal1.Size = New System.Drawing.Size(97, 15)
        Me.lblSumCustomBal1.TabIndex = 199
        Me.lblSumCustomBal1.Text = "Custom Balance"
        '
        'lblSUM_AutoDevHigh2
        '
        Me.lblSUM_AutoDevHigh2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_AutoDevHigh2.AutoSize = True
        Me.lblSUM_AutoDevHigh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Row 1 starts at 2 + 20.2 + 2, about 24.2. Centring the 15 px left-anchored caption adds
        ' about 2.6, which gives the recorded y of 26.
        Me.lblSUM_AutoDevHigh2.Location = New System.Drawing.Point(5, 26)
    End Sub

End Class
