' Builds the step-by-step alignment help shown in the separate help form, and switches the
' repeater between frequency trim points when the trim radio buttons change. The two
' CheckedChanged handlers pass the checked control to SetFactoryAlignmentHelpRTB. That method
' picks a help text by the control's AccessibleDescription and writes it into
' frmHelp.rtbFactoryAlignHelp, using the shared lastid field to avoid rebuilding the same text.
' The handlers then load stored trims from RadioData.FreqInfo into the scroll bars and text boxes,
' and send command strings to the radio through SendCommandToRadio with pauses between them.
' btnTuneHelp_Click only shows or raises the help form and does not fill it.
#Region "Imports"

Imports System.IO

Imports System.Runtime.InteropServices

Imports System.Management

#End Region

Partial Friend Class frmMainScrn
	Inherits System.Windows.Forms.Form

	'Set up factory alignment help screen for alignment tab page given the clicked control as object.
    Private lastid As String
    ''' <summary>
    ''' Rebuilds the help text for the control passed in. The sender is an Object read late-bound,
    ''' so any control with an AccessibleDescription can be passed. Its description is compared with
    ''' those of the alignment controls, and the first matching Case writes its paragraphs. Writing
    ''' uses SelectedText, which inserts at the caret and leaves the caret after the insert, so each
    ''' assignment appends in order with the indent values set just before it. If no Case matches,
    ''' the old text stays, but lastid is still updated and the picture is still hidden.
    ''' </summary>
    Private Sub SetFactoryAlignmentHelpRTB(ByVal sender As Object)
		
		'This routine is a little sloppy but it is only a help file. AccessibleDescription
		'of the help form is set by the button as it is clicked.
		'use the button AccessibleDescription property to determine which button was pressed, then
		'load the corresponding RichTextBox paragraph, (with checks for radio button clicked also).
		
		Dim help As System.Drawing.Font
		
		' A description equal to the last one means the text on screen already belongs to this
		' control, so the method returns before touching the picture or the text. Because of this,
		' values read from labels and RadioData below are only refreshed when a different control
		' is passed.
		If lastid = sender.AccessibleDescription Then
			Exit Sub
		Else
			lastid = sender.AccessibleDescription
		End If
		
		' Hidden before any branch runs, so only the IF Trim branch, which sets it visible again
		' after writing, shows the picture.
		frmHelp.PictureBox1.Visible = False
		
		Select Case sender.AccessibleDescription
			Case btnCD_Cal.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					' Headings go in flush left, so both indents are set to 0 before the first
					' insert, whatever indent was in effect before.
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					
					.SelectedText = vbCr & "Adjusting the Carrier Detect alignment:" & vbCr & vbCr
					.SelectedText = "To adjust the Carrier Detect On and Off points of this repeater:" & vbCr
					' A left indent of 14 with a hanging indent of 16 places the wrapped lines of
					' a numbered step further right than its first line, so they sit under the
					' step text rather than under the number.
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Select the text box for Squelch Off (Carrier Detect On) point." & vbCr
					.SelectedText = "2.  Enter the dbm level of Squelch Off (Carrier Detect On)." & vbCr
					.SelectedText = "3.  Select the text box for Squelch On (Carrier Detect Off) point." & vbCr
					.SelectedText = "4.  Enter the dbm level of Squelch On (Carrier Detect Off)." & vbCr
					.SelectedText = "5.  When finished, press the ""Program Repeater"" button save the changes." & vbCr & vbCr
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = "For best results, set the Carrier Detect at a normal room temperature of approximately 25C." & vbCr & vbCr
					.SelectedText = "This radio was factory aligned for Carrier Detection Calibration levels and should require NO adjustment." & vbCr & vbCr
					.SelectedText = "To adjust Carrier Detection Calibration levels of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					' The receive frequency comes from the summary label text, and the Carrier
					' Detect levels come from RadioData.FreqInfo, at the moment the text is built.
					.SelectedText = "1.  Set Test Generator to the ""Receive Frequency"" of " & lblSUM_RxFreq.Text & ") MHz." & vbCr
					.SelectedText = "2.  Set the RF generator to the Carrier Detect On level of " & RadioData.FreqInfo.RxCDon.ToString & " dbm." & vbCr
					.SelectedText = "3.  Press the Carrier Detect On button." & vbCr
					.SelectedText = "4.  Set the RF generator to the Carrier Detect Off level of " & RadioData.FreqInfo.RxCDoff.ToString & " dbm." & vbCr
					.SelectedText = "5.  Press the Carrier Detect Off button." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					' Moving the caret back to 0 after the last insert returns the view to the
					' heading. Every branch ends the same way.
					.SelectionStart = 0
				End With
			' All three factory trim-point buttons share one text, so switching among them
			' produces the same help.
			Case rbczero1.AccessibleDescription, rbCminus1.AccessibleDescription, rbCplus1.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					
					.SelectedText = vbCr & "Adjusting the TX frequency alignment:" & vbCr & vbCr
					.SelectedText = "Radio frequency will vary slightly with changes in temperature. For best results, set the radio frequency at a normal room temperature of approximately 25C." & vbCr & vbCr
					
					.SelectedText = "To adjust TX Frequency of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					' These transmit and receive frequencies are fixed in the text, unlike the
					' branches that read lblSUM_RxFreq or lblSUM_TxFreq.
					.SelectedText = "1.  Set Test Receiver to the ""Transmit Frequency""  of 469.000 MHz)  MHz." & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit on the ""Transmit Frequency""." & vbCr
					.SelectedText = "4.  Using the scroll bar, set the frequency adjustment for best center frequency." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr & vbCr
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = "To adjust ""RX Frequency"" trim of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the ""Receive Frequency"" of 425.000 MHz)  MHz." & vbCr
					.SelectedText = "2.  Using the scroll bar, set the frequency adjustment for best receive frequency." & vbCr
					.SelectedText = "3.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
			' Text for the custom balance button. Step 1 refers to the Repeater TX frequency in
			' general rather than the frequency shown on the page.
			Case rbCustomBal.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = vbCr & "Adjusting the Balance:" & vbCr & vbCr
					.SelectedText = "This radio was factory aligned for Modulation Balance and should require NO adjustment." & vbCr & vbCr
					.SelectedText = "Before modulation balance is adjusted the frequency must be set." & vbCr & vbCr
					.SelectedText = "When the balance for both low and high edge frequencies have been properly aligned, the balance will be constant across the frequency band." & vbCr & vbCr
					.SelectedText = "To adjust the Modulation Balance of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the Repeater TX frequency." & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit a 300 Hz square wave on the Repeater TX frequency." & vbCr
					.SelectedText = "4.  Using the scroll bar, adjust the square wave for a flat top." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
			' Text for the custom deviation button. It follows the same layout as the balance
			' text, with a 600 Hz sine wave in place of the 300 Hz square wave.
			Case rbCustomDev.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = vbCr & "Adjusting the Deviation:" & vbCr & vbCr
					.SelectedText = "This radio was factory aligned for Deviation and should require NO adjustment." & vbCr & vbCr
					.SelectedText = "Modulation balance adjustments should be correct before adjusting deviation." & vbCr & vbCr
					.SelectedText = "When the deviation for both low and high edge frequencies have been properly aligned, the deviation will be constant across the frequency band." & vbCr & vbCr
					.SelectedText = "To adjust the deviation of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the Repeater TX frequency" & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit a 600 Hz sine wave on the Repeater TX frequency." & vbCr
					.SelectedText = "4.  Using the scroll bar, adjust the sine wave to the desired deviation level." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
			' Both auto balance buttons share this text. It matches the custom balance text except
			' for steps 1 and 3, which point to the Transmit Frequency at the top of the page.
			Case rbAutoBalU1.AccessibleDescription, rbAutoBalL1.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					
					.SelectedText = vbCr & "Adjusting the Balance:" & vbCr & vbCr
					.SelectedText = "This radio was factory aligned for Modulation Balance and should require NO adjustment." & vbCr & vbCr
					.SelectedText = "Before modulation balance is adjusted the frequency must be set." & vbCr & vbCr
					.SelectedText = "When the balance for both low and high edge frequencies have been properly aligned, the balance will be constant across the frequency band." & vbCr & vbCr
					.SelectedText = "To adjust the Modulation Balance of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the ""Transmit Frequency"" at the top of this page." & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit a 300 Hz square wave on the ""Transmit Frequency""." & vbCr
					.SelectedText = "4.  Using the scroll bar, adjust the square wave for a flat top." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
			' Both auto deviation buttons share this text. It differs from the custom deviation
			' text only in steps 1 and 3.
			Case rbAutoDevU1.AccessibleDescription, rbAutoDevL1.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = vbCr & "Adjusting the Deviation:" & vbCr & vbCr
					.SelectedText = "This radio was factory aligned for Deviation and should require NO adjustment." & vbCr & vbCr
					.SelectedText = "Modulation balance adjustments should be correct before adjusting deviation." & vbCr & vbCr
					.SelectedText = "When the deviation for both low and high edge frequencies have been properly aligned, the deviation will be constant across the frequency band." & vbCr & vbCr
					.SelectedText = "To adjust the deviation of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the ""Transmit Frequency"" at the top of this page." & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit a 600 Hz sine wave on the ""Transmit Frequency""." & vbCr
					.SelectedText = "4.  Using the scroll bar, adjust the sine wave to the desired deviation level." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
			' IF Trim is the only branch that switches to the step indent before the "To adjust"
			' line, so that line is indented with the steps.
			Case rbIF_Trim.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = vbCr & "Adjusting the IF Trim:" & vbCr & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "To adjust IF Trim of this repeater:" & vbCr
					.SelectedText = "1.  Set Test Generator to the ""Receive Frequency"" of " & lblSUM_RxFreq.Text & ") MHz." & vbCr
					.SelectedText = "2.  Set the RF generator to an RF level of -60 dbm." & vbCr
					.SelectedText = "3.  Modulate RX carrier frequency with square wave of 400 Hz." & vbCr
					.SelectedText = "4.  Connect scope probe to the J301 pin 5. Pin 5 is the second contact from the left." & vbCr
					' Eleven empty paragraphs push step 5 further down the text. This is also the
					' only branch that makes PictureBox1 visible.
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = vbCr
					.SelectedText = "5.  Using the scroll bar, adjust the ""IF Trim"" for symmetrical ringing on the demodulated and band pass limited square wave." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr & vbCr
					.SelectedText = "Note:" & vbCr
					.SelectedText = "To have audio on J301 pin 5, Jumper J308 should be connecting pins 2 and 3. This is the factory default." & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
				' Set after the text is written. The hide at the top of the method keeps the
				' picture off for every other branch.
				frmHelp.PictureBox1.Visible = True
			Case rbCWID_Lvl.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = vbCr & "Adjusting the CWID Amplitude:" & vbCr & vbCr
					.SelectedText = "To adjust CWID Amplitude of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the ""Transmit Frequency""  of " & lblSUM_TxFreq.Text & ")  MHz." & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit the CWID repeatedly on the ""Transmit Frequency""." & vbCr
					.SelectedText = "4.  Using the scroll bar, adjust the to the desired deviation level." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
			' Both power buttons share this text. The transmit frequency is read from
			' lblSUM_TxFreq when the text is built.
			Case rbHighPower.AccessibleDescription, rbLowPower.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = vbCr & "Adjusting the TX Power alignment:" & vbCr & vbCr
					.SelectedText = "To adjust TX power of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the ""Transmit Frequency""  of " & lblSUM_TxFreq.Text & ")  MHz." & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit on the ""Transmit Frequency""." & vbCr
					.SelectedText = "4.  Using the scroll bar, set the power adjustment for desired power." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
			Case rbHighPower.AccessibleDescription
				With frmHelp.rtbFactoryAlignHelp
					.Clear()
					.SelectionIndent = -.SelectionHangingIndent = False
					help = .SelectionFont
					
					.SelectionIndent = 0
					.SelectionHangingIndent = 0
					.SelectedText = vbCr & "Adjusting the TX Power alignment:" & vbCr & vbCr
					.SelectedText = "To adjust TX power of this repeater:" & vbCr
					.SelectionIndent = 14
					.SelectionHangingIndent = 16
					.SelectedText = "1.  Set Test Receiver to the ""Transmit Frequency""  of " & lblSUM_TxFreq.Text & ")  MHz." & vbCr
					.SelectedText = "2.  Press the ""Transmit"" button." & vbCr
					.SelectedText = "3.  The repeater will transmit on the ""Transmit Frequency""." & vbCr
					.SelectedText = "4.  Using the scroll bar, set the power adjustment for desired power." & vbCr
					.SelectedText = "5.  Press the ""Receive"" Button to stop transmitting." & vbCr
					.SelectedText = "6.  When finished tuning, press the ""Program Repeater"" button save the changes." & vbCr
					.SelectedText = vbCr & "Note:" & vbCr
					.SelectedText = "If tuning functionality is disabled, reading the repeater will enable tuning functionality." & vbCr
					.SelectionStart = 0
				End With
		End Select
		
        ' Repaints the main form once the help text has been rewritten.
        Me.Refresh()
		
    End Sub

    'Set up "Tune radio help screen".
    Private Sub btnTuneHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnTuneHelp.Click
        ' A hidden help form is shown. A visible one, possibly minimized, is restored to normal
        ' size and brought in front. The text stays as the last alignment control left it.
        If Not frmHelp.Visible Then
            frmHelp.Show()
        Else
            frmHelp.WindowState = FormWindowState.Normal
            frmHelp.BringToFront()
        End If
    End Sub

    
	''' <summary>
	''' Handles the three factory trim-point buttons. CheckedChanged fires both when a button
	''' becomes checked and when it becomes unchecked. Only the checked call enables gbCtrim1 and
	''' rewrites the help, but every call resends the carrier-mode command and applies whichever
	''' trim point is checked at that moment. The stored RX and TX trims of that point are loaded
	''' into the scroll bars and text boxes and its command is sent. On the auto-alignment tab, the
	''' RX trim is also sent as a *15 setting.
	''' </summary>
	Private Sub rbFactoryFreq_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbczero1.CheckedChanged, rbCplus1.CheckedChanged, rbCminus1.CheckedChanged
		Dim CommandString As String
		Dim ByteCount As Short
		' Nothing is shown or sent to the radio while Globals.Initializing is set.
		If Globals.Initializing Then Exit Sub
		Me.Cursor = Cursors.WaitCursor
		
		' A red Transmit button is clicked in code so its own handler runs before the trim point
		' changes. rbCentrFreq_CheckedChanged does the same.
		If btnTransmit.BackColor = System.Drawing.Color.Red Then btnTransmit.PerformClick()
		
		' Checked is read late-bound from the sender. The unchecking call only disables the trim
		' group here and skips the help update.
		If eventSender.Checked Then
			gbCtrim1.Enabled = True
			SetFactoryAlignmentHelpRTB(eventSender)
            SetAlignFreqDisp(EnumRF.RF_C_Factory)
		Else
			gbCtrim1.Enabled = False
		End If
		
		' The carrier-mode command goes out whether the sender was checked or unchecked.
		' NXDN1031_flag selects *9804 instead of *9806, and in that case rbTXCarrierMode is not
		' checked.
		If Not NXDN1031_flag Then
            CommandString = "*9806" 'make sure the Carrier mode is still set correctly
            ByteCount = 12
            Call SendCommandToRadio(CommandString, ByteCount, Echo)
            Call Sleep(100)
            rbTXCarrierMode.Checked = True
		Else
			CommandString = "*9804" 'make sure the Carrier mode (DMR) is still set correctly
			ByteCount = 12
			Call SendCommandToRadio(CommandString, ByteCount, Echo)
			Call Sleep(100)
		End If
		
		' These three tests read the buttons' current state, not the sender. In the unchecking
		' call they act on whichever button is checked now. If none of the three is checked, no
		' trims are loaded and no trim-point command is sent.
		If rbczero1.Checked Then

            ' Assigning Value outside the scroll bar's Minimum to Maximum range throws
            ' ArgumentOutOfRangeException, so stored trims must fit the ranges set on hsRXFreq1
            ' and hsTXFreq1.
            hsRXFreq1.Value = RadioData.FreqInfo.RxTrim
            hsTXFreq1.Value = RadioData.FreqInfo.TxTrim

            rtbRXFreqTrim1.Text = CStr(RadioData.FreqInfo.RxTrim)
            rtbTXFreqTrim.Text = CStr(RadioData.FreqInfo.TxTrim)

            ' Each trim point has its own command string. All of them are sent with a byte count
            ' of 12 and the same Echo setting used throughout.
            CommandString = "*1703"
            ByteCount = 12
            Call SendCommandToRadio(CommandString, ByteCount, Echo)

		End If
		If rbCplus1.Checked Then

            hsRXFreq1.Value = RadioData.FreqInfo.RxCplus
            hsTXFreq1.Value = RadioData.FreqInfo.TxCplus
            rtbRXFreqTrim1.Text = CStr(RadioData.FreqInfo.RxCplus)
            rtbTXFreqTrim.Text = CStr(RadioData.FreqInfo.TxCplus)

            CommandString = "*1701"
            ByteCount = 12
            Call SendCommandToRadio(CommandString, ByteCount, Echo)

		End If
		If rbCminus1.Checked Then

			hsRXFreq1.Value = RadioData.FreqInfo.RxCminus
			hsTXFreq1.Value = RadioData.FreqInfo.TxCminus
            rtbRXFreqTrim1.Text = CStr(RadioData.FreqInfo.RxCminus)
            rtbTXFreqTrim.Text = CStr(RadioData.FreqInfo.TxCminus)

			CommandString = "*1702"
			ByteCount = 12
            Call SendCommandToRadio(CommandString, ByteCount, Echo)
		End If
		
		' Set after Text is replaced so the new values are centred. SelectionAlignment acts on the
		' paragraph at the caret.
		rtbRXFreqTrim1.SelectionAlignment = HorizontalAlignment.Center
		rtbTXFreqTrim.SelectionAlignment = HorizontalAlignment.Center
		
		' The tab is matched by its Name string. The RX trim text is converted back to a number
		' and offset by 128 before formattedHexint writes it as two characters. For example, a
		' trim of -5 goes out as the value 123.
		If tcMain.SelectedTab.Name = "tpAutoAlignment" Then
            'set the centre freq pot to the current saved value,
            'since we only want to move the point pot at this time.
            CommandString = "*15" & formattedHexint(CInt(CDbl(rtbRXFreqTrim1.Text) + 128), 2)
			ByteCount = 12
			Call SendCommandToRadio(CommandString, ByteCount, Echo)
		End If
		' A fixed 300 ms pause on the UI thread, with the wait cursor still showing, before the
		' default cursor returns.
		System.Threading.Thread.Sleep(300)
		Me.Cursor = Cursors.Default
		
	End Sub
	
	''' <summary>
	''' Selects the centre trim point. Unlike the factory handler, it also returns while
	''' Globals.reading is set. It loads RxTrim and TxTrim and sends *1700 whether the sender was
	''' checked or unchecked. It sends the trim-point command before the carrier-mode command. It
	''' always sends the RX trim as a *15 setting, whichever tab is selected.
	''' </summary>
	Private Sub rbCentrFreq_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbCentrFreq.CheckedChanged
		Dim CommandString As String
		Dim ByteCount As Short
		If Globals.Initializing Then Exit Sub
		If Globals.reading Then Exit Sub
		'this routine gets called twice by any radio button click.
		
        Me.Cursor = Cursors.WaitCursor
		
		If btnTransmit.BackColor = System.Drawing.Color.Red Then btnTransmit.PerformClick()
		
		' Only the checked call enables the trim group, rewrites the help and passes
		' EnumRF.RF_C_Centre to SetAlignFreqDisp.
		If eventSender.Checked Then
			gbCtrim1.Enabled = True
			SetFactoryAlignmentHelpRTB(eventSender)
            SetAlignFreqDisp(EnumRF.RF_C_Centre)
        Else
			gbCtrim1.Enabled = False
		End If
		
		
		'show current values:
        hsRXFreq1.Value = RadioData.FreqInfo.RxTrim
        ' The centre point uses RxTrim and TxTrim, the same fields the factory handler loads for
        ' rbczero1. They are shown even on the unchecking call.
        hsTXFreq1.Value = RadioData.FreqInfo.TxTrim

        rtbRXFreqTrim1.Text = CStr(RadioData.FreqInfo.RxTrim)
        rtbTXFreqTrim.Text = CStr(RadioData.FreqInfo.TxTrim)

		CommandString = "*1700"
		ByteCount = 12
		Call SendCommandToRadio(CommandString, ByteCount, Echo)
		' A pause after the trim-point command so it is separated from the carrier-mode command
		' that follows.
		Call Sleep(100)
		
		If Not NXDN1031_flag Then
			CommandString = "*9806" 'make sure the Carrier mode is still set correctly
			ByteCount = 12
            Call SendCommandToRadio(CommandString, ByteCount, Echo)
            Call Sleep(100)
            rbTXCarrierMode.Checked = True
        Else
			CommandString = "*9804" 'make sure the Carrier mode (DMR) is still set correctly
			ByteCount = 12
            Call SendCommandToRadio(CommandString, ByteCount, Echo)
            Call Sleep(100)
        End If
		
		
		rtbRXFreqTrim1.SelectionAlignment = HorizontalAlignment.Center
		rtbTXFreqTrim.SelectionAlignment = HorizontalAlignment.Center
		
		
		' The same offset of 128 as the factory handler, so a trim of 0 is sent as the value 128.
		CommandString = "*15" & formattedHexint(CInt(CDbl(rtbRXFreqTrim1.Text) + 128), 2)
		ByteCount = 12
		Call SendCommandToRadio(CommandString, ByteCount, Echo)
		' Same 300 ms blocking pause as the factory handler before the cursor is restored.
		System.Threading.Thread.Sleep(300)
		Me.Cursor = Cursors.Default
	End Sub
	
End Class
