Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeUsageTab()
        ' Only the size, tab order and starting text of lblPercent1 are set in this method. Its
        ' anchor, location and margin are not assigned here, so it keeps whatever values those
        ' properties hold when this runs.
        Me.lblPercent1.Size = New System.Drawing.Size(14, 15)
        Me.lblPercent1.TabIndex = 35
        Me.lblPercent1.Text = "0"
        ' Anchoring only to the right ties the label's right edge to its container. Widths then
        ' come from AutoSize, and the right edge stays where the container puts it.
        Me.lblTxoff2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxoff2.AutoSize = True
        ' The Txoff numbers sit at x=342 and the Percent numbers at x=431. Rows step 25 pixels
        ' (56, 81, 106, 131) and then 28 for the last row (159), so lblTxoffN and lblPercentN with
        ' the same N share a y value.
        Me.lblTxoff2.Location = New System.Drawing.Point(342, 56)
        ' A left margin of 3 and a right margin of 0 let the text run up to the container's right
        ' edge. lblDateRead further down keeps the default margin and stops 3 pixels short of its
        ' edge.
        Me.lblTxoff2.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxoff2.Name = "lblTxoff2"
        ' 14 by 15 is the size AutoSize gives a single "0" at this font. AutoSize recalculates the
        ' size whenever Text changes, so this value only holds until the first update.
        Me.lblTxoff2.Size = New System.Drawing.Size(14, 15)
        ' Labels cannot take keyboard focus, so the TabIndex values 35 to 47 in this run only
        ' order the labels among their siblings; they do not add Tab key stops.
        Me.lblTxoff2.TabIndex = 36
        ' Every counter label in this run starts at "0", so the grid shows zeros rather than
        ' blanks before any values are assigned.
        Me.lblTxoff2.Text = "0"
        Me.lblTxoff3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxoff3.AutoSize = True
        ' lblTxoff3 lines up under lblTxoff2: same x of 342, 25 pixels lower.
        Me.lblTxoff3.Location = New System.Drawing.Point(342, 81)
        Me.lblTxoff3.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxoff3.Name = "lblTxoff3"
        Me.lblTxoff3.Size = New System.Drawing.Size(14, 15)
        Me.lblTxoff3.TabIndex = 37
        Me.lblTxoff3.Text = "0"
        Me.lblPercent2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPercent2.AutoSize = True
        ' The Percent column is 89 pixels right of the Txoff column (431 − 342). lblTxon6 below is
        ' the same 89 pixels left of Txoff (342 − 253).
        Me.lblPercent2.Location = New System.Drawing.Point(431, 56)
        Me.lblPercent2.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblPercent2.Name = "lblPercent2"
        Me.lblPercent2.Size = New System.Drawing.Size(14, 15)
        Me.lblPercent2.TabIndex = 38
        Me.lblPercent2.Text = "0"
        Me.lblPercent3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPercent3.AutoSize = True
        Me.lblPercent3.Location = New System.Drawing.Point(431, 81)
        Me.lblPercent3.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblPercent3.Name = "lblPercent3"
        Me.lblPercent3.Size = New System.Drawing.Size(14, 15)
        Me.lblPercent3.TabIndex = 39
        Me.lblPercent3.Text = "0"
        ' lblPercent4 and lblTxoff4 are both on the y=106 row.
        Me.lblPercent4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPercent4.AutoSize = True
        Me.lblPercent4.Location = New System.Drawing.Point(431, 106)
        Me.lblPercent4.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblPercent4.Name = "lblPercent4"
        Me.lblPercent4.Size = New System.Drawing.Size(14, 15)
        Me.lblPercent4.TabIndex = 40
        Me.lblPercent4.Text = "0"
        Me.lblTxoff4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxoff4.AutoSize = True
        Me.lblTxoff4.Location = New System.Drawing.Point(342, 106)
        Me.lblTxoff4.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxoff4.Name = "lblTxoff4"
        Me.lblTxoff4.Size = New System.Drawing.Size(14, 15)
        Me.lblTxoff4.TabIndex = 41
        Me.lblTxoff4.Text = "0"
        Me.lblTxoff5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxoff5.AutoSize = True
        Me.lblTxoff5.Location = New System.Drawing.Point(342, 131)
        Me.lblTxoff5.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxoff5.Name = "lblTxoff5"
        Me.lblTxoff5.Size = New System.Drawing.Size(14, 15)
        Me.lblTxoff5.TabIndex = 42
        Me.lblTxoff5.Text = "0"
        Me.lblPercent5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPercent5.AutoSize = True
        Me.lblPercent5.Location = New System.Drawing.Point(431, 131)
        Me.lblPercent5.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblPercent5.Name = "lblPercent5"
        Me.lblPercent5.Size = New System.Drawing.Size(14, 15)
        Me.lblPercent5.TabIndex = 43
        Me.lblPercent5.Text = "0"
        ' Row 6 is at y=159, 28 pixels below row 5 at 131, not the 25-pixel step used above it.
        Me.lblPercent6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPercent6.AutoSize = True
        Me.lblPercent6.Location = New System.Drawing.Point(431, 159)
        Me.lblPercent6.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblPercent6.Name = "lblPercent6"
        Me.lblPercent6.Size = New System.Drawing.Size(14, 15)
        Me.lblPercent6.TabIndex = 44
        Me.lblPercent6.Text = "0"
        Me.lblTxoff6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxoff6.AutoSize = True
        Me.lblTxoff6.Location = New System.Drawing.Point(342, 159)
        Me.lblTxoff6.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxoff6.Name = "lblTxoff6"
        Me.lblTxoff6.Size = New System.Drawing.Size(14, 15)
        Me.lblTxoff6.TabIndex = 45
        Me.lblTxoff6.Text = "0"
        ' lblTxon6 is the only Txon label set in this method. It sits at x=253 on the same y=159
        ' row as lblTxoff6 and lblPercent6, which makes a third column to their left.
        Me.lblTxon6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxon6.AutoSize = True
        Me.lblTxon6.Location = New System.Drawing.Point(253, 159)
        Me.lblTxon6.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTxon6.Name = "lblTxon6"
        Me.lblTxon6.Size = New System.Drawing.Size(14, 15)
        Me.lblTxon6.TabIndex = 46
        Me.lblTxon6.Text = "0"
        ' Label101 is a fixed caption near the top-left at (9, 6). Unlike the counter labels
        ' above, it keeps the default margin because no Margin is assigned.
        Me.Label101.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(9, 6)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(77, 15)
        Me.Label101.TabIndex = 47
        Me.Label101.Text = "Temp On (C)"
        '
        'btnClearUsage
        '
        Me.btnClearUsage.Location = New System.Drawing.Point(643, 11)
        ' TabIndex 25 puts the Clear Usage button after btnRadioUsage (24) in Tab order, so
        ' keyboard users reach the read button before the clear button.
        Me.btnClearUsage.Name = "btnClearUsage"
        Me.btnClearUsage.Size = New System.Drawing.Size(108, 37)
        Me.btnClearUsage.TabIndex = 25
        Me.btnClearUsage.Text = "Clear Usage"
        ' With UseVisualStyleBackColor set, the button paints its background with the current
        ' visual style rather than a flat BackColor.
        Me.btnClearUsage.UseVisualStyleBackColor = True
        '
        'btnRadioUsage
        '
        Me.btnRadioUsage.Location = New System.Drawing.Point(418, 6)
        ' The button's x of 418 leaves a 6-pixel gap after TableLayoutPanel4, which starts at x=7
        ' and is 405 wide, so it ends at 412.
        Me.btnRadioUsage.Name = "btnRadioUsage"
        Me.btnRadioUsage.Size = New System.Drawing.Size(111, 37)
        Me.btnRadioUsage.TabIndex = 24
        Me.btnRadioUsage.Text = "Get Radio Usage"
        Me.btnRadioUsage.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        ' A Single border draws one-pixel lines around and between cells, so each caption and
        ' value pair reads as a row in a grid. AutoSize lets the panel grow when its contents need
        ' more room than the size set below.
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        ' There are two columns: captions in column 0 and values in column 1. ColumnStyle created
        ' without arguments uses SizeType.AutoSize, so each column is as wide as its widest
        ' control.
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        ' Controls.Add takes the column before the row. Placement comes from these coordinates,
        ' not from the order of the calls: lblDateRead is the value in cell (1, 0), and
        ' lblDateRead2 is its caption in (0, 0).
        Me.TableLayoutPanel4.Controls.Add(Me.lblDateRead, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblDateRead2, 0, 0)
        ' Names ending in 2 are captions in column 0, and the same name without the suffix is the
        ' value in column 1 of the same row. For example, lblRadioOnTime2 is at (0, 1) and
        ' lblRadioOnTime is at (1, 1).
        Me.TableLayoutPanel4.Controls.Add(Me.lblRadioOnTime2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTotal_TX_Time2, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblNumofPTTs2, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTOT_Act2, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRXSynthOOL2, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTXSynthOOL2, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimesTurnOn2, 0, 7)
        ' Row 8 pairs the caption lblTimesTurnOff2 with the value lbl_WDT_count, added at (1, 8)
        ' below, not with a label named lblTimesTurnOff. Pairing is by cell, so renaming one of
        ' these controls does not move it.
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimesTurnOff2, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRadioOnTime, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTotal_TX_Time, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblNumofPTTs, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTOT_Act, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRXSynthOOL, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTXSynthOOL, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimesTurnOn, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.lbl_WDT_count, 1, 8)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(7, 6)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        ' The nine RowStyles below each take 11.11111 percent, which is 100/9, so 9 × 11.11111 is
        ' about 100 and the rows share the height evenly. At a height of 227 each row is about 25
        ' pixels, which matches the caption y values 5, 30, 55, 80 and so on.
        Me.TableLayoutPanel4.RowCount = 9
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        ' This is the starting size. Because AutoSize is on, the panel can get larger than 405 by
        ' 227 if its labels need it.
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(405, 227)
        Me.TableLayoutPanel4.TabIndex = 23
        '
        'lblDateRead
        '
        Me.lblDateRead.Anchor = System.Windows.Forms.AnchorStyles.Right
        ' Anchor Right pushes the date value to the right side of its cell in column 1.
        Me.lblDateRead.AutoSize = True
        ' lblDateRead keeps the default right margin of 3, so its right edge is at 325 + 76 = 401.
        ' The other values in column 1 set a right margin of 0 and end at 404.
        Me.lblDateRead.Location = New System.Drawing.Point(325, 5)
        Me.lblDateRead.Name = "lblDateRead"
        Me.lblDateRead.Size = New System.Drawing.Size(76, 15)
        Me.lblDateRead.TabIndex = 28
        ' The starting text is the control's own name. No Visible = False is set for this label,
        ' so that text shows until Text is assigned.
        Me.lblDateRead.Text = "lblDateRead"
        '
        'lblDateRead2
        '
        Me.lblDateRead2.Anchor = System.Windows.Forms.AnchorStyles.Left
        ' Captions anchor Left and sit at x=4: 1 pixel of cell border plus the default left margin
        ' of 3.
        Me.lblDateRead2.AutoSize = True
        Me.lblDateRead2.Location = New System.Drawing.Point(4, 5)
        Me.lblDateRead2.Name = "lblDateRead2"
        Me.lblDateRead2.Size = New System.Drawing.Size(72, 15)
        Me.lblDateRead2.TabIndex = 27
        Me.lblDateRead2.Text = "When Read"
        '
        'lblRadioOnTime2
        '
        Me.lblRadioOnTime2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRadioOnTime2.AutoSize = True
        ' A 15-pixel label centred in a row about 25 pixels high sits 5 pixels below the row's
        ' top. That is why each caption's y is 5 more than a multiple of 25, starting at 5 for row
        ' 0 and 30 for row 1.
        Me.lblRadioOnTime2.Location = New System.Drawing.Point(4, 30)
        Me.lblRadioOnTime2.Name = "lblRadioOnTime2"
        Me.lblRadioOnTime2.Size = New System.Drawing.Size(93, 15)
        Me.lblRadioOnTime2.TabIndex = 0
        Me.lblRadioOnTime2.Text = "Radio On Time:"
        '
        'lblTotal_TX_Time2
        '
        Me.lblTotal_TX_Time2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotal_TX_Time2.AutoSize = True
        Me.lblTotal_TX_Time2.Location = New System.Drawing.Point(4, 55)
        Me.lblTotal_TX_Time2.Name = "lblTotal_TX_Time2"
        Me.lblTotal_TX_Time2.Size = New System.Drawing.Size(83, 15)
        Me.lblTotal_TX_Time2.TabIndex = 2
        Me.lblTotal_TX_Time2.Text = "Total TX Time"
        '
        'lblNumofPTTs2
        '
        Me.lblNumofPTTs2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNumofPTTs2.AutoSize = True
        Me.lblNumofPTTs2.Location = New System.Drawing.Point(4, 80)
        Me.lblNumofPTTs2.Name = "lblNumofPTTs2"
        Me.lblNumofPTTs2.Size = New System.Drawing.Size(98, 15)
        Me.lblNumofPTTs2.TabIndex = 4
        Me.lblNumofPTTs2.Text = "Number Of PTTs"
        '
        'lblTOT_Act2
        '
        Me.lblTOT_Act2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTOT_Act2.AutoSize = True
        Me.lblTOT_Act2.Location = New System.Drawing.Point(4, 105)
        Me.lblTOT_Act2.Name = "lblTOT_Act2"
        Me.lblTOT_Act2.Size = New System.Drawing.Size(90, 15)
        Me.lblTOT_Act2.TabIndex = 14
        Me.lblTOT_Act2.Text = "TOT Activations"
        '
        'lblRXSynthOOL2
        '
        Me.lblRXSynthOOL2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXSynthOOL2.AutoSize = True
        Me.lblRXSynthOOL2.Location = New System.Drawing.Point(4, 130)
        Me.lblRXSynthOOL2.Name = "lblRXSynthOOL2"
        ' At 199 pixels this is the widest caption. Because column 0 auto-sizes, this width sets
        ' the caption column for every row and leaves the rest of the panel's 405 pixels to the
        ' values.
        Me.lblRXSynthOOL2.Size = New System.Drawing.Size(199, 15)
        Me.lblRXSynthOOL2.TabIndex = 16
        Me.lblRXSynthOOL2.Text = "Times RX  Synthesizer Out Of Lock."
        '
        'lblTXSynthOOL2
        '
        Me.lblTXSynthOOL2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXSynthOOL2.AutoSize = True
        Me.lblTXSynthOOL2.Location = New System.Drawing.Point(4, 155)
        Me.lblTXSynthOOL2.Name = "lblTXSynthOOL2"
        Me.lblTXSynthOOL2.Size = New System.Drawing.Size(197, 15)
        Me.lblTXSynthOOL2.TabIndex = 18
        Me.lblTXSynthOOL2.Text = "Times TX  Synthesizer Out Of Lock."
        '
        'lblTimesTurnOn2
        '
        Me.lblTimesTurnOn2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimesTurnOn2.AutoSize = True
        Me.lblTimesTurnOn2.Location = New System.Drawing.Point(4, 180)
        Me.lblTimesTurnOn2.Name = "lblTimesTurnOn2"
        Me.lblTimesTurnOn2.Size = New System.Drawing.Size(138, 15)
        Me.lblTimesTurnOn2.TabIndex = 20
        Me.lblTimesTurnOn2.Text = "Times Radio Turned On"
        '
        'lblTimesTurnOff2
        '
        Me.lblTimesTurnOff2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimesTurnOff2.AutoSize = True
        ' This last row's caption is at y=206, one pixel lower than the 25-pixel pattern of the
        ' rows above would give.
        Me.lblTimesTurnOff2.Location = New System.Drawing.Point(4, 206)
        Me.lblTimesTurnOff2.Name = "lblTimesTurnOff2"
        Me.lblTimesTurnOff2.Size = New System.Drawing.Size(148, 15)
        Me.lblTimesTurnOff2.TabIndex = 22
        ' The caption text speaks of a watchdog, and the row's value label is lbl_WDT_count,
        ' placed in (1, 8) above.
        Me.lblTimesTurnOff2.Text = "Times Watch Dog expired"
        '
        'lblRadioOnTime
        '
        Me.lblRadioOnTime.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRadioOnTime.AutoSize = True
        Me.lblRadioOnTime.Location = New System.Drawing.Point(307, 30)
        ' With a right margin of 0, the value ends at 307 + 97 = 404. That is one pixel inside the
        ' 405-pixel panel width, leaving room for the single-pixel border.
        Me.lblRadioOnTime.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblRadioOnTime.Name = "lblRadioOnTime"
        Me.lblRadioOnTime.Size = New System.Drawing.Size(97, 15)
        Me.lblRadioOnTime.TabIndex = 1
        Me.lblRadioOnTime.Text = "lblRadioOnTime"
        ' Value labels in this panel start hidden, so their placeholder text is never seen while
        ' Visible stays False. Only the caption in column 0 of the row shows.
        Me.lblRadioOnTime.Visible = False
        '
        'lblTotal_TX_Time
        '
        Me.lblTotal_TX_Time.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotal_TX_Time.AutoSize = True
        ' A wider placeholder starts further left: 300 + 104 = 404, the same right edge as
        ' lblRadioOnTime.
        Me.lblTotal_TX_Time.Location = New System.Drawing.Point(300, 55)
        Me.lblTotal_TX_Time.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTotal_TX_Time.Name = "lblTotal_TX_Time"
        Me.lblTotal_TX_Time.Size = New System.Drawing.Size(104, 15)
        Me.lblTotal_TX_Time.TabIndex = 3
        Me.lblTotal_TX_Time.Text = "lblTotal_TX_Time"
        ' This label is also hidden at start, like every other value label in rows 1 to 8.
        Me.lblTotal_TX_Time.Visible = False
        '
        'lblNumofPTTs
        '
        Me.lblNumofPTTs.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNumofPTTs.AutoSize = True
        ' Right edge: 319 + 85 = 404.
        Me.lblNumofPTTs.Location = New System.Drawing.Point(319, 80)
        Me.lblNumofPTTs.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblNumofPTTs.Name = "lblNumofPTTs"
        Me.lblNumofPTTs.Size = New System.Drawing.Size(85, 15)
        Me.lblNumofPTTs.TabIndex = 5
        Me.lblNumofPTTs.Text = "lblNumofPTTs"
        Me.lblNumofPTTs.Visible = False
        '
        'lblTOT_Act
        '
        Me.lblTOT_Act.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTOT_Act.AutoSize = True
        ' The narrowest value in the column starts furthest right, since 338 + 66 also ends at
        ' 404.
        Me.lblTOT_Act.Location = New System.Drawing.Point(338, 105)
        Me.lblTOT_Act.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTOT_Act.Name = "lblTOT_Act"
        Me.lblTOT_Act.Size = New System.Drawing.Size(66, 15)
        Me.lblTOT_Act.TabIndex = 15
        Me.lblTOT_Act.Text = "lblTOT_Act"
        Me.lblTOT_Act.Visible = False
        '
        'lblRXSynthOOL
        '
        Me.lblRXSynthOOL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRXSynthOOL.AutoSize = True
        ' Right edge: 314 + 90 = 404. The starting text does not match the control name; the Name
        ' assignment below, not Text, is what identifies the control.
        Me.lblRXSynthOOL.Location = New System.Drawing.Point(314, 130)
        Me.lblRXSynthOOL.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblRXSynthOOL.Name = "lblRXSynthOOL"
        Me.lblRXSynthOOL.Size = New System.Drawing.Size(90, 15)
        Me.lblRXSynthOOL.TabIndex = 17
        Me.lblRXSynthOOL.Text = "lvlRXSynthOOL"
        Me.lblRXSynthOOL.Visible = False
        '
        'lblTXSynthOOL
        '
        Me.lblTXSynthOOL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTXSynthOOL.AutoSize = True
        ' Right edge: 316 + 88 = 404, lining up with the RX counterpart in the row above.
        Me.lblTXSynthOOL.Location = New System.Drawing.Point(316, 155)
        Me.lblTXSynthOOL.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTXSynthOOL.Name = "lblTXSynthOOL"
        Me.lblTXSynthOOL.Size = New System.Drawing.Size(88, 15)
        Me.lblTXSynthOOL.TabIndex = 19
        Me.lblTXSynthOOL.Text = "lvlTXSynthOOL"
        Me.lblTXSynthOOL.Visible = False
        '
        'lblTimesTurnOn
        '
        Me.lblTimesTurnOn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimesTurnOn.AutoSize = True
        ' Right edge: 305 + 99 = 404.
        Me.lblTimesTurnOn.Location = New System.Drawing.Point(305, 180)
        Me.lblTimesTurnOn.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimesTurnOn.Name = "lblTimesTurnOn"
        Me.lblTimesTurnOn.Size = New System.Drawing.Size(99, 15)
        Me.lblTimesTurnOn.TabIndex = 21
        Me.lblTimesTurnOn.Text = "lblturn_on_count"
        Me.lblTimesTurnOn.Visible = False
        '
        'lbl_WDT_count
        '
        Me.lbl_WDT_count.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbl_WDT_count.AutoSize = True
        ' Right edge: 328 + 76 = 404. This value sits in row 8 beside the caption
        ' lblTimesTurnOff2.
        Me.lbl_WDT_count.Location = New System.Drawing.Point(328, 206)
        Me.lbl_WDT_count.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl_WDT_count.Name = "lbl_WDT_count"
        Me.lbl_WDT_count.Size = New System.Drawing.Size(76, 15)
        Me.lbl_WDT_count.TabIndex = 23
        Me.lbl_WDT_count.Text = "lblwdt_count"
        ' Like the other value labels, it starts hidden and only its caption row is visible.
        Me.lbl_WDT_count.Visible = False
        '
        'tpSummary
        '
        Me.tpSummary.BackColor = System.Drawing.SystemColors.Control
        ' Controls.Add appends, so earlier entries get lower indexes in the Controls collection.
        ' Where bounds overlap, a lower index is drawn in front.
        Me.tpSummary.Controls.Add(Me.TableLayoutPanel8)
        Me.tpSummary.Controls.Add(Me.TableLayoutPanel1)
        Me.tpSummary.Controls.Add(Me.tlpSUM_RANS)
        Me.tpSummary.Controls.Add(Me.tlpSumRadioID)
        Me.tpSummary.Controls.Add(Me.gbFactoryAlignments)
        Me.tpSummary.Controls.Add(Me.lblSUM_RepeatAll)
        ' These coordinates place the page inside its tab control below the tab headers. The
        ' padding (23 left, 1 top) changes the display area used for docking. It does not move
        ' children placed with an explicit Location.
        Me.tpSummary.Location = New System.Drawing.Point(4, 24)
        Me.tpSummary.Name = "tpSummary"
        Me.tpSummary.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.tpSummary.Size = New System.Drawing.Size(754, 438)
        Me.tpSummary.TabIndex = 3
        ' The Text is the label shown on this page's tab header.
        Me.tpSummary.Text = "Summary"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel8.ColumnCount = 2
        ' Column 0 has a fixed 150 pixels for captions. The Percent 100 style gives column 1 all
        ' of the width that is left. With a 256-pixel panel that is roughly 100 pixels, less the
        ' borders.
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        ' The rows are Src ID (0), Tx RAN (1), Dest ID (2) and Call Type (3). The calls are not in
        ' row order, but each one names its own cell.
        Me.TableLayoutPanel8.Controls.Add(Me.Label50, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblSrcID, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label60, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.lblGRPorID, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.lblDestID, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label54, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lblTxRAN, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label57, 0, 2)
        ' The x of 184 matches TableLayoutPanel1, and both are 256 wide, so the two panels share
        ' the 150-pixel caption split. This panel starts 14 pixels below TableLayoutPanel1, which
        ' spans y 219 to 299.
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(184, 313)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        ' Four rows of 25 percent fill the 80-pixel height, about 19 to 20 pixels each. That gives
        ' caption y values of 2, 21, 40 and 59.
        Me.TableLayoutPanel8.RowCount = 4
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(256, 80)
        Me.TableLayoutPanel8.TabIndex = 195
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        ' The font is set explicitly to 9-point regular in point units with character set 0.
        ' Captions that do not assign Font, such as Label60 and Label57, inherit the font of the
        ' control they are placed in.
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(5, 2)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 15)
        Me.Label50.TabIndex = 116
        Me.Label50.Text = "Src ID"
        '
        'lblSrcID
        '
        Me.lblSrcID.Anchor = System.Windows.Forms.AnchorStyles.Right
        ' Anchor Right lines the value up with the right side of column 1.
        Me.lblSrcID.AutoSize = True
        Me.lblSrcID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Right edge: 204 + 47 = 251. lblTxRAN (225 + 26) and lblGRPorID (219 + 32) end at 251 as
        ' well, so the values align on one edge whatever their width.
        Me.lblSrcID.Location = New System.Drawing.Point(204, 3)
        Me.lblSrcID.Name = "lblSrcID"
        ' The 5-pixel left padding is inside the label and is counted in its AutoSize width. It
        ' keeps a short value from touching the column's left border.
        Me.lblSrcID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSrcID.Size = New System.Drawing.Size(47, 15)
        Me.lblSrcID.TabIndex = 115
        ' This is the starting text. It stays until Text is assigned.
        Me.lblSrcID.Text = "65535"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        ' Label60 has no explicit Font, so it uses the inherited font rather than the 9-point font
        ' set on Label50 and Label54.
        Me.Label60.Location = New System.Drawing.Point(5, 59)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(57, 15)
        Me.Label60.TabIndex = 121
        Me.Label60.Text = "Call Type"
        '
        'lblGRPorID
        '
        Me.lblGRPorID.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblGRPorID.AutoSize = True
        ' Right edge: 219 + 32 = 251, the same as the other values in this panel.
        Me.lblGRPorID.Location = New System.Drawing.Point(219, 61)
        Me.lblGRPorID.Name = "lblGRPorID"
        Me.lblGRPorID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblGRPorID.Size = New System.Drawing.Size(32, 15)
        Me.lblGRPorID.TabIndex = 122
        ' This is the starting text for the Call Type row.
        Me.lblGRPorID.Text = "Grp"
        '
        'lblDestID
        '
        Me.lblDestID.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDestID.AutoSize = True
        ' lblDestID is placed in row 2, so it sits beside the Dest ID caption Label57, not in the
        ' row of the caption it was added after.
        Me.lblDestID.Location = New System.Drawing.Point(204, 41)
        Me.lblDestID.Name = "lblDestID"
        Me.lblDestID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblDestID.Size = New System.Drawing.Size(47, 15)
        Me.lblDestID.TabIndex = 120
        Me.lblDestID.Text = "65535"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(5, 21)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(48, 15)
        Me.Label54.TabIndex = 118
        Me.Label54.Text = "Tx RAN"
        '
        'lblTxRAN
        '
        Me.lblTxRAN.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTxRAN.AutoSize = True
        Me.lblTxRAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' At 26 pixels this is the narrowest value, so it starts furthest right (225) and still
        ' ends at 251.
        Me.lblTxRAN.Location = New System.Drawing.Point(225, 22)
        Me.lblTxRAN.Name = "lblTxRAN"
        Me.lblTxRAN.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblTxRAN.Size = New System.Drawing.Size(26, 15)
        Me.lblTxRAN.TabIndex = 117
        Me.lblTxRAN.Text = "64"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(5, 40)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(47, 15)
        Me.Label57.TabIndex = 119
        Me.Label57.Text = "Dest ID"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        ' The rows are the CW ID (0), the CW ID interval (1), Tx Timeout (2) and the caption
        ' lblSumVoiceMsgs1 (3). Label9 and lblSUM_TX_timeout are added last but go into row 2.
        Me.TableLayoutPanel1.Controls.Add(Me.lblCWID, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSUM_CW_ID, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCWIDInterval, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSUM_ID_TX_Interval, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSumVoiceMsgs1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSumVoiceMsgs, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSUM_TX_timeout, 1, 2)
        ' y=219 aligns the top of this panel with tlpSUM_RANS, which is also at y=219, 6 pixels to
        ' the left of this panel's x of 184.
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(184, 219)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(256, 80)
        Me.TableLayoutPanel1.TabIndex = 193
        '
        'lblCWID
        '
        Me.lblCWID.AutoSize = True
        Me.lblCWID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCWID.Location = New System.Drawing.Point(5, 2)
        Me.lblCWID.Name = "lblCWID"
        Me.lblCWID.Size = New System.Drawing.Size(119, 15)
        Me.lblCWID.TabIndex = 116
        Me.lblCWID.Text = "Morse Code (CW ID)"
        '
        'lblSUM_CW_ID
        '
        Me.lblSUM_CW_ID.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_CW_ID.AutoSize = True
        Me.lblSUM_CW_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Right edge: 169 + 82 = 251, matching the value column of TableLayoutPanel8.
        Me.lblSUM_CW_ID.Location = New System.Drawing.Point(169, 2)
        Me.lblSUM_CW_ID.Name = "lblSUM_CW_ID"
        Me.lblSUM_CW_ID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_CW_ID.Size = New System.Drawing.Size(82, 17)
        Me.lblSUM_CW_ID.TabIndex = 115
        ' The value label starts with the same text as its caption, so until Text is assigned the
        ' row shows the caption twice.
        Me.lblSUM_CW_ID.Text = "Morse Code (CW ID)"
        '
        'lblCWIDInterval
        '
        Me.lblCWIDInterval.AutoSize = True
        Me.lblCWIDInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCWIDInterval.Location = New System.Drawing.Point(5, 21)
        Me.lblCWIDInterval.Name = "lblCWIDInterval"
        Me.lblCWIDInterval.Size = New System.Drawing.Size(83, 15)
        Me.lblCWIDInterval.TabIndex = 118
        Me.lblCWIDInterval.Text = "CW ID Interval"
        '
        'lblSUM_ID_TX_Interval
        '
        Me.lblSUM_ID_TX_Interval.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_ID_TX_Interval.AutoSize = True
        Me.lblSUM_ID_TX_Interval.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Right edge: 163 + 88 = 251.
        Me.lblSUM_ID_TX_Interval.Location = New System.Drawing.Point(163, 22)
        Me.lblSUM_ID_TX_Interval.Name = "lblSUM_ID_TX_Interval"
        Me.lblSUM_ID_TX_Interval.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_ID_TX_Interval.Size = New System.Drawing.Size(88, 15)
        Me.lblSUM_ID_TX_Interval.TabIndex = 117
        Me.lblSUM_ID_TX_Interval.Text = "CW ID Interval"
        '
        'lblSumVoiceMsgs1
        '
        Me.lblSumVoiceMsgs1.AutoSize = True
        ' A caption in column 0 of row 3. Its text comes from here, not from the control's name.
        Me.lblSumVoiceMsgs1.Location = New System.Drawing.Point(5, 59)
        Me.lblSumVoiceMsgs1.Name = "lblSumVoiceMsgs1"
        Me.lblSumVoiceMsgs1.Size = New System.Drawing.Size(123, 15)
        Me.lblSumVoiceMsgs1.TabIndex = 195
        Me.lblSumVoiceMsgs1.Text = "Low Voltage Warning"
        '
        'lblSumVoiceMsgs
        '
        Me.lblSumVoiceMsgs.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSumVoiceMsgs.AutoSize = True
        ' This value label sets no Padding, unlike the others in this panel. It still ends at 174
        ' + 77 = 251 because Anchor Right aligns its right edge.
        Me.lblSumVoiceMsgs.Location = New System.Drawing.Point(174, 59)
        Me.lblSumVoiceMsgs.Name = "lblSumVoiceMsgs"
        ' At 19 pixels this label is taller than its neighbours' 15. It fills most of a row about
        ' 20 pixels high.
        Me.lblSumVoiceMsgs.Size = New System.Drawing.Size(77, 19)
        Me.lblSumVoiceMsgs.TabIndex = 196
        Me.lblSumVoiceMsgs.Text = "Low Voltage Warning"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 15)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "Tx Timeout"
        '
        'lblSUM_TX_timeout
        '
        Me.lblSUM_TX_timeout.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_TX_timeout.AutoSize = True
        ' Right edge: 178 + 73 = 251.
        Me.lblSUM_TX_timeout.Location = New System.Drawing.Point(178, 41)
        Me.lblSUM_TX_timeout.Name = "lblSUM_TX_timeout"
        Me.lblSUM_TX_timeout.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_TX_timeout.Size = New System.Drawing.Size(73, 15)
        Me.lblSUM_TX_timeout.TabIndex = 120
        Me.lblSUM_TX_timeout.Text = "Tx Timeout"
        '
        'tlpSUM_RANS
        '
        Me.tlpSUM_RANS.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        ' Three columns: the pair number (0), the RX value (1) and the TX value (2). The
        ' ColumnStyles below created without arguments use SizeType.AutoSize, so each column is as
        ' wide as its widest label.
        Me.tlpSUM_RANS.ColumnCount = 3
        Me.tlpSUM_RANS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSUM_RANS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSUM_RANS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSUM_RANS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSUM_RANS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        ' Each index n goes in row n + 1 because row 0 holds the headers Label65, Label67 and
        ' Label78. lbl_FilterPair_n goes to column 0, lblSUM_RX_RAN_n to column 1 and
        ' lblSUM_TX_RAN_n to column 2. For example, lblSUM_RX_RAN_9 lands at (1, 10).
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_9, 1, 10)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_4, 1, 5)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_8, 1, 9)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_8, 0, 9)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_3, 0, 4)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_0, 1, 1)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_1, 0, 2)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_7, 1, 8)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_7, 0, 8)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_1, 1, 2)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_5, 0, 6)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_2, 0, 3)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_2, 1, 3)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_4, 0, 5)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_3, 1, 4)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_5, 1, 6)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_6, 0, 7)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_RX_RAN_6, 1, 7)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_9, 0, 10)
        Me.tlpSUM_RANS.Controls.Add(Me.Label65, 0, 0)
        Me.tlpSUM_RANS.Controls.Add(Me.lbl_FilterPair_0, 0, 1)
        Me.tlpSUM_RANS.Controls.Add(Me.Label67, 1, 0)
        Me.tlpSUM_RANS.Controls.Add(Me.Label78, 2, 0)
        ' The TX labels are added in index order; the RX and pair labels above are not. Either way
        ' each call names its own cell, so the order of the calls does not change the grid.
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_0, 2, 1)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_1, 2, 2)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_2, 2, 3)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_3, 2, 4)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_4, 2, 5)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_5, 2, 6)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_6, 2, 7)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_7, 2, 8)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_8, 2, 9)
        Me.tlpSUM_RANS.Controls.Add(Me.lblSUM_TX_RAN_9, 2, 10)
        ' The panel starts at x=7 and is 171 wide, so it ends at 178, 6 pixels before the two
        ' panels at x=184.
        Me.tlpSUM_RANS.Location = New System.Drawing.Point(7, 219)
        Me.tlpSUM_RANS.Name = "tlpSUM_RANS"
        ' There are eleven rows of 9.090908 percent, which is about 100/11, so 11 × 9.090908 is
        ' about 100. At 217 pixels each row is about 19 to 20 pixels high, which gives label y
        ' values of 3, 22, 41 … 174 and 196 for the last row.
        Me.tlpSUM_RANS.RowCount = 11
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.tlpSUM_RANS.Size = New System.Drawing.Size(171, 217)
        Me.tlpSUM_RANS.TabIndex = 193
        '
        'lblSUM_RX_RAN_9
        '
        Me.lblSUM_RX_RAN_9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_9.AutoSize = True
        Me.lblSUM_RX_RAN_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_9.Location = New System.Drawing.Point(43, 196)
        Me.lblSUM_RX_RAN_9.Name = "lblSUM_RX_RAN_9"
        ' The 5-pixel left padding is counted in the centred width of 59. The text itself is
        ' therefore drawn about 2.5 pixels right of the cell's centre.
        Me.lblSUM_RX_RAN_9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_9.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_9.TabIndex = 82
        ' This is placeholder text. It stays until Text is assigned.
        Me.lblSUM_RX_RAN_9.Text = "RxRAN9"
        '
        'lblSUM_RX_RAN_4
        '
        Me.lblSUM_RX_RAN_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_4.AutoSize = True
        Me.lblSUM_RX_RAN_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_4.Location = New System.Drawing.Point(43, 98)
        Me.lblSUM_RX_RAN_4.Name = "lblSUM_RX_RAN_4"
        Me.lblSUM_RX_RAN_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_4.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_4.TabIndex = 117
        Me.lblSUM_RX_RAN_4.Text = "RxRAN4"
        '
        'lblSUM_RX_RAN_8
        '
        Me.lblSUM_RX_RAN_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_8.AutoSize = True
        Me.lblSUM_RX_RAN_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_8.Location = New System.Drawing.Point(43, 174)
        Me.lblSUM_RX_RAN_8.Name = "lblSUM_RX_RAN_8"
        Me.lblSUM_RX_RAN_8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_8.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_8.TabIndex = 94
        Me.lblSUM_RX_RAN_8.Text = "RxRAN8"
        '
        'lbl_FilterPair_8
        '
        Me.lbl_FilterPair_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_8.AutoSize = True
        Me.lbl_FilterPair_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Pair labels show their index plus one: lbl_FilterPair_8 shows "9" and lbl_FilterPair_0
        ' shows "1". The control names count from 0 and the text counts from 1.
        Me.lbl_FilterPair_8.Location = New System.Drawing.Point(12, 174)
        Me.lbl_FilterPair_8.Name = "lbl_FilterPair_8"
        Me.lbl_FilterPair_8.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_8.TabIndex = 95
        Me.lbl_FilterPair_8.Text = "9"
        '
        'lbl_FilterPair_3
        '
        Me.lbl_FilterPair_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_3.AutoSize = True
        Me.lbl_FilterPair_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FilterPair_3.Location = New System.Drawing.Point(12, 79)
        Me.lbl_FilterPair_3.Name = "lbl_FilterPair_3"
        Me.lbl_FilterPair_3.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_3.TabIndex = 156
        Me.lbl_FilterPair_3.Text = "4"
        '
        'lblSUM_RX_RAN_0
        '
        Me.lblSUM_RX_RAN_0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_0.AutoSize = True
        Me.lblSUM_RX_RAN_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' "RXRAN0" is 61 wide against 59 for the other RX labels, and centring moves it to x=42.
        ' Its midpoint stays at 42 + 30.5 = 72.5, the same as 43 + 29.5 for its neighbours.
        Me.lblSUM_RX_RAN_0.Location = New System.Drawing.Point(42, 22)
        Me.lblSUM_RX_RAN_0.Name = "lblSUM_RX_RAN_0"
        Me.lblSUM_RX_RAN_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_0.Size = New System.Drawing.Size(61, 15)
        Me.lblSUM_RX_RAN_0.TabIndex = 85
        Me.lblSUM_RX_RAN_0.Text = "RXRAN0"
        '
        'lbl_FilterPair_1
        '
        Me.lbl_FilterPair_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_1.AutoSize = True
        Me.lbl_FilterPair_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' One-digit pair labels are 14 wide at x=12, so their midpoint is 19.
        Me.lbl_FilterPair_1.Location = New System.Drawing.Point(12, 41)
        Me.lbl_FilterPair_1.Name = "lbl_FilterPair_1"
        Me.lbl_FilterPair_1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_1.TabIndex = 100
        Me.lbl_FilterPair_1.Text = "2"
        '
        'lblSUM_RX_RAN_7
        '
        Me.lblSUM_RX_RAN_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_7.AutoSize = True
        Me.lblSUM_RX_RAN_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_7.Location = New System.Drawing.Point(43, 155)
        Me.lblSUM_RX_RAN_7.Name = "lblSUM_RX_RAN_7"
        Me.lblSUM_RX_RAN_7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_7.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_7.TabIndex = 91
        ' The starting text follows the label's index, not its row: RX label 7 is in row 8.
        Me.lblSUM_RX_RAN_7.Text = "RxRAN7"
        '
        'lbl_FilterPair_7
        '
        Me.lbl_FilterPair_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_7.AutoSize = True
        Me.lbl_FilterPair_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FilterPair_7.Location = New System.Drawing.Point(12, 155)
        Me.lbl_FilterPair_7.Name = "lbl_FilterPair_7"
        Me.lbl_FilterPair_7.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_7.TabIndex = 92
        Me.lbl_FilterPair_7.Text = "8"
        '
        'lblSUM_RX_RAN_1
        '
        Me.lblSUM_RX_RAN_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_1.AutoSize = True
        Me.lblSUM_RX_RAN_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_1.Location = New System.Drawing.Point(43, 41)
        Me.lblSUM_RX_RAN_1.Name = "lblSUM_RX_RAN_1"
        Me.lblSUM_RX_RAN_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_1.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_1.TabIndex = 99
        Me.lblSUM_RX_RAN_1.Text = "RxRAN1"
        '
        'lbl_FilterPair_5
        '
        Me.lbl_FilterPair_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_5.AutoSize = True
        Me.lbl_FilterPair_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FilterPair_5.Location = New System.Drawing.Point(12, 117)
        Me.lbl_FilterPair_5.Name = "lbl_FilterPair_5"
        Me.lbl_FilterPair_5.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_5.TabIndex = 148
        Me.lbl_FilterPair_5.Text = "6"
        '
        'lbl_FilterPair_2
        '
        Me.lbl_FilterPair_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_2.AutoSize = True
        Me.lbl_FilterPair_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FilterPair_2.Location = New System.Drawing.Point(12, 60)
        Me.lbl_FilterPair_2.Name = "lbl_FilterPair_2"
        Me.lbl_FilterPair_2.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_2.TabIndex = 102
        Me.lbl_FilterPair_2.Text = "3"
        '
        'lblSUM_RX_RAN_2
        '
        Me.lblSUM_RX_RAN_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_2.AutoSize = True
        Me.lblSUM_RX_RAN_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_2.Location = New System.Drawing.Point(43, 60)
        Me.lblSUM_RX_RAN_2.Name = "lblSUM_RX_RAN_2"
        Me.lblSUM_RX_RAN_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_2.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_2.TabIndex = 101
        Me.lblSUM_RX_RAN_2.Text = "RxRAN2"
        '
        'lbl_FilterPair_4
        '
        Me.lbl_FilterPair_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_4.AutoSize = True
        Me.lbl_FilterPair_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FilterPair_4.Location = New System.Drawing.Point(12, 98)
        Me.lbl_FilterPair_4.Name = "lbl_FilterPair_4"
        Me.lbl_FilterPair_4.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_4.TabIndex = 118
        Me.lbl_FilterPair_4.Text = "5"
        '
        'lblSUM_RX_RAN_3
        '
        Me.lblSUM_RX_RAN_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_3.AutoSize = True
        Me.lblSUM_RX_RAN_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_3.Location = New System.Drawing.Point(43, 79)
        Me.lblSUM_RX_RAN_3.Name = "lblSUM_RX_RAN_3"
        Me.lblSUM_RX_RAN_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_3.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_3.TabIndex = 155
        Me.lblSUM_RX_RAN_3.Text = "RxRAN3"
        '
        'lblSUM_RX_RAN_5
        '
        Me.lblSUM_RX_RAN_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_5.AutoSize = True
        Me.lblSUM_RX_RAN_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_5.Location = New System.Drawing.Point(43, 117)
        Me.lblSUM_RX_RAN_5.Name = "lblSUM_RX_RAN_5"
        Me.lblSUM_RX_RAN_5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_5.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_5.TabIndex = 147
        Me.lblSUM_RX_RAN_5.Text = "RxRAN5"
        '
        'lbl_FilterPair_6
        '
        Me.lbl_FilterPair_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_6.AutoSize = True
        Me.lbl_FilterPair_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FilterPair_6.Location = New System.Drawing.Point(12, 136)
        Me.lbl_FilterPair_6.Name = "lbl_FilterPair_6"
        Me.lbl_FilterPair_6.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_6.TabIndex = 158
        Me.lbl_FilterPair_6.Text = "7"
        '
        'lblSUM_RX_RAN_6
        '
        Me.lblSUM_RX_RAN_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSUM_RX_RAN_6.AutoSize = True
        Me.lblSUM_RX_RAN_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_RX_RAN_6.Location = New System.Drawing.Point(43, 136)
        Me.lblSUM_RX_RAN_6.Name = "lblSUM_RX_RAN_6"
        Me.lblSUM_RX_RAN_6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_RX_RAN_6.Size = New System.Drawing.Size(59, 15)
        Me.lblSUM_RX_RAN_6.TabIndex = 157
        Me.lblSUM_RX_RAN_6.Text = "RxRAN6"
        '
        'lbl_FilterPair_9
        '
        Me.lbl_FilterPair_9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_9.AutoSize = True
        Me.lbl_FilterPair_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The two-digit "10" is 21 wide, so centring moves it to x=9. Its midpoint is 9 + 10.5 =
        ' 19.5, almost the same as the one-digit labels at 12 + 7 = 19.
        Me.lbl_FilterPair_9.Location = New System.Drawing.Point(9, 196)
        Me.lbl_FilterPair_9.Name = "lbl_FilterPair_9"
        Me.lbl_FilterPair_9.Size = New System.Drawing.Size(21, 15)
        Me.lbl_FilterPair_9.TabIndex = 83
        ' This is the last pair label, in row 10, the eleventh row.
        Me.lbl_FilterPair_9.Text = "10"
        '
        'Label65
        '
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(5, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 15)
        Me.Label65.TabIndex = 78
        ' Row 0 column 0 holds this header, so the pair numbers start from row 1.
        Me.Label65.Text = "Pair"
        '
        'lbl_FilterPair_0
        '
        Me.lbl_FilterPair_0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_FilterPair_0.AutoSize = True
        Me.lbl_FilterPair_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FilterPair_0.Location = New System.Drawing.Point(12, 22)
        Me.lbl_FilterPair_0.Name = "lbl_FilterPair_0"
        Me.lbl_FilterPair_0.Size = New System.Drawing.Size(14, 15)
        Me.lbl_FilterPair_0.TabIndex = 86
        Me.lbl_FilterPair_0.Text = "1"
        '
        'Label67
        '
        Me.Label67.Anchor = System.Windows.Forms.AnchorStyles.Left
        ' Unlike the centred values under it, this header anchors Left. It sits at the start of
        ' column 1 (x=42) rather than on the column's midpoint.
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(42, 3)
        Me.Label67.Name = "Label67"
        ' The 5-pixel left padding matches the padding on the RX value labels in this column.
        Me.Label67.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
    End Sub
End Class
