' Switches the form among its frequency, deviation/balance, CD calibration and miscellaneous
' alignment panels, takes typed frequencies and sends them to the radio, and copies RAN and
' voice-prompt choices into RadioData and the summary labels. Each menu handler follows the same
' order: click a red transmit button once, hide the other panels and reset their radio buttons,
' then show its own panel, enabled only when lblComStatus is not "Dis-Connected". EnterFreq is
' called once per key code; on Enter it snaps the value to a channel step and stores it in
' RadioData.FreqInfo. For a transmit frequency it also reads balance and deviation back from the
' radio through Echo. The shared state is RadioData, Echo, OldValue, reading and Initializing.
#Region " Imports "

Imports System.Threading
Imports System.Management

#End Region   'Imports

Partial Friend Class frmMainScrn
	Inherits System.Windows.Forms.Form

#Region " Buttons "

	''' <summary>
	''' Nothing is sent unless the status label reads exactly "Connected"; for any other text the
	''' user gets a message instead.
	''' </summary>
	Private Sub btnSendMorseCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendMorseCode.Click
		If lblComStatus.Text = "Connected" Then
			Dim Command As String = "*78"
			SendCommandToRadio(Command, 12, Echo)
		Else
			MsgBox("Repeater is not ""Connected"".", MsgBoxStyle.OkOnly, "No Repeater")
		End If
	End Sub  ' btnSendMorseCode_Click

#End Region ' Buttons

	''' <summary>
	''' KeyAscii is compared with character codes (8, 13, 43, 45, 46). TxOrRx = -1, the Visual Basic
	''' value of True, selects the transmit path. CurText is the box being edited, and it is both
	''' read and rewritten.
	''' </summary>
	Sub EnterFreq(ByRef KeyAscii As Object, ByRef TxOrRx As Object, ByRef CurText As RichTextBox)

		Dim cNewFrequency As String : Dim cCharacter As String
		Dim i As Integer : Dim sFreq As String
		Select Case KeyAscii
			Case 8  ' Allow BackSpace.
			Case 43  ' Allow '+'.
				' '+' and '-' move the stored TX frequency, not the typed text, by 5 MHz and show
				' the result in MHz: 450000000 + 5000000 gives 455. At or below 400000000 Hz these
				' keys change nothing here.
				If Val(RadioData.FreqInfo.TXFreq) > 400000000 Then CurText.Text = (Val(RadioData.FreqInfo.TXFreq) + 5000000) / 1000000
			Case 45 ' Allow '-'.
				If Val(RadioData.FreqInfo.TXFreq) > 400000000 Then CurText.Text = (Val(RadioData.FreqInfo.TXFreq) - 5000000) / 1000000
			Case 13 ' Process Entry is <Enter>.

				cNewFrequency = ""

				' Each '-' becomes '0', so a partly filled entry such as "146.5--" is read as
				' "146.500".
				For i = 1 To Len(CurText.Text)
					cCharacter = Mid(CurText.Text, i, 1)
					If cCharacter = "-" Then cNewFrequency = cNewFrequency & "0" Else cNewFrequency = cNewFrequency & cCharacter
				Next i

				'Must be numeric and between RADFRQL and RADFRQH.
				If IsNumeric(cNewFrequency) And Val(cNewFrequency) >= RadioData.ReadOnlys.RADFRQL And _
					Val(cNewFrequency) <= RadioData.ReadOnlys.RADFRQH Then


					' Without AnyFreq the value snaps to a 0.00625 MHz step: 146.523 / 0.00625 =
					' 23443.68, which rounds to 23444, giving 146.525000. With AnyFreq the step is
					' 0.000025 MHz. The string is converted to a number implicitly for the
					' division.
					If Not AnyFreq Then
						CurText.Text = Format(Math.Round(0.00625 * Math.Round(cNewFrequency / 0.00625, 0), 6), "###.000000")
					Else
						'full freq selected
						CurText.Text = Format(Math.Round(0.000025 * Math.Round(cNewFrequency / 0.000025, 0), 6), "###.000000")
					End If

					CurText.SelectionAlignment = HorizontalAlignment.Center
					'have real freq to send to radio.

					If TxOrRx = -1 Then
						' TXFreq is kept in Hz: "146.525000" becomes 146525000. The same Hz value
						' is appended to the *21 and *22 commands.
						RadioData.FreqInfo.TXFreq = Val(CurText.Text) * 1000000
						rbCustomDev.Text = "Deviation for " & CurText.Text
						rbCustomBal.Text = "Balance for " & CurText.Text
						gbCustomDEV.Text = "Deviation Alignment - " & CurText.Text
						gbCustomBal.Text = "Balance Alignment - " & CurText.Text
						lblSUM_TxFreq.Text = CurText.Text
						sFreq = Val(CurText.Text) * 1000000
						SendCommandToRadio("*21" & sFreq, 28, Echo)
						' The balance is the two characters at position 25 of the reply in Echo,
						' passed to hex2num. Mod 256 keeps the value within 0–255 for the text box
						' and the scroll bar.
						RadioData.FreqInfo.Ch0Bal = hex2num(Mid(Echo, 25, 2))
						rtbMODBAL.Text = RadioData.FreqInfo.Ch0Bal Mod 256
						rtbMODBAL.SelectionAlignment = HorizontalAlignment.Center
						hsCustBal.Value = RadioData.FreqInfo.Ch0Bal Mod 256
						lblSumCustomBal.Text = rtbMODBAL.Text

						' Waits 50 ms between the balance query and the deviation query.
						Sleep(50)
						SendCommandToRadio("*22" & sFreq, 28, Echo)
						RadioData.FreqInfo.Ch0Dev = hex2num(Mid(Echo, 25, 2))
						rtbDev.Text = RadioData.FreqInfo.Ch0Dev Mod 256
						rtbDev.SelectionAlignment = HorizontalAlignment.Center
						hsCustDev.Value = RadioData.FreqInfo.Ch0Dev Mod 256
						lblSumCustomDev.Text = rtbDev.Text

					Else
						' RXFreq receives the MHz text as it is, unlike TXFreq, which is stored in
						' Hz.
						RadioData.FreqInfo.RXFreq = CurText.Text
						lblSUM_RxFreq.Text = CurText.Text
					End If

					' OldValue holds the last accepted entry and is put back whenever a later
					' entry is rejected.
					OldValue = CurText.Text

				ElseIf Val(cNewFrequency) = 0 Then

					' Val returns 0 for text that does not begin with a number, so non-numeric
					' entries land here as well. This branch behaves the same as the out-of-range
					' branch below: red text while the message shows, then the previous value is
					' restored.
					CurText.ForeColor = Color.Red
					MsgBox("Frequency entered is outside the radio's specified range of " _
						& RadioData.ReadOnlys.RADFRQL & " to " & RadioData.ReadOnlys.RADFRQH & " MHz.", _
						MsgBoxStyle.Exclamation, "Warning!")
					CurText.ForeColor = Color.Black
					CurText.Text = OldValue

				Else

					CurText.ForeColor = Color.Red
					MsgBox("Frequency entered is outside the radio's specified range of " _
						& RadioData.ReadOnlys.RADFRQL & " to " & RadioData.ReadOnlys.RADFRQH & " MHz.", _
						MsgBoxStyle.Exclamation, "Warning!")
					CurText.ForeColor = Color.Black
					CurText.Text = OldValue

				End If
			' A period only writes to the debug output when the text already holds one; the text
			' is not changed.
			Case 46 ' Period on a last entry with "."
				If InStr(1, CurText.Text, ".", vbTextCompare) Then
					Debug.Print("found")
				End If
			Case Else

				' Static keeps the value between calls, but it is reassigned from SelectionStart
				' before each use.
				Static sVar As Short

				sVar = CurText.SelectionStart

				' After three digits a period is inserted automatically if none exists. For
				' example, "146" with the caret at 3 becomes "146." with the caret moved to 4.
				If sVar = 3 And InStr(1, CurText.Text, ".", vbTextCompare) = 0 Then
					CurText.Text = Strings.Left(CurText.Text, sVar) & "." & Strings.Right(CurText.Text, Len(CurText.Text) - sVar)
					sVar = sVar + 1 : CurText.SelectionStart = sVar

					If CurText.SelectionLength > 0 Then CurText.SelectionLength = CurText.SelectionLength - 1

				End If
		End Select

	End Sub  ' EnterFreq


#Region " Combo Boxes "

	''' <summary>
	''' The handler decides which RX combo fired by the sender's name and stores its index, not its
	''' text.
	''' </summary>
	Private Sub cmbRX_RAN_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
	Handles cmbRX_RAN_0.SelectedIndexChanged, cmbRX_RAN_1.SelectedIndexChanged, cmbRX_RAN_2.SelectedIndexChanged, _
	cmbRX_RAN_3.SelectedIndexChanged, cmbRX_RAN_4.SelectedIndexChanged, cmbRX_RAN_5.SelectedIndexChanged, _
	cmbRX_RAN_6.SelectedIndexChanged, cmbRX_RAN_7.SelectedIndexChanged, cmbRX_RAN_8.SelectedIndexChanged, _
	cmbRX_RAN_9.SelectedIndexChanged

		' Skipped while reading is set. The TX handler has no such check, so it still runs during
		' loading.
		If reading Then Exit Sub

		Select Case sender.name

			Case "cmbRX_RAN_0"
				lblSUM_RX_RAN_0.Text = cmbRX_RAN_0.Text
				RadioData.NXDNPrefs.RXRAN(0) = cmbRX_RAN_0.SelectedIndex
				' Copying the RX index into the matching TX combo raises
				' cmbTX_RAN_SelectedIndexChanged when the index actually changes, which records
				' TXRAN as well.
				cmbTX_RAN_0.SelectedIndex = cmbRX_RAN_0.SelectedIndex

			Case "cmbRX_RAN_1"
				lblSUM_RX_RAN_1.Text = cmbRX_RAN_1.Text
				RadioData.NXDNPrefs.RXRAN(1) = cmbRX_RAN_1.SelectedIndex
				cmbTX_RAN_1.SelectedIndex = cmbRX_RAN_1.SelectedIndex

			Case "cmbRX_RAN_2"
				lblSUM_RX_RAN_2.Text = cmbRX_RAN_2.Text
				RadioData.NXDNPrefs.RXRAN(2) = cmbRX_RAN_2.SelectedIndex
				cmbTX_RAN_2.SelectedIndex = cmbRX_RAN_2.SelectedIndex

			Case "cmbRX_RAN_3"
				lblSUM_RX_RAN_3.Text = cmbRX_RAN_3.Text
				RadioData.NXDNPrefs.RXRAN(3) = cmbRX_RAN_3.SelectedIndex
				cmbTX_RAN_3.SelectedIndex = cmbRX_RAN_3.SelectedIndex

			Case "cmbRX_RAN_4"
				lblSUM_RX_RAN_4.Text = cmbRX_RAN_4.Text
				RadioData.NXDNPrefs.RXRAN(4) = cmbRX_RAN_4.SelectedIndex
				cmbTX_RAN_4.SelectedIndex = cmbRX_RAN_4.SelectedIndex

			Case "cmbRX_RAN_5"
				lblSUM_RX_RAN_5.Text = cmbRX_RAN_5.Text
				RadioData.NXDNPrefs.RXRAN(5) = cmbRX_RAN_5.SelectedIndex
				cmbTX_RAN_5.SelectedIndex = cmbRX_RAN_5.SelectedIndex

			Case "cmbRX_RAN_6"
				lblSUM_RX_RAN_6.Text = cmbRX_RAN_6.Text
				RadioData.NXDNPrefs.RXRAN(6) = cmbRX_RAN_6.SelectedIndex
				cmbTX_RAN_6.SelectedIndex = cmbRX_RAN_6.SelectedIndex

			Case "cmbRX_RAN_7"
				lblSUM_RX_RAN_7.Text = cmbRX_RAN_7.Text
				RadioData.NXDNPrefs.RXRAN(7) = cmbRX_RAN_7.SelectedIndex
				cmbTX_RAN_7.SelectedIndex = cmbRX_RAN_7.SelectedIndex

			Case "cmbRX_RAN_8"
				lblSUM_RX_RAN_8.Text = cmbRX_RAN_8.Text
				RadioData.NXDNPrefs.RXRAN(8) = cmbRX_RAN_8.SelectedIndex
				cmbTX_RAN_8.SelectedIndex = cmbRX_RAN_8.SelectedIndex

			Case "cmbRX_RAN_9"
				lblSUM_RX_RAN_9.Text = cmbRX_RAN_9.Text
				RadioData.NXDNPrefs.RXRAN(9) = cmbRX_RAN_9.SelectedIndex
				cmbTX_RAN_9.SelectedIndex = cmbRX_RAN_9.SelectedIndex
		End Select

	End Sub ' cmbRX_RAN_SelectedIndexChanged

	''' <summary>
	''' Completes the typed text to the first item that begins with it, using FindString, and
	''' selects that item. This fires the combo's SelectedIndexChanged handler. When nothing
	''' matches, i is -1 and the text is left as typed.
	''' </summary>
	Private Sub cmbRX_RAN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles cmbTX_RAN_0.Leave, cmbTX_RAN_1.Leave, cmbTX_RAN_2.Leave, cmbTX_RAN_3.Leave, cmbTX_RAN_4.Leave, _
	cmbTX_RAN_5.Leave, cmbTX_RAN_6.Leave, cmbTX_RAN_7.Leave, cmbTX_RAN_8.Leave, cmbTX_RAN_9.Leave, _
	cmbRX_RAN_0.Leave, cmbRX_RAN_1.Leave, cmbRX_RAN_2.Leave, cmbRX_RAN_3.Leave, cmbRX_RAN_4.Leave, _
	cmbRX_RAN_5.Leave, cmbRX_RAN_6.Leave, cmbRX_RAN_7.Leave, cmbRX_RAN_8.Leave, cmbRX_RAN_9.Leave

		Dim typed As String : Dim i As Integer : Dim s As String

		typed = sender.Text

		i = sender.FindString(typed)

		If i > -1 Then
			s = sender.Items(i).ToString
			sender.SelectedIndex = i
			' Highlights from the end of the typed prefix onward.
			sender.SelectionStart = typed.Length
			sender.SelectionLength = s.Length
		End If

	End Sub ' cmbRX_RAN_Leave

	Private Sub cmbTX_RAN_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
	Handles cmbTX_RAN_0.SelectedIndexChanged, cmbTX_RAN_1.SelectedIndexChanged, cmbTX_RAN_2.SelectedIndexChanged, _
	cmbTX_RAN_3.SelectedIndexChanged, cmbTX_RAN_4.SelectedIndexChanged, cmbTX_RAN_5.SelectedIndexChanged, _
	cmbTX_RAN_6.SelectedIndexChanged, cmbTX_RAN_7.SelectedIndexChanged, cmbTX_RAN_8.SelectedIndexChanged, _
	cmbTX_RAN_9.SelectedIndexChanged

		Select Case sender.name

			Case "cmbTX_RAN_0"
				lblSUM_TX_RAN_0.Text = cmbTX_RAN_0.Text
				RadioData.NXDNPrefs.TXRAN(0) = cmbTX_RAN_0.SelectedIndex

			Case "cmbTX_RAN_1"
				lblSUM_TX_RAN_1.Text = cmbTX_RAN_1.Text
				RadioData.NXDNPrefs.TXRAN(1) = cmbTX_RAN_1.SelectedIndex

			Case "cmbTX_RAN_2"
				lblSUM_TX_RAN_2.Text = cmbTX_RAN_2.Text
				RadioData.NXDNPrefs.TXRAN(2) = cmbTX_RAN_2.SelectedIndex

			Case "cmbTX_RAN_3"
				lblSUM_TX_RAN_3.Text = cmbTX_RAN_3.Text
				RadioData.NXDNPrefs.TXRAN(3) = cmbTX_RAN_3.SelectedIndex

			Case "cmbTX_RAN_4"
				lblSUM_TX_RAN_4.Text = cmbTX_RAN_4.Text
				RadioData.NXDNPrefs.TXRAN(4) = cmbTX_RAN_4.SelectedIndex

			Case "cmbTX_RAN_5"
				lblSUM_TX_RAN_5.Text = cmbTX_RAN_5.Text
				RadioData.NXDNPrefs.TXRAN(5) = cmbTX_RAN_5.SelectedIndex

			Case "cmbTX_RAN_6"
				lblSUM_TX_RAN_6.Text = cmbTX_RAN_6.Text
				RadioData.NXDNPrefs.TXRAN(6) = cmbTX_RAN_6.SelectedIndex

			Case "cmbTX_RAN_7"
				lblSUM_TX_RAN_7.Text = cmbTX_RAN_7.Text
				RadioData.NXDNPrefs.TXRAN(7) = cmbTX_RAN_7.SelectedIndex

			Case "cmbTX_RAN_8"
				lblSUM_TX_RAN_8.Text = cmbTX_RAN_8.Text
				RadioData.NXDNPrefs.TXRAN(8) = cmbTX_RAN_8.SelectedIndex

			Case "cmbTX_RAN_9"
				lblSUM_TX_RAN_9.Text = cmbTX_RAN_9.Text
				RadioData.NXDNPrefs.TXRAN(9) = cmbTX_RAN_9.SelectedIndex
		End Select

	End Sub ' cmbTX_RAN_SelectedIndexChanged

#End Region  ' Combo Boxes

#Region " Menu Functions "

	''' <summary>
	''' If the transmit button is red, it is clicked once before any panel is switched; every menu
	''' handler here does this.
	''' </summary>
	Private Sub btnFrequency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles btnFrequency.Click

		Cursor = Cursors.WaitCursor
		Refresh()

		If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()

		If pnlDevBalAlign.Visible Then
			' Initializing is raised only while the radio button is reset, so any handler fired by
			' the change can see it.
			Initializing = True
			rbAutoBalU1.Checked = True
			Initializing = False
			gbABALH1.Enabled = True
			pnlDevBalAlign.Visible = False
		End If

		If pnlMisc.Visible Then
			Initializing = True
			rbIF_Trim.Checked = True
			Initializing = False
			pnlMisc.Visible = False
		End If

		If pnlCD_Cal.Visible Then
			pnlCD_Cal.Visible = False
		End If

		pnlFreqAlign.Visible = True
		' Only the exact text "Dis-Connected" disables the panel. Any other status text enables
		' it.
		If lblComStatus.Text = "Dis-Connected" Then
			pnlFreqAlign.Enabled = False
		Else
			pnlFreqAlign.Enabled = True
			' Calls the handler directly to load the rbczero1 selection.
			rbFactoryFreq_CheckedChanged(rbczero1, New System.EventArgs)
		End If
		SetAlignFreqDisp(0)
		lblTXFrequency.Visible = True
		lblRXFreqTrim.Visible = True

		Cursor = Cursors.Default

	End Sub  ' btnFrequency_Click

	Private Sub btnDevBal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles btnDevBal.Click

		Cursor = Cursors.WaitCursor
		Refresh()

		If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()

		If pnlFreqAlign.Visible Then
			Initializing = True
			rbczero1.Checked = True
			Initializing = False
			pnlFreqAlign.Visible = False
		End If

		If pnlMisc.Visible Then
			Initializing = True
			rbIF_Trim.Checked = True
			Initializing = False
			pnlMisc.Visible = False
		End If

		If pnlCD_Cal.Visible Then
			pnlCD_Cal.Visible = False
		End If

		' Clicking again while the panel is already showing only resets the cursor.
		If Not pnlDevBalAlign.Visible Then
			pnlDevBalAlign.Visible = True          ' Show Manual Alignment Panel
			rbAutoBalU1.Checked = True
			' The handler is called here after Checked is set. When the radio is connected,
			' Checked is already True below, so the handler runs a second explicit time.
			rbAutoBalU_CheckedChanged(rbAutoBalU1, New System.EventArgs)
			Cursor = Cursors.WaitCursor
			If lblComStatus.Text = "Dis-Connected" Then
				pnlDevBalAlign.Enabled = False
			Else
				pnlDevBalAlign.Enabled = True
				If rbAutoBalU1.Checked = True Then
					rbAutoBalU_CheckedChanged(rbAutoBalU1, New System.EventArgs)
				Else
					rbAutoBalU1.Checked = True
				End If
			End If
			' Blocks the UI thread for 300 ms.
			Thread.Sleep(300)
			SetAlignFreqDisp(2)
			lblTXFrequency.Visible = True
			lblRXFreqTrim.Visible = False
		End If

		Cursor = Cursors.Default

	End Sub  ' btnDevBal_Click

	Private Sub btnCD_Cal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles btnCD_Cal.Click

		Cursor = Cursors.WaitCursor
		Refresh()

		If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()

		If pnlFreqAlign.Visible Then
			Initializing = True
			rbczero1.Checked = True
			Initializing = False
			pnlFreqAlign.Visible = False
		End If

		If pnlDevBalAlign.Visible Then
			' rbAutoBalU1 is reset here without raising Initializing, unlike the other resets.
			rbAutoBalU1.Checked = True
			gbABALH1.Enabled = True
			pnlDevBalAlign.Visible = False
		End If

		If pnlMisc.Visible Then
			Initializing = True
			rbIF_Trim.Checked = True
			Initializing = False
			pnlMisc.Visible = False
		End If

		If Not pnlCD_Cal.Visible Then
			SetFactoryAlignmentHelpRTB(sender)
			pnlCD_Cal.Visible = True

			If lblComStatus.Text = "Dis-Connected" Then
				pnlCD_Cal.Enabled = False
			Else
				pnlCD_Cal.Enabled = True
				' Sends "*1700" only when connected, and only when the panel is first shown.
				SendCommandToRadio("*1700", 12, Echo)
			End If

			' NXDN is selected every time the panel opens, whether connected or not.
			rbNXDN.Checked = True

			SetAlignFreqDisp(5)
			lblTXFrequency.Visible = False
			lblRXFreqTrim.Visible = True
			Thread.Sleep(300)
		End If

		Cursor = Cursors.Default
		Refresh()

	End Sub  ' btnCD_Cal_Click

	Private Sub btnMisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMisc.Click

		Cursor = Cursors.WaitCursor
		Refresh()

		If btnTransmit.BackColor = Color.Red Then btnTransmit.PerformClick()

		If pnlDevBalAlign.Visible Then
			rbAutoBalU1.Checked = True
			gbABALH1.Enabled = True
			pnlDevBalAlign.Visible = False
		End If
		If pnlFreqAlign.Visible Then
			Initializing = True
			rbczero1.Checked = True
			Initializing = False
			pnlFreqAlign.Visible = False
		End If

		If pnlCD_Cal.Visible Then
			pnlCD_Cal.Visible = False
		End If

		If Not pnlMisc.Visible Then
			pnlMisc.Visible = True
			If lblComStatus.Text = "Dis-Connected" Then
				pnlMisc.Enabled = False
			Else
				pnlMisc.Enabled = True
			End If
			' The IF trim handler runs even when the panel is disabled.
			rbIF_Trim_CheckedChanged(rbIF_Trim, New System.EventArgs)
			SetAlignFreqDisp(5)
		End If

		Cursor = Cursors.Default

	End Sub  ' btnMisc_Click

#End Region  ' Menu Functions

#Region "Voice Prompts"

	Private Sub chkVoiceMsgs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVoiceMsgs.CheckedChanged

		' The record/play button is usable only while voice messages are checked, and the summary
		' label follows the same state.
		If chkVoiceMsgs.Checked Then
			btnRecPlay.Enabled = True
			lblSumVoiceMsgs.Text = "Enabled"
		Else
			btnRecPlay.Enabled = False
			lblSumVoiceMsgs.Text = "Disabled"
		End If

	End Sub  ' chkVoiceMsgs_CheckedChanged

	Private Sub btnRecPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecPlay.Click

		' The dialog is modal and is disposed as soon as it closes.
		diaRecPlayMsgs.ShowDialog() : diaRecPlayMsgs.Dispose()

	End Sub  ' btnRecPlay_Click

#End Region  ' Voice Prompts

	Private Sub cmbTXRAN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTXRAN.SelectedIndexChanged
		lblTxRAN.Text = cmbTXRAN.Text
	End Sub

	Private Sub rbID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbID.CheckedChanged
		' Only the button that becomes checked writes the label, so the unchecked event of the
		' other button leaves the label alone.
		If rbID.Checked = True Then lblGRPorID.Text = "Individual"
	End Sub

	Private Sub rbGrp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGrp.CheckedChanged
		If rbGrp.Checked = True Then lblGRPorID.Text = "Group"
	End Sub

End Class  ' frmMainScrn
