' Validates and commits a value when the user leaves any of the radio-setting text boxes on the
' main screen. One handler serves every listed box and picks its branch by the box's
' AccessibleName. Most branches check the entry with Range.CompareMinMax, normalize the text,
' store it in RadioData, move the matching scroll bar, refresh a summary label and, for several
' fields, send a "*NN" command through Comm.SendCommandToRadio. Two form-level values are shared
' with the rest of the form: OldValue, the text put back when an entry is rejected, and MyLength,
' which is reapplied as the box's MaxLength.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Friend Class frmMainScrn
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' sender is typed Object, so every sender.Text, sender.MaxLength and sender.SelectionAlignment
    ''' call is late-bound; this compiles only because Option Strict is Off, and it assumes each
    ''' handled control is a RichTextBox-like control with those members.
    ''' </summary>
    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCustID.Leave, rtbIDTXInterval.Leave, rtbTXTimeOutTimer.Leave, rtbGenUnitID.Leave, rtbDESTID.Leave, rtbRxFreq.Leave, rtbTxFreq.Leave, rtbMorseCodeID.Leave, rtbMorseCodeTrim.Leave, rtbSQoff.Leave, rtbSQon.Leave, rtbABALH.Leave, rtbADEVH1.Leave, rtbADEVL1.Leave, rtbABALL1.Leave, rtbDev.Leave, rtbMODBAL.Leave, rtbLowPwrTblPot.Leave, rtbRXFreqTrim1.Leave, rtbTXFreqTrim.Leave, rtbPwrTblPot.Leave, rtbIF_trim.Leave, rtbFREQLOWLIM.Leave, rtbFREQHILIM.Leave, rtbAFreqHigh.Leave, rtbAFreqLow.Leave
		
		Dim sCmd As String
		' i and n take implicit string-to-Integer conversions of the box text, which round
		' fractional entries to a whole number.
		Dim i, bTemp As Integer
		Dim cMod As Double
        Dim n As Integer

		' A zero MyLength leaves the box's current MaxLength untouched.
		If MyLength <> 0 Then sender.MaxLength = MyLength
		' Dispatch is on AccessibleName, so a box's AccessibleName must equal its case label for
		' its branch to run; otherwise it falls to Case Else.
		Select Case sender.AccessibleName
			Case "rtbMorseCodeTrim"
				If Range.CompareMinMax(sender) Then
					' Val followed by ToString normalizes the text, so "07" is shown and stored as
					' "7".
					bTemp = Val(sender.Text)
					sender.Text = bTemp.ToString
					OldValue = sender.text
					RadioData.FeaturesAndOptions.MorseCodeTrim = bTemp
					hsMorseCodeTrim.Value = Val(sender.Text)
					sCmd = "*18" & formattedHexint(RadioData.FeaturesAndOptions.MorseCodeTrim, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
				Else
					sender.text = OldValue
				End If
                ' Final guard used by most branches: a box left empty is refilled with the last
                ' accepted text, unless that is empty too.
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				lblSumMorseCodeTrim.Text = rtbMorseCodeTrim.Text
			Case "rtbIF_trim"
				If Range.CompareMinMax(sender) Then
					bTemp = Val(sender.Text)
					sender.Text = bTemp.ToString
					OldValue = sender.text
					' The stored trim carries a +128 offset, so an entry of -5 is kept and sent as
					' 123, and 0 as 128, while the box and scroll bar keep the signed value.
					RadioData.FeaturesAndOptions.IFTrim = bTemp + 128
					hsIFtrim.Value = Val(sender.Text)
					sCmd = "*71" & formattedHexint(RadioData.FeaturesAndOptions.IFTrim, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				lblSUM_IFtrim.Text = sender.Text
			Case "rtbSQoff"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.Ch0CarrierDetectOn = Val(sender.Text)
					' The entry is negated and scaled by ten, then the last four characters are
					' kept: -110 gives 1100 and "1100", while -95 gives 950, "0000950" and then
					' "0950".
					sCmd = VB.Right("0000" & -(RadioData.FreqInfo.Ch0CarrierDetectOn * 10), 4)
					sender.Text = RadioData.FreqInfo.Ch0CarrierDetectOn
					sender.MaxLength = MyLength
                    sCmd = "*42" & sCmd
                    Comm.SendCommandToRadio(sCmd, 12, Echo)
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
                lblSUM_CarrierDetecton.Text = sender.Text & " dbm"
			Case "rtbSQon"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.Ch0CarrierDetectOff = Val(sender.Text)
					sCmd = VB.Right("0000" & -(RadioData.FreqInfo.Ch0CarrierDetectOff * 10), 4)
					sender.Text = RadioData.FreqInfo.Ch0CarrierDetectOff.ToString
					sender.MaxLength = MyLength
                    sCmd = "*43" & sCmd
                    Comm.SendCommandToRadio(sCmd, 12, Echo)
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
                lblSUM_CarrierDetectoff.Text = sender.Text & " dbm"
			Case "rtbADEVH1"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.AutoDevHigh = Val(sender.Text)
					sender.MaxLength = MyLength
					hsADEVH1.Value = RadioData.FreqInfo.AutoDevHigh
					' formattedHexint receives the raw box text here rather than the stored
					' number.
					sCmd = "*29" & formattedHexint(sender.Text, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
					' Characters 11 and 12 of Echo, read after the send, are converted with
					' hex2numDbl and written to the deviation box and its summary label.
					cMod = hex2numDbl(Mid(Echo, 11, 2))
					rtbDev.Text = cMod
					rtbDev.SelectionAlignment = HorizontalAlignment.Center
					lblSumCustomDev.Text = rtbDev.Text
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				lblSUM_AutoDevHigh.Text = sender.Text
			Case "rtbADEVL1"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.AutoDevLow = Val(sender.Text)
					sender.MaxLength = MyLength
					hsADEVL1.Value = RadioData.FreqInfo.AutoDevLow
					sCmd = "*27" & formattedHexint(sender.Text, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
					cMod = hex2numDbl(Mid(Echo, 11, 2))
					rtbDev.Text = cMod
					rtbDev.SelectionAlignment = HorizontalAlignment.Center
					lblSumCustomDev.Text = rtbDev.Text
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				lblSUM_Autodevlow.Text = sender.Text
			Case "rtbABALH"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.AutoBalHigh = Val(sender.Text)
					sender.MaxLength = MyLength
                    hsABALH.Value = RadioData.FreqInfo.AutoBalHigh
					sCmd = "*26" & formattedHexint(sender.Text, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
                    ' As with the deviation cases, characters 11 and 12 of Echo after the send
                    ' refresh the balance box and its summary label.
                    cMod = hex2numDbl(Mid(Echo, 11, 2))
                    rtbMODBAL.Text = cMod
                    rtbMODBAL.SelectionAlignment = HorizontalAlignment.Center
                    lblSumCustomBal.Text = rtbMODBAL.Text
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
                lblSUM_AutoBalHigh.Text = sender.Text
			Case "rtbABALL1"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.AutoBalLow = Val(sender.Text)
					sender.MaxLength = MyLength
					hsABALL1.Value = RadioData.FreqInfo.AutoBalLow
					sCmd = "*24" & formattedHexint(sender.Text, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
                    cMod = hex2numDbl(Mid(Echo, 11, 2))
                    rtbMODBAL.Text = cMod
                    rtbMODBAL.SelectionAlignment = HorizontalAlignment.Center
                    lblSumCustomBal.Text = rtbMODBAL.Text
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				lblSUM_AutoBalLow.Text = sender.Text
			Case "rtbDev"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.Ch0Dev = Val(sender.Text)
					sender.MaxLength = MyLength
					hsCustDev.Value = RadioData.FreqInfo.Ch0Dev
					sCmd = "*20" & formattedHexint(sender.Text, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				lblSumCustomDev.Text = sender.Text
			Case "rtbMODBAL"
				If Range.CompareMinMax(sender) = True Then
					RadioData.FreqInfo.Ch0Bal = Val(sender.Text)
					sender.MaxLength = MyLength
					hsCustBal.Value = RadioData.FreqInfo.Ch0Bal
					sCmd = "*19" & formattedHexint(sender.Text, 2)
					Comm.SendCommandToRadio(sCmd, 12, Echo)
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				lblSumCustomBal.Text = sender.Text
			Case "rtbPwrTblPot"
				If Range.CompareMinMax(sender) Then
					i = sender.Text
					sender.Text = CStr(i)
					OldValue = sender.text
					' The wait cursor stays up until the send completes, and the default cursor is
					' restored right after.
					Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

					' The high-power radio button decides both the command (*46 or *47) and which
					' power field in RadioData receives the value.
					If rbHighPower.Checked Then
						sCmd = "*46" & formattedHexint(sender.Text, 2)
						RadioData.FeaturesAndOptions.TX_Power = Val(sender.Text)
						lblSUM_LowTxPower.Text = RadioData.FeaturesAndOptions.Low_TX_Power.ToString
					Else
						sCmd = "*47" & formattedHexint(sender.Text, 2)
						RadioData.FeaturesAndOptions.Low_TX_Power = Val(sender.Text)
						lblSUM_LowTxPower.Text = RadioData.FeaturesAndOptions.Low_TX_Power.ToString
					End If

					Comm.SendCommandToRadio(sCmd, 12, Echo)
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					sender.text = OldValue
				End If
                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue
				' The summary label to update also follows the power selection, even when the
				' entry was rejected and the old text restored.
				If rbHighPower.Checked Then
					lblSUM_TxPower.Text = sender.Text
				Else
					lblSUM_LowTxPower.Text = sender.Text
				End If
			Case "rtbFreqTrim1"
				If Range.CompareMinMax(sender) Then
					n = sender.Text
					sender.Text = CStr(n)
					OldValue = sender.text
					' A red Transmit button routes the value to the TX trims and command *16;
					' otherwise it goes to the RX trims and *15. Within each side, the checked
					' radio button chooses the nominal, minus or plus slot.
					If btnTransmit.BackColor = Color.Red Then
						If rbczero1.Checked Then
							RadioData.FreqInfo.TxTrim = Val(sender.Text)
							lblSUM_TXTrim.Text = sender.Text
						ElseIf rbCminus1.Checked Then
							RadioData.FreqInfo.TxCminus = Val(sender.Text)
							lblSUM_TxCminus.Text = sender.Text
						ElseIf rbCplus1.Checked Then
							RadioData.FreqInfo.TxCplus = Val(sender.Text)
							lblSUM_TxCplus.Text = sender.Text
						End If
						hsTXFreq1.Value = Val(sender.Text)
						' Same +128 offset as the IF trim: an entry of -3 is sent as 125.
						sCmd = "*16" & formattedHexint(Val(sender.Text) + 128, 2)
					Else
						If rbczero1.Checked Then
							RadioData.FreqInfo.RxTrim = Val(sender.Text)
							lblSUM_Rxtrim.Text = sender.Text
						ElseIf rbCminus1.Checked Then
							RadioData.FreqInfo.RxCminus = Val(sender.Text)
							lblSUM_RxCminus.Text = sender.Text
						ElseIf rbCplus1.Checked Then
							RadioData.FreqInfo.RxCplus = Val(sender.Text)
							lblSUM_RxCplus.Text = sender.Text
						End If
						hsRXFreq1.Value = Val(sender.Text)
						sCmd = "*15" & formattedHexint(Val(sender.Text) + 128, 2)
					End If
					Comm.SendCommandToRadio(sCmd, 12, Echo)
				Else
					sender.text = OldValue
				End If
				If sender.Text = "" And OldValue <> "" Then
					sender.Text = OldValue
				End If
			Case "rtbTXTimeOutTimer"
                ' Rounds to one decimal before the range check. For example, "2.37" becomes 23.7,
                ' CInt rounds it to 24, and the result is "2.4". Empty or non-numeric text is
                ' replaced by the value the box had on entry.
                sender.Text = If(IsNumeric(sender.Text), (CInt(CDbl(sender.Text) * 10) / 10).ToString, OldValue)
                
				If Range.CompareMinMax(sender) Then
					' Assigning the already-rounded text to an Integer rounds again to whole
					' minutes, so "3.6" ends up as "4".
					i = sender.Text
					sender.Text = CStr(i)
					OldValue = sender.text
				Else
					sender.text = OldValue
				End If
				If sender.Text = "" And OldValue <> "" Then
					sender.Text = OldValue
				End If
				' Zero minutes is a valid entry and is shown as no timeout instead of "0 min".
				If Val(sender.text) = 0 Then
					lblSUM_TX_timeout.Text = "No TX Timeout"
				Else
					lblSUM_TX_timeout.Text = rtbTXTimeOutTimer.Text & " min"
				End If
			Case "rtbIDTXInterval"
                ' Same one-decimal rounding as the timeout case, then the whole-number rounding
                ' below.
                sender.Text = If(IsNumeric(sender.Text), (CInt(CDbl(sender.Text) * 10) / 10).ToString, OldValue)
				If Range.CompareMinMax(sender) Then
					i = sender.Text
					sender.Text = CStr(i)
					OldValue = sender.text
				Else
					sender.text = OldValue
				End If
				If sender.Text = "" And OldValue <> "" Then
					sender.Text = OldValue
				End If
				If Val(sender.text) = 0 Then
					lblSUM_ID_TX_Interval.Text = "No CW ID TX"
				Else
					lblSUM_ID_TX_Interval.Text = sender.text & " min"
				End If
			Case "rtbMorseCodeID"
				' The ID is forced to upper case and cut to its first nine characters before it is
				' stored. No range check applies.
				sender.Text = VB.Strings.Left(VB.UCase(sender.Text), 9)
				RadioData.FeaturesAndOptions.MorseCodeID = sender.Text
                lblSUM_CW_ID.Text = RadioData.FeaturesAndOptions.MorseCodeID
			Case "rtbTxFreq"
				' The Short flag is -1 for the transmit box and 0 for the receive box.
				EnterFreq(13, -1S, rtbTxFreq)
			Case "rtbRxFreq"
				EnterFreq(13, 0S, rtbRxFreq)
			Case "rtbCustID"
				' Only trailing spaces are removed, and no range check applies. This box is also
				' the only one left uncentered at the end.
				RadioData.ProductID.CustomerIDNum = RTrim(rtbCustID.Text)
                lblSUM_CustomerIDNum.Text = RadioData.ProductID.CustomerIDNum
			Case "rtbDESTID"
				' "65535" bypasses every check and is kept as typed.
				If sender.text <> "65535" Then
					If sender.Text <> "" Then
						' Any text whose Val is zero, such as "00" or "abc", is blanked here.
						If Val(sender.Text) = 0 Then
							sender.Text = ""
						End If
					End If
					Select Case sender.text
						' A blank destination is a valid state. It is not restored from OldValue,
						' because that guard runs only in Case Else.
						Case "0", "", vbLf
							sender.text = ""
						Case Else
							If Range.CompareMinMax(sender) Then
								i = sender.Text
								sender.Text = CStr(i)
								OldValue = sender.text
							Else
								sender.text = OldValue
							End If
							If sender.Text = "" And OldValue <> "" Then
								sender.Text = OldValue
							End If
					End Select
				End If
				lblDestID.Text = sender.text
			Case "rtbGenUnitID"
				If Range.CompareMinMax(sender) Then
					i = sender.Text
					sender.Text = CStr(i)
					OldValue = sender.text
				Else
					sender.text = OldValue
				End If
				If sender.Text = "" And OldValue <> "" Then
					sender.Text = OldValue
				End If
				lblSrcID.Text = sender.text
			Case "rtbFREQLOWLIM", "rtbFREQHILIM"
				' Limit boxes skip the range check and send nothing. The text is reformatted to
				' width 9 with formattedString2, and that result becomes OldValue.
				sCmd = formattedString2(Val(sender.text), 9)
				sender.text = sCmd
				OldValue = sCmd
			Case "rtbAFreqLow", "rtbAFreqHigh"
				' Same treatment as the limit boxes, with width 3.
				sCmd = formattedString2(Val(sender.text), 3)
				sender.text = sCmd
				OldValue = sCmd

			Case Else
				If Range.CompareMinMax(sender) Then
					' CByte limits accepted values to whole numbers 0 to 255. It rounds a fraction
					' and raises an error outside that span.
					sender.text = CStr(CByte(sender.Text))
					OldValue = sender.text
				Else
					sender.text = OldValue
				End If
				If sender.Text = "" And OldValue <> "" Then
					sender.Text = OldValue
				End If
		End Select
		' This test uses Name, not AccessibleName, so the exclusion follows the control's Name.
		If sender.name <> "rtbCustID" Then sender.SelectionAlignment = HorizontalAlignment.Center
		
	End Sub
End Class
