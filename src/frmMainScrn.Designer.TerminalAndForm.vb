Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTerminalAndForm()
        ' The resource manager reads entries stored for the frmMainScrn type; in this method it is
        ' used only once, to load the window icon near the end.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainScrn))
        '
        'lblSUM_AutoDevHigh2
        '
        Me.lblSUM_AutoDevHigh2.Name = "lblSUM_AutoDevHigh2"
        ' Only Name, Size, TabIndex and Text are set for this label in this method, so it gets no
        ' anchor, font, padding or location here and keeps the 146 by 15 size given.
        Me.lblSUM_AutoDevHigh2.Size = New System.Drawing.Size(146, 15)
        Me.lblSUM_AutoDevHigh2.TabIndex = 92
        Me.lblSUM_AutoDevHigh2.Text = "Auto Deviation High Edge"
        '
        'lblSUM_AutoDevHigh
        '
        Me.lblSUM_AutoDevHigh.Anchor = System.Windows.Forms.AnchorStyles.Right
        ' With AutoSize on, the label sizes itself to its text plus the 5-pixel left padding, and
        ' the Right anchor keeps its right edge fixed: 226 + 89 = 315, the same right edge as Auto
        ' Bal Low (232 + 83) and Auto Dev Low (229 + 86), so the three values line up in one
        ' right-aligned column.
        Me.lblSUM_AutoDevHigh.AutoSize = True
        ' Setting the font explicitly overrides the form's ambient 8-point Arial, which these
        ' labels would otherwise inherit; the ! suffix makes 9.0 a Single, the type the Font
        ' constructor takes for the size.
        Me.lblSUM_AutoDevHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_AutoDevHigh.Location = New System.Drawing.Point(226, 26)
        Me.lblSUM_AutoDevHigh.Name = "lblSUM_AutoDevHigh"
        Me.lblSUM_AutoDevHigh.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_AutoDevHigh.Size = New System.Drawing.Size(89, 15)
        ' Labels are not tab stops, so the descending TabIndex values (92, 91, 90, 89, 83, 82) do
        ' not move keyboard focus between inputs while these label texts carry no mnemonic.
        Me.lblSUM_AutoDevHigh.TabIndex = 91
        Me.lblSUM_AutoDevHigh.Text = "Auto Dev High"
        '
        'lblSUM_AutoBalLow2
        '
        Me.lblSUM_AutoBalLow2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_AutoBalLow2.AutoSize = True
        Me.lblSUM_AutoBalLow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The left-anchored captions start at x = 5 while rows advance by 22 pixels (26, 48, 70),
        ' and each caption shares the y of the right-anchored value it describes (48 and 70).
        Me.lblSUM_AutoBalLow2.Location = New System.Drawing.Point(5, 48)
        Me.lblSUM_AutoBalLow2.Name = "lblSUM_AutoBalLow2"
        Me.lblSUM_AutoBalLow2.Size = New System.Drawing.Size(137, 15)
        Me.lblSUM_AutoBalLow2.TabIndex = 90
        Me.lblSUM_AutoBalLow2.Text = "Auto Balance Low Edge"
        '
        'lblSUM_AutoBalLow
        '
        Me.lblSUM_AutoBalLow.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_AutoBalLow.AutoSize = True
        Me.lblSUM_AutoBalLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_AutoBalLow.Location = New System.Drawing.Point(232, 48)
        Me.lblSUM_AutoBalLow.Name = "lblSUM_AutoBalLow"
        ' The 5-pixel left padding is counted inside the auto-sized width, so it pushes the
        ' label's left edge out by 5 without moving its anchored right edge.
        Me.lblSUM_AutoBalLow.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_AutoBalLow.Size = New System.Drawing.Size(83, 15)
        Me.lblSUM_AutoBalLow.TabIndex = 89
        Me.lblSUM_AutoBalLow.Text = "Auto Bal Low"
        '
        'lblSUM_Autodevlow2
        '
        Me.lblSUM_Autodevlow2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_Autodevlow2.AutoSize = True
        Me.lblSUM_Autodevlow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_Autodevlow2.Location = New System.Drawing.Point(5, 70)
        Me.lblSUM_Autodevlow2.Name = "lblSUM_Autodevlow2"
        Me.lblSUM_Autodevlow2.Size = New System.Drawing.Size(143, 15)
        Me.lblSUM_Autodevlow2.TabIndex = 83
        Me.lblSUM_Autodevlow2.Text = "Auto Deviation Low Edge"
        '
        'lblSUM_Autodevlow
        '
        Me.lblSUM_Autodevlow.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_Autodevlow.AutoSize = True
        Me.lblSUM_Autodevlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_Autodevlow.Location = New System.Drawing.Point(229, 70)
        Me.lblSUM_Autodevlow.Name = "lblSUM_Autodevlow"
        Me.lblSUM_Autodevlow.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_Autodevlow.Size = New System.Drawing.Size(86, 15)
        Me.lblSUM_Autodevlow.TabIndex = 82
        Me.lblSUM_Autodevlow.Text = "Auto Dev Low"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel11.ColumnCount = 2
        ' Column 0 is fixed at 200 pixels for captions; the Percent 100 column takes whatever
        ' remains of the 275-pixel width after the outset cell borders, so widening the panel
        ' widens only the value column.
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        ' Controls.Add on a TableLayoutPanel takes column before row, so (1, 1) puts the Morse
        ' code trim value at column 1, row 1 beside its caption at (0, 1), and the IF trim pair
        ' fills row 0; swapping the two numbers would stack values under their captions.
        Me.TableLayoutPanel11.Controls.Add(Me.lblSumMorseCodeTrim, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.lblSumMorseCodeTrim1, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.lblSUM_IFtrim, 1, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(7, 386)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        ' The two 50% rows split the 41-pixel height, roughly 20 pixels each before borders, which
        ' is why the row 1 labels sit at y = 21 and the row 0 labels at y = 2 or 3.
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(275, 41)
        Me.TableLayoutPanel11.TabIndex = 192
        '
        'lblSumMorseCodeTrim
        '
        Me.lblSumMorseCodeTrim.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSumMorseCodeTrim.AutoSize = True
        ' Both value labels in this panel end at x = 270 (208 + 62 and 224 + 46), right-aligned
        ' inside the percent column by their Right anchor.
        Me.lblSumMorseCodeTrim.Location = New System.Drawing.Point(208, 21)
        Me.lblSumMorseCodeTrim.Name = "lblSumMorseCodeTrim"
        Me.lblSumMorseCodeTrim.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumMorseCodeTrim.Size = New System.Drawing.Size(62, 18)
        Me.lblSumMorseCodeTrim.TabIndex = 196
        Me.lblSumMorseCodeTrim.Text = "lblSumMorseCodeTrim"
        '
        'lblSumMorseCodeTrim1
        '
        Me.lblSumMorseCodeTrim1.AutoSize = True
        Me.lblSumMorseCodeTrim1.Location = New System.Drawing.Point(5, 21)
        Me.lblSumMorseCodeTrim1.Name = "lblSumMorseCodeTrim1"
        Me.lblSumMorseCodeTrim1.Size = New System.Drawing.Size(102, 15)
        Me.lblSumMorseCodeTrim1.TabIndex = 196
        Me.lblSumMorseCodeTrim1.Text = "Morse Code Trim"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 15)
        Me.Label19.TabIndex = 121
        Me.Label19.Text = "IF trim"
        '
        'lblSUM_IFtrim
        '
        Me.lblSUM_IFtrim.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSUM_IFtrim.AutoSize = True
        Me.lblSUM_IFtrim.Location = New System.Drawing.Point(224, 3)
        Me.lblSUM_IFtrim.Name = "lblSUM_IFtrim"
        Me.lblSUM_IFtrim.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_IFtrim.Size = New System.Drawing.Size(46, 15)
        Me.lblSUM_IFtrim.TabIndex = 122
        Me.lblSUM_IFtrim.Text = "IF trim"
        '
        'lblSUM_RepeatAll
        '
        Me.lblSUM_RepeatAll.AutoSize = True
        ' This label is not added to TableLayoutPanel11 in this method, so its location is an
        ' absolute point in its parent's coordinates rather than a table cell.
        Me.lblSUM_RepeatAll.Location = New System.Drawing.Point(15, 221)
        Me.lblSUM_RepeatAll.Name = "lblSUM_RepeatAll"
        Me.lblSUM_RepeatAll.Size = New System.Drawing.Size(71, 15)
        Me.lblSUM_RepeatAll.TabIndex = 194
        Me.lblSUM_RepeatAll.Text = "Repeat ALL"
        '
        'pnlTerminal
        '
        Me.pnlTerminal.Controls.Add(Me.Label20)
        ' Controls added first sit in front in the z-order, so Label20, added before rtbTerm, is
        ' drawn on top wherever the two overlap.
        Me.pnlTerminal.Controls.Add(Me.rtbTerm)
        Me.pnlTerminal.Location = New System.Drawing.Point(3, 475)
        Me.pnlTerminal.Name = "pnlTerminal"
        Me.pnlTerminal.Size = New System.Drawing.Size(762, 466)
        Me.pnlTerminal.TabIndex = 120
        '
        'frmMainScrn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        ' With Font scaling, the form compares the measured size of its current font against the 6
        ' by 14 base above and scales child sizes and positions by that ratio; a system measuring
        ' 7 by 16, for example, would grow widths by 7/6 and heights by 16/14.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(771, 571)
        ' The same z-order rule applies here: tlpButtonsMain, added first, is frontmost and
        ' flpMain, added last, is at the back.
        Me.Controls.Add(Me.tlpButtonsMain)
        Me.Controls.Add(Me.FrameStatus)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.flpMain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' This font is ambient: child controls that set no font of their own inherit it, while the
        ' summary labels above override it with 9-point Microsoft Sans Serif; it is also the font
        ' whose size drives the auto-scale ratio.
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' FixedDialog together with MaximizeBox False stops the user from resizing or maximizing
        ' the window, so the client area stays at 771 by 571 (before auto scaling) and the
        ' absolute positions set above keep their meaning.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        ' The icon is read from the form's resources under the key "$this.Icon"; CType raises an
        ' InvalidCastException if the stored object is present but not an Icon.
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        ' CenterScreen overrides this Location when the form is first shown; the point would only
        ' take effect if StartPosition were Manual.
        Me.Location = New System.Drawing.Point(13, 56)
        Me.MaximizeBox = False
        Me.Name = "frmMainScrn"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ralredor PRINERIO-465NX Programmer"
        ' ResumeLayout(False) re-enables layout without running it at once, and the PerformLayout
        ' after it forces one pass for that container; containers given only ResumeLayout(False),
        ' such as flpMain, tcMain and pnlTuneSel, are laid out later when their parent lays out.
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.FrameStatus.ResumeLayout(False)
        Me.FrameStatus.PerformLayout()
        Me.tlpButtonsMain.ResumeLayout(False)
        Me.tlpButtonsMain.PerformLayout()
        Me.flpMain.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.tpFrequency.ResumeLayout(False)
        Me.tpFrequency.PerformLayout()
        Me.pnlNXDN_Add_Filters.ResumeLayout(False)
        Me.pnlNXDN_Add_Filters.PerformLayout()
        Me.tlpMain_Filter.ResumeLayout(False)
        Me.tlpMain_Filter.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbTXIDs.ResumeLayout(False)
        Me.gbTXIDs.PerformLayout()
        Me.tpAutoAlignment.ResumeLayout(False)
        Me.tpAutoAlignment.PerformLayout()
        Me.pnlTuneSel.ResumeLayout(False)
        Me.flpAlignment.ResumeLayout(False)
        Me.pnlFreqAlign.ResumeLayout(False)
        Me.pnlFreqAlign.PerformLayout()
        Me.gbLowPwrTblPot.ResumeLayout(False)
        Me.gbCtrim1.ResumeLayout(False)
        Me.gbRxTrim1.ResumeLayout(False)
        Me.gbTxTrim1.ResumeLayout(False)
        Me.gbPower.ResumeLayout(False)
        Me.pnlDevBalAlign.ResumeLayout(False)
        Me.pnlDevBalAlign.PerformLayout()
        Me.gbAAUBE.ResumeLayout(False)
        Me.gbADEVH1.ResumeLayout(False)
        Me.gbADEVH1.PerformLayout()
        Me.gbABALH1.ResumeLayout(False)
        Me.gbABALH1.PerformLayout()
        Me.gbAALBE.ResumeLayout(False)
        Me.gbADEVL1.ResumeLayout(False)
        Me.gbADEVL1.PerformLayout()
        Me.gbABALL1.ResumeLayout(False)
        Me.gbABALL1.PerformLayout()
        Me.gbCustomDEV.ResumeLayout(False)
        Me.gbCustomBal.ResumeLayout(False)
        Me.pnlCD_Cal.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.pnlMisc.ResumeLayout(False)
        Me.pnlMisc.PerformLayout()
        Me.gbCDW_Lvl.ResumeLayout(False)
        Me.gbRXOffset.ResumeLayout(False)
        Me.gbModemProtocol2.ResumeLayout(False)
        Me.gbModemProtocol2.PerformLayout()
        Me.tpDebug.ResumeLayout(False)
        Me.tpDebug.PerformLayout()
        Me.gbDOM.ResumeLayout(False)
        Me.gbDOM.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.gbCarrierDetect.ResumeLayout(False)
        Me.gbCarrierDetect.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbSerialNumber.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.tpRadioUsg.ResumeLayout(False)
        Me.tpRadioUsg.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.tpSummary.ResumeLayout(False)
        Me.tpSummary.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tlpSUM_RANS.ResumeLayout(False)
        Me.tlpSUM_RANS.PerformLayout()
        Me.tlpSumRadioID.ResumeLayout(False)
        Me.tlpSumRadioID.PerformLayout()
        Me.gbFactoryAlignments.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.tlpAlignment1.ResumeLayout(False)
        Me.tlpAlignment1.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.pnlTerminal.ResumeLayout(False)
        Me.pnlTerminal.PerformLayout()
        ' The form resumes last, so its final PerformLayout runs after all the containers above
        ' are ready and lays the whole window out in one pass.
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
