' Reads and clears a repeater's usage counters over the serial link, and runs a plain terminal
' that shares SerialPort1 with the rest of the form. getRadioUsage sends a request, cuts the hex
' reply into fixed eight-character fields and writes the decoded counts, durations and on/off
' pairs into labels. Terminal_Mode_Click swaps the tab control for the terminal panel and starts
' Timer1, which polls the port and appends incoming bytes to rtbTerm, while rtbTerm_KeyPress
' buffers typed keys and sends them on Enter. Those two share elapsedTime: idle timer ticks raise
' it, and a long idle spell makes the next Enter clear the screen. The connection helpers set
' Connected and turn on or off the controls that need a link.
Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

#Region "Code Module"
    ''' <summary>
    ''' Mirrors the wParam codes of the Windows WM_DEVICECHANGE message; each trailing comment gives
    ''' the same value in hex.
    ''' </summary>
    Enum WM_DEVICECHANGE_WPPARAMS 'wParam
        DBT_CONFIGCHANGECANCELED = 25      '0x0019
        DBT_CONFIGCHANGED = 24     '0x0018
        DBT_CLOSE = 16     '0x0010
        DBT_CUSTOMEVENT = 32774        '0x8006
        DBT_DEVICEARRIVAL = 32768      '0x8000
        DBT_DEVICEQUERYREMOVE = 32769      '0x8001
        DBT_DEVICEQUERYREMOVEFAILED = 32770        '0x8002
        DBT_DEVICEREMOVECOMPLETE = 32772       '0x8004
        DBT_DEVICEREMOVEPENDING = 32771        '0x8003
        DBT_DEVICETYPESPECIFIC = 32773     '0x8005
        DBT_DEVNODES_CHANGED = 7       '0x0007
        DBT_QUERYCHANGECONFIG = 23     '0x0017
        DBT_USERDEFINED = 65535 '0xFFFF
    End Enum
#End Region
    ''' <summary>
    ''' Needs at least 164 characters of trimmed reply. Fields are read by fixed offsets after the
    ''' first "UU" marker, so any change in the reply layout shifts every field below it.
    ''' SetStatusBar is called here but never reset, so callers such as btnRadioUsage_Click must
    ''' call ResetStatusBar afterwards, including after the early exit.
    ''' </summary>
    Sub getRadioUsage()
        Dim temp As String, NumMinutes As Double, NumHours As Double, NumDays As Double
        Dim OnValue As Integer, OffValue As Integer, Nums As Double
        Dim NumSeconds As Double, tempdata As String
        UpdateMessageStatusBarText("Usage Data", "Reading Repeater")

        SetStatusBar()

        SendCommandToRadio("U", 164, Echo)
        Echo = RTrim(Echo)
        Echo = Microsoft.VisualBasic.LTrim(Echo)
        ' A short or missing reply blanks the counter labels and exits before any parsing, so
        ' Convert never sees a truncated field; the lblTempon, lblTxon and lblPercent labels and
        ' lblDateRead keep their previous text.
        If Len(Echo) < 164 Then
            lblNumofPTTs.Text = ""
            lblTOT_Act.Text = ""
            lblRXSynthOOL.Text = ""
            lblTXSynthOOL.Text = ""
            lbl_WDT_count.Text = ""
            lblRadioOnTime.Text = ""
            lblTotal_TX_Time.Text = ""
            lblTimesTurnOn.Text = ""
            Exit Sub
        End If

        lblDateRead.Text = "Date: " & DateString & ", Time: " & TimeString

        ' InStr gives the 1-based start p of "UU", so Len - p - 1 characters are exactly those
        ' after the marker: with Echo "xUUabc", p = 2 and Right takes 6 - 2 - 1 = 3 characters,
        ' "abc". With no marker InStr returns 0 and only the first character is dropped.
        temp = Microsoft.VisualBasic.Right(Echo, Len(Echo) - InStr(Echo, "UU") - 1)
        tempdata = Mid(temp, 1, 8)
        ' Each counter is eight hex digits read as a 32-bit signed value, so "0000001A" shows 26
        ' and a value with the top bit set shows as negative.
        lblNumofPTTs.Text = Convert.ToInt32(tempdata, 16)
        lblNumofPTTs.Visible = True

        tempdata = Mid(temp, 9, 8)
        lblTOT_Act.Text = Convert.ToInt32(tempdata, 16)
        lblTOT_Act.Visible = True

        tempdata = Mid(temp, 17, 8)
        lblRXSynthOOL.Text = Convert.ToInt32(tempdata, 16)
        lblRXSynthOOL.Visible = True

        tempdata = Mid(temp, 25, 8)
        lblTXSynthOOL.Text = Convert.ToInt32(tempdata, 16)
        lblTXSynthOOL.Visible = True

        tempdata = Mid(temp, 33, 8)
        lbl_WDT_count.Text = Convert.ToInt32(tempdata, 16)
        lbl_WDT_count.Visible = True

        ' Seconds are split into days, hours, minutes and seconds by repeated subtraction with Int
        ' flooring: 90061 gives 1 day, 1 hour, 1 min, 1 sec.
        tempdata = Mid(temp, 41, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        NumDays = Int(Nums / 86400)
        NumHours = Int((Nums - NumDays * 86400) / 3600)
        NumMinutes = Int((Nums - NumDays * 86400 - NumHours * 3600) / 60)
        NumSeconds = Int(Nums - NumDays * 86400 - NumHours * 3600 - NumMinutes * 60)
        lblRadioOnTime.Text = NumDays & " days, " & NumHours & " hours, " & NumMinutes & " mins, " & NumSeconds & " secs"
        lblRadioOnTime.Visible = True

        ' Same breakdown as the on-time above, applied to the next field.
        tempdata = Mid(temp, 49, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        NumDays = Int(Nums / 86400)
        NumHours = Int((Nums - (NumDays * 86400)) / 3600)
        NumMinutes = Int((Nums - (NumDays * 86400) - (NumHours * 3600)) / 60)
        NumSeconds = Int(Nums - NumDays * 86400 - NumHours * 3600 - NumMinutes * 60)
        lblTotal_TX_Time.Text = NumDays & " days, " & NumHours & " hours, " & NumMinutes & " mins, " & NumSeconds & " secs"
        lblTotal_TX_Time.Visible = True

        tempdata = Mid(temp, 57, 8)
        ' Mid returns fewer than eight characters when the reply ends early; anything of six
        ' characters or fewer is shown as 0 instead of being converted.
        If Len(tempdata) > 6 Then
            lblTimesTurnOn.Text = Convert.ToInt32(tempdata, 16)
        Else : lblTimesTurnOn.Text = 0
        End If

        ' Six groups follow, each 16 characters long: eight hex digits holding two 16-bit halves
        ' shown in lblTemponN and lblTempoffN, then eight hex digits holding a pair of counts
        ' shown in lblTxonN and lblTxoffN with their percentage.
        tempdata = Mid(temp, 65, 8)
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Left(tempdata, 4)), 16))
        ' Converts the unsigned 16-bit half to two's complement: "FFF6" is 65526, which becomes
        ' 65526 - 65536 = -10, while "000A" stays 10.
        If Nums > 32767 Then
            OnValue = Nums - 65536
        Else : OnValue = Nums
        End If
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Right(tempdata, 4)), 16))
        If Nums > 32767 Then
            OffValue = Nums - 65536
        Else : OffValue = Nums
        End If

        lblTempon1.Text = OnValue
        lblTempoff1.Text = OffValue
        tempdata = Mid(temp, 73, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        ' The upper 16 bits give OnValue and the lower 16 bits give OffValue: 0x00030001 is
        ' 196609, so OnValue = 3 and OffValue = 1.
        OnValue = Int(Nums / 65536)
        OffValue = Int(Nums And 65535)
        lblTxon1.Text = OnValue
        lblTxoff1.Text = OffValue
        ' Guards the percentage against a zero divisor; otherwise it is OnValue's share truncated
        ' by Int, so 3 and 1 give 75.
        If (OnValue + OffValue) = 0 Then
            lblPercent1.Text = 0
        Else
            lblPercent1.Text = Int((OnValue / (OnValue + OffValue)) * 100)
        End If
        ' Second group, same layout as the first, at offsets 81 and 89.
        tempdata = Mid(temp, 81, 8)
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Left(tempdata, 4)), 16))
        If Nums > 32767 Then
            OnValue = Nums - 65536
        Else : OnValue = Nums
        End If
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Right(tempdata, 4)), 16))
        If Nums > 32767 Then
            OffValue = Nums - 65536
        Else : OffValue = Nums
        End If
        lblTempon2.Text = OnValue
        lblTempoff2.Text = OffValue
        tempdata = Mid(temp, 89, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        OnValue = Int(Nums / 65536)
        OffValue = Int(Nums And 65535)
        lblTxon2.Text = OnValue
        lblTxoff2.Text = OffValue
        If (OnValue + OffValue) = 0 Then
            lblPercent2.Text = 0
        Else
            lblPercent2.Text = Int((OnValue / (OnValue + OffValue)) * 100)
        End If

        ' Third group at offsets 97 and 105.
        tempdata = Mid(temp, 97, 8)
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Left(tempdata, 4)), 16))
        If Nums > 32767 Then
            OnValue = Nums - 65536
        Else : OnValue = Nums
        End If
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Right(tempdata, 4)), 16))
        If Nums > 32767 Then
            OffValue = Nums - 65536
        Else : OffValue = Nums
        End If
        lblTempon3.Text = OnValue
        lblTempoff3.Text = OffValue
        tempdata = Mid(temp, 105, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        OnValue = Int(Nums / 65536)
        OffValue = Int(Nums And 65535)
        lblTxon3.Text = OnValue
        lblTxoff3.Text = OffValue

        If (OnValue + OffValue) = 0 Then
            lblPercent3.Text = 0
        Else
            lblPercent3.Text = Int((OnValue / (OnValue + OffValue)) * 100)
        End If

        ' Fourth group at offsets 113 and 121.
        tempdata = Mid(temp, 113, 8)
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Left(tempdata, 4)), 16))
        If Nums > 32767 Then
            OnValue = Nums - 65536
        Else : OnValue = Nums
        End If
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Right(tempdata, 4)), 16))
        If Nums > 32767 Then
            OffValue = Nums - 65536
        Else : OffValue = Nums
        End If
        lblTempon4.Text = OnValue
        lblTempoff4.Text = OffValue
        tempdata = Mid(temp, 121, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        OnValue = Int(Nums / 65536)
        OffValue = Int(Nums And 65535)
        lblTxon4.Text = OnValue
        lblTxoff4.Text = OffValue

        If (OnValue + OffValue) = 0 Then
            lblPercent4.Text = 0
        Else
            lblPercent4.Text = Int((OnValue / (OnValue + OffValue)) * 100)
        End If

        ' Fifth group at offsets 129 and 137.
        tempdata = Mid(temp, 129, 8)
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Left(tempdata, 4)), 16))
        If Nums > 32767 Then
            OnValue = Nums - 65536
        Else : OnValue = Nums
        End If
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Right(tempdata, 4)), 16))
        If Nums > 32767 Then
            OffValue = Nums - 65536
        Else : OffValue = Nums
        End If
        lblTempon5.Text = OnValue
        lblTempoff5.Text = OffValue
        tempdata = Mid(temp, 137, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        OnValue = Int(Nums / 65536)
        OffValue = Int(Nums And 65535)
        lblTxon5.Text = OnValue
        lblTxoff5.Text = OffValue

        If (OnValue + OffValue) = 0 Then
            lblPercent5.Text = 0
        Else
            lblPercent5.Text = Int((OnValue / (OnValue + OffValue)) * 100)
        End If

        ' Sixth and last group, ending at character 160 of the text after the marker.
        tempdata = Mid(temp, 145, 8)
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Left(tempdata, 4)), 16))
        If Nums > 32767 Then
            OnValue = Nums - 65536
        Else : OnValue = Nums
        End If
        Nums = Int(Convert.ToInt32((Microsoft.VisualBasic.Right(tempdata, 4)), 16))
        If Nums > 32767 Then
            OffValue = Nums - 65536
        Else : OffValue = Nums
        End If
        lblTempon6.Text = OnValue
        lblTempoff6.Text = OffValue
        tempdata = Mid(temp, 153, 8)
        Nums = Convert.ToInt32(tempdata, 16)
        OnValue = Int(Nums / 65536)
        OffValue = Int(Nums And 65535)
        lblTxon6.Text = OnValue
        lblTxoff6.Text = OffValue


        If (OnValue + OffValue) = 0 Then
            lblPercent6.Text = 0
        Else
            lblPercent6.Text = Int((OnValue / (OnValue + OffValue)) * 100)
        End If

        ' Set only after every group has parsed, so an exception in an earlier Convert leaves this
        ' label's visibility unchanged.
        lblTimesTurnOn.Visible = True


    End Sub

    ''' <summary>
    ''' getRadioUsage leaves the status bar set, so it is reset here once reading finishes or exits
    ''' early.
    ''' </summary>
    Private Sub btnRadioUsage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRadioUsage.Click

        getRadioUsage()
        ResetStatusBar()

    End Sub

    Private Sub btnClearUsage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUsage.Click
        UpdateMessageStatusBarText("Usage Data", "Clear Usage Data")
        SetStatusBar()
        ' The form is disabled while the clear command waits for its 68-character reply (4 * 16 +
        ' 4), so the user cannot start another action meanwhile.
        Me.Enabled = False
        SendCommandToRadio("c" & vbCrLf, 4 * 16 + 4, Echo)
        ResetStatusBar()
        Me.Enabled = True
    End Sub

    Private Sub btnClearEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearEvent.Click
        ' Twelve writes that differ only in the four hex digits after "*01", which step by 4 from
        ' 0024 to 0050; each carries eight zero digits and waits for a 32-character reply. The
        ' status bar is not updated here.
        SendCommandToRadio("*01002400000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01002800000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01002C00000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01003000000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01003400000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01003800000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01003C00000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01004000000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01004400000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01004800000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01004C00000000" & vbCrLf, 2 * 16, Echo)
        SendCommandToRadio("*01005000000000" & vbCrLf, 2 * 16, Echo)

    End Sub
    Private Sub Terminal_Mode_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Terminal_Mode.Click
        If SerialPort1.IsOpen = False Then SetSerialPort()
        ' A checked item means terminal mode is on, so this branch leaves it.
        If Terminal_Mode.Checked Then
            ' Leaving terminal mode re-enables the file and repeater menu items, returns to the
            ' first tab and stops Timer1, so the port is no longer polled for terminal output.
            In_Terminal_Mode = False
            Terminal_Mode.Checked = False
            tsmOpenFile.Enabled = True 'file
            tsmSaveFile.Enabled = True 'file
            tsmPageSetup.Enabled = True 'file
            tsmPrintPreview.Enabled = True 'file
            tsmPrint.Enabled = True 'file
            tsmRead_Repeater.Enabled = True
            tsmProgram_Repeater.Enabled = True
            tsmChangePassword.Enabled = True
            tsmUpgradeFirmware.Enabled = True
            tcMain.SelectedIndex = 0
            pnlTerminal.Visible = False
            tcMain.Visible = True
            Timer1.Enabled = False
        Else
            ' Entering terminal mode clears the screen, disables the file and repeater menu items,
            ' shows the terminal panel and starts Timer1 polling; elapsedTime restarts at 0 for
            ' the idle check in rtbTerm_KeyPress.
            In_Terminal_Mode = True
            rtbTerm.Text = ""
            Terminal_Mode.Checked = True
            tsmOpenFile.Enabled = False
            tsmSaveFile.Enabled = False
            tsmPageSetup.Enabled = False
            tsmPrintPreview.Enabled = False
            tsmPrint.Enabled = False
            tsmRead_Repeater.Enabled = False
            tsmProgram_Repeater.Enabled = False
            tsmChangePassword.Enabled = False
            tsmUpgradeFirmware.Enabled = False
            Timer1.Enabled = True
            tcMain.Visible = False
            pnlTerminal.Visible = True
            Timer1.Enabled = True
            elapsedTime = 0
        End If
    End Sub

    ''' <summary>
    ''' Keystrokes typed in rtbTerm since the last Enter, including the carriage return itself;
    ''' emptied after each send.
    ''' </summary>
    Dim SendCommand As String

    ''' <summary>
    ''' The key is not marked handled, so the RichTextBox also shows it locally; nothing reaches the
    ''' port until Enter.
    ''' </summary>
    Private Sub rtbTerm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTerm.KeyPress
        SendCommand = SendCommand & e.KeyChar

        If e.KeyChar = Chr(13) Then
            ' elapsedTime counts Timer1 ticks that found no data since it was last reset, so after
            ' more than 10 such ticks the screen is cleared before the new command goes out.
            If elapsedTime > 10 Then
                rtbTerm.Text = ""
                elapsedTime = 0
            End If
            ' Sends one character per Write, ending with the carriage return; a failed write is
            ' ignored and the remaining characters are still attempted.
            For j As Integer = 1 To Len(SendCommand)
                OneChar = Mid(SendCommand, j, 1)
                Try
                    SerialPort1.Write(OneChar)
                Catch ex As Exception
                End Try
            Next
            SendCommand = ""
        End If

    End Sub


    ''' <summary>
    ''' Refresh repaints the form at once, so the text appears even while the caller blocks on
    ''' serial work. The ByRef argument is not changed.
    ''' </summary>
    Sub UpdateStatusBarText(ByRef inTxt As String)
        lblStatusBar.Text = inTxt
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Marks the link as down in the status label and in the shared Connected flag, and disables
    ''' the main button panel, the repeater menu and the mode, recall, usage and event buttons;
    ''' Refresh repaints the label immediately.
    ''' </summary>
    Sub DisableMenusNoComm()

        lblComStatus.Text = "Dis-Connected"
        lblComStatus.ForeColor = Color.Red
        lblComStatus.Refresh()

        Connected = False

        tlpButtonsMain.Enabled = False
        mnuRepeater.Enabled = False
        btnRepeaterMode.Enabled = False
        btnRecallAux.Enabled = False
        btnRadioUsage.Enabled = False
        btnClearEvent.Enabled = False

    End Sub
    ''' <summary>
    ''' Shows the link as up, sets Connected and turns the main button panel, the repeater menu and
    ''' the mode, usage and event buttons back on.
    ''' </summary>
    Sub EnableMenus_wComm()

        lblComStatus.Text = "Connected"
        lblComStatus.ForeColor = Color.Black
        lblComStatus.Refresh()
        Connected = True

        tlpButtonsMain.Enabled = True
        mnuRepeater.Enabled = True
        btnRepeaterMode.Enabled = True
        btnRadioUsage.Enabled = True
        btnClearEvent.Enabled = True

    End Sub
    ''' <summary>
    ''' Clears the four rbAuto choices and rbCustomBal, disables their group boxes, and falls back
    ''' to rbNXDN with NXDN1031_flag cleared, so alignment starts from one known state.
    ''' </summary>
    Sub NormalizeAlignmentButtons()

        rbAutoDevU1.Checked = False
        rbAutoDevL1.Checked = False

        rbAutoBalU1.Checked = False

        rbAutoBalL1.Checked = False

        rbCustomBal.Checked = False

        gbADEVH1.Enabled = False
        gbABALH1.Enabled = False
        gbADEVL1.Enabled = False
        gbABALL1.Enabled = False
        gbCustomBal.Enabled = False

        rbNXDN.Checked = True
        NXDN1031_flag = False

    End Sub
    ''' <summary>
    ''' Runs the defaults button's handler with fresh EventArgs, checks the radio with PingRadio,
    ''' then sends "*00" with a carriage return and waits for a 3-character reply before reporting
    ''' completion.
    ''' </summary>
    Private Sub LoadDefaltsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadDefaltsToolStripMenuItem.Click
        btnLoadDefaults_Click(sender, New System.EventArgs)
        PingRadio()
        SendCommandToRadio("*00" & vbCr, 3, Echo)


        MsgBox("Finished Programming Defaults")
    End Sub

    ''' <summary>
    ''' Polls the port for terminal output. Each tick that finds no bytes, or whose IsOpen check
    ''' throws, increases elapsedTime, while a closed port just returns.
    ''' </summary>
    Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim mychar As String, bc As Integer, j As Integer

        Try
            If SerialPort1.IsOpen = False Then Exit Sub
        Catch ex As Exception
            elapsedTime += 1
            Exit Sub
        End Try

        If SerialPort1.IsOpen = False Then Exit Sub

        bc = SerialPort1.BytesToRead
        mychar = ""
        If bc = 0 Then
            elapsedTime = elapsedTime + 1
            Exit Sub
        End If

        ' ReDim gives indices 0 to bc, one slot more than the bc bytes read into the buffer.
        ReDim ByteBuffer2(bc)

        SerialPort1.Read(ByteBuffer2, 0, bc)
        For j = 0 To bc - 1
            ' Chr maps each byte to one character on its own, so a multi-byte sequence is not
            ' combined.
            mychar = mychar & Chr(ByteBuffer2(j))
        Next
        rtbTerm.AppendText(mychar)

    End Sub

    ''' <summary>
    ''' Enter is marked handled so no newline goes into the box, and cmdProgSerNumb is clicked
    ''' instead.
    ''' </summary>
    Private Sub rtbSerNumb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmdProgSerNumb.PerformClick()
        End If

    End Sub

End Class
