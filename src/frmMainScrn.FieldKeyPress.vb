' Filters keystrokes for the form's numeric and identifier rich text boxes through one shared
' KeyPress handler that branches on the sending control's name. Each branch decides which
' characters reach the box, blocking the rest by setting Handled or blanking KeyChar. Enter
' commits an entry by restoring MaxLength from MyLength and calling rtb_Leave, and most branches
' then store the committed text in OldValue. Escape copies OldValue back into the box, so OldValue
' must hold the last committed text. Frequency boxes hand the key to EnterFreq, and the
' serial-number box triggers its program button.
Imports Microsoft.VisualBasic.FileIO

Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sender is late-bound, so Name, Text, MaxLength, AppendText and SelectionAlignment are
    ''' resolved at run time on whichever box raised the event.
    ''' </summary>
    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    rtbCustID.KeyPress, rtbGenUnitID.KeyPress, rtbDESTID.KeyPress, rtbMorseCodeID.KeyPress, rtbTxFreq.KeyPress, rtbRxFreq.KeyPress, _
rtbPwrTblPot.KeyPress, rtbLowPwrTblPot.KeyPress, rtbRXFreqTrim1.KeyPress, rtbTXFreqTrim.KeyPress, rtbTXTimeOutTimer.KeyPress, _
 rtbIDTXInterval.KeyPress, rtbADEVH1.KeyPress, rtbADEVL1.KeyPress, rtbABALL1.KeyPress, rtbDev.KeyPress, rtbMODBAL.KeyPress, _
 rtbSQon.KeyPress, rtbSQoff.KeyPress, rtbMorseCodeTrim.KeyPress, rtbIF_trim.KeyPress, rtbSerNumb.KeyPress, _
 rtbABALH.KeyPress, rtbFREQLOWLIM.KeyPress, rtbFREQHILIM.KeyPress, rtbAFreqHigh.KeyPress, rtbAFreqLow.KeyPress

        ' Holds the character code for the frequency boxes only; it carries the key into EnterFreq
        ' and back out.
        Dim Key As Short
        'Allows only valid characters at the cursor
        Select Case sender.name
            ' Enter programs the serial number by clicking cmdProgSerNumb; every other key reaches
            ' the box unfiltered.
            Case "rtbSerNumb"
                If e.KeyChar = vbCr Then
                    e.Handled = True
                    cmdProgSerNumb.PerformClick()
                    e.KeyChar = ""
                    sender.MaxLength = MyLength
                End If

            ' For these boxes, spaces are blanked and Backspace and minus pass through. Any other
            ' non-digit is marked handled, so it is dropped.
            Case "rtbDev", "rtbMODBAL", "rtbADEVH1", "rtbADEVL1", "rtbABALH", "rtbABALL1", "rtbMorseCodeTrim"
                Select Case (e.KeyChar)
                    Case " "
                        e.KeyChar = ""
                    Case Chr(27)
                        e.KeyChar = ""
                        sender.Text = OldValue
                    Case vbBack
                    Case vbCr
                        e.Handled = True
                        ' A box holding only a line break is treated as empty and becomes 0 before
                        ' rtb_Leave processes it.
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        ' rtb_Leave runs the same commit as losing focus. OldValue is refreshed
                        ' only after it, so it captures the text as rtb_Leave left it.
                        rtb_Leave(sender, New System.EventArgs)
                        OldValue = sender.text
                    Case "-"

                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then
                            e.Handled = True
                        End If
                End Select
                ' Resets the mouse cursor to the default arrow after every keystroke in this
                ' group.
                Me.Cursor = Cursors.Default

            ' The trim boxes follow exactly the same rules as the group above, including letting
            ' minus through.
            Case "rtbTXFreqTrim", "rtbRXFreqTrim1", "rtbIF_trim"

                Select Case (e.KeyChar)
                    Case " "
                        e.KeyChar = ""
                    Case Chr(27)
                        e.KeyChar = ""
                        sender.Text = OldValue
                    Case vbBack
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                        OldValue = sender.text
                    Case "-"

                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then
                            e.Handled = True
                        End If
                End Select
                Me.Cursor = Cursors.Default

            ' Timer boxes take digits and Backspace only. Escape restores OldValue but does not
            ' blank the Escape keystroke itself.
            Case "rtbTXTimeOutTimer", "rtbIDTXInterval"
                Select Case (e.KeyChar)
                    Case vbBack
                    Case Chr(27)
                        sender.text = OldValue
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                        OldValue = sender.text
                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then
                            e.Handled = True
                        End If
                End Select

            Case "rtbMorseCodeID"
                Select Case (e.KeyChar)
                    Case vbBack
                    Case Chr(27)
                        sender.text = OldValue
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                        OldValue = sender.text
                    Case Else
                        ' InStr returns 0 when the typed character is absent from the list, so
                        ' only unaccented ASCII letters and digits are accepted. For example, '_'
                        ' is dropped.
                        If InStr("abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", e.KeyChar) = 0 Then
                            e.Handled = True
                        End If
                End Select

            ' Only Enter is intercepted here, so the customer ID accepts any character. Its
            ' OldValue is not updated on commit.
            Case "rtbCustID"

                Select Case (e.KeyChar)
                    Case vbCr
                        e.Handled = True
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                End Select

            ' The unit ID takes digits only, with the same Escape and Enter handling as the timer
            ' boxes.
            Case "rtbGenUnitID"

                Select Case (e.KeyChar)
                    Case vbBack
                    Case Chr(27)
                        sender.text = OldValue
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                        OldValue = sender.text
                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then
                            e.Handled = True
                        End If
                End Select

            Case "rtbTxFreq", "rtbRxFreq"
                Key = Asc(e.KeyChar)
                ' The second argument is -1 (VB True) for the transmit box and 0 for the receive
                ' box, so EnterFreq can tell the two boxes apart.
                Call EnterFreq(Key, CShort(IIf(sender.Name = "rtbTxFreq", -1, 0)), sender)
                ' Key is copied back into KeyChar, so any change EnterFreq makes to it replaces
                ' the typed character.
                e.KeyChar = Chr(Key)
                ' Codes 0, 45 ('-') and 43 ('+') are swallowed instead of being inserted into the
                ' box.
                If Key = 0 Or Key = 45 Or Key = 43 Then
                    e.Handled = True
                End If

            ' Space wipes the whole entry rather than inserting a blank. Enter commits without
            ' updating OldValue, so a later Escape brings back the earlier value.
            Case "rtbDestID"
                Select Case (e.KeyChar)
                    Case vbBack
                    Case Chr(27)
                        sender.text = OldValue
                    Case " "
                        sender.text = ""
                        e.KeyChar = ""
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then
                            e.Handled = True
                        End If
                End Select

            ' The squelch boxes take signed values. Space and '.' are blanked by their own cases
            ' before the sign logic below is reached.
            Case "rtbSQoff", "rtbSQon"

                Select Case (e.KeyChar)
                    Case " "
                        e.KeyChar = ""
                    Case "."
                        e.KeyChar = ""
                    Case Chr(27)
                        e.KeyChar = ""
                        sender.text = OldValue
                    Case vbBack
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                    Case Else
                        If InStr("0123456789.-", e.KeyChar) > 0 Then
                            ' The first digit typed into a box without a minus sign forces a
                            ' leading minus. For example, empty text plus '5' becomes '-5', and
                            ' the digit is then blanked so it is not inserted twice. Later digits
                            ' pass normally, so typing '3' next gives '-53'.
                            If Not e.KeyChar = "-" And InStr(1, sender.Text, "-", CompareMethod.Text) = 0 Then
                                sender.Text = "-" & sender.Text
                                sender.AppendText(e.KeyChar)
                                e.KeyChar = ""
                            ElseIf e.KeyChar = "-" And InStr(1, sender.Text, "-", CompareMethod.Text) <> 0 Then
                                sender.Text = ""
                            End If
                        Else
                            ' Any character outside digits, '.' and '-' is blanked.
                            e.KeyChar = ""
                        End If
                End Select

            ' The remaining handled boxes, such as the power pots and the frequency limits, take
            ' digits only, with the same Escape and Enter handling as above.
            Case Else
                Select Case (e.KeyChar)
                    Case vbBack
                    Case Chr(27)
                        sender.text = OldValue
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                        OldValue = sender.text
                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then
                            e.Handled = True

                        End If
                End Select
        End Select
        ' Every box except the customer ID is re-centred after each keystroke, whatever branch
        ' ran.
        If sender.name <> "rtbCustID" Then
            sender.SelectionAlignment = HorizontalAlignment.Center
        End If
    End Sub


End Class
