' Talks to a radio over a serial port: it configures the port, checks that the radio answers,
' reads its 241-byte memory map into inbuf and decodes it into a t_Radio record. It also encodes
' that record into outBuf and writes it back two hex digits per byte. SendChar is the core
' exchange that the command helpers, the model probes and the programming loop all build on;
' SendCharUSB and SendChar2 are whole-string variants. The module-level Echo, inbuf and outBuf are
' shared by every routine here. The port is set up lazily through SetSerialPort, and
' SendCommandToRadio only sends while the status label reads "Connected".
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Module Comm
    Private StatusBarUpdates As Boolean
    ''' <summary>
    ''' Memory map as read from the radio, indices 0 to 240. ListenForModel fills it,
    ''' InBuftoRadioData decodes it and zeroes it when a password is rejected, and RadioDataToOutbuf
    ''' copies it as the base image for writing.
    ''' </summary>
    Public inbuf(240) As Byte
    ''' <summary>
    ''' Shared reply string: SendCharUSB and SendChar2 reset it themselves, and most callers pass it
    ''' ByRef into SendChar, so each exchange overwrites the previous reply.
    ''' </summary>
    Public Echo, Echo2 As String
    ''' <summary>
    ''' Index of the next outBuf byte ProgramRadio sends; the error branches jump it to TotalSize to
    ''' end the transfer loop.
    ''' </summary>
    Public outBufCtr As Int16
    ''' <summary>
    ''' Image written to the radio: a copy of inbuf with edited fields laid over it by
    ''' RadioDataToOutbuf, also mirrored into DestRadio.Buf.
    ''' </summary>
    Public outBuf(240) As Byte
    ''' <summary>
    ''' Raw bytes from the last read in SendCharUSB or SendChar2; because ReDim Buf(n) makes n + 1
    ''' elements, the last element is never filled by the read.
    ''' </summary>
    Public ByteBuffer2() As Byte

    ''' <summary>
    ''' Decodes inbuf into RadioData only when readRadioData reports success and Globals.FileCancel
    ''' is not set. The result is the decoder's verdict (False on a rejected password), and RMODEL
    ''' is stamped from Globals.RadioType after decoding.
    ''' </summary>
    Function RecallRadioData() As Boolean
        If Not readRadioData() Then
            RecallRadioData = False
            Exit Function
        End If
        If Not Globals.FileCancel Then
            RecallRadioData = InBuftoRadioData(RadioData, inbuf)
            RadioData.ReadOnlys.RMODEL = Globals.RadioType
        Else
            RecallRadioData = False
        End If
    End Function


    ''' <summary>
    ''' Sends "?" repeatedly for up to two seconds of Timer time, each attempt waiting up to 500 ms
    ''' for a two-character reply. "??" returns True, "!!" leads to the firmware prompt and returns
    ''' False, and any other reply simply retries until the window closes.
    ''' </summary>
    Function PingRadio() As Boolean
        PingRadio = False
        Dim StartCheckTime As Single
        StartCheckTime = Timer
        Do
            ' SendChar keeps every byte that arrives in its window, so the reply can be longer
            ' than two characters and then matches neither case, forcing another attempt.
            SendChar("?", 2, 500, Echo)

            If Echo = "??" Then
                PingRadio = True
                Exit Do
            End If

            If Echo = "!!" Then
                ' Whichever button is pressed, the loop ends with PingRadio still False, so
                ' callers treat the radio as unavailable.
                If MsgBox("Firmware in the radio is corrupt. A re-flash of the radio is needed." & vbCrLf & _
                          "Please contact Customer Service for assistance. Do you wish to" & vbCrLf & _
                          "re-flash the radio at this time?", vbYesNo + vbCritical, "Bad Firmware!") = vbYes Then
                    ' InBoot is set before control passes to the main form's firmware upgrade
                    ' entry point.
                    InBoot = True
                    frmMainScrn.EnterUpgradeFirmware()
                End If
                Exit Do
            End If
        Loop Until Timer >= StartCheckTime + 2
    End Function

    ''' <summary>
    ''' Probes the radio with progress shown: ping, read the map with "*08" into inbuf, request the
    ''' model text with "*07", then request the revision with "V" and CR. Returns True only when the
    ''' ping succeeds, the map reply is at least 247 characters and the "*07" reply is longer than
    ''' 17. mem_map_id stays 0 unless that whole sequence succeeds, and RType becomes 21 as soon as
    ''' the map is read.
    ''' </summary>
    Function ListenForModel(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16) As Boolean
        mem_map_id = 0
        Dim i As Int32
        ListenForModel = False
        With frmMainScrn
            .lblStatusBar.Visible = True
            .UpdateStatusBarText("Pinging Radio, Retrieving Model Information and Firmware Rev...")
            .ProgressBar.Visible = True
            .ProgressBar.Value = 25
        End With

        If Not PingRadio() Then
            ResetStatusBar()
            Beep()
            Exit Function
        End If
        frmMainScrn.ProgressBar.Value = 50
        ' Sleep is the kernel32 call declared below, so this pause blocks the UI thread for 100
        ' ms.
        Sleep(100)

        ' First, identify model type using mem map id
        Echo = ""
        ' SendCommandToRadio sends nothing unless the status label reads "Connected"; Echo then
        ' stays empty and the length test below fails.
        SendCommandToRadio("*08", 247, Echo)  ' get entire ID mem map
        ' This early exit leaves the progress bar and status text visible, because ResetStatusBar
        ' is not called on this path.
        If Len(Echo) < 247 Then
            ListenForModel = False
            Exit Function
        End If
        ' The reply has six characters ahead of the map, so byte i comes from 1-based position i +
        ' 7, and a whole reply is 247 characters.
        For i = 0 To 240
            inbuf(i) = Asc(Mid(Echo, i + 7, 1))
        Next
        ' RType is fixed at 21 here and is set before the model text is examined.
        RType = 21

        frmMainScrn.ProgressBar.Value = 100
        Sleep(300)
        ' The reply is expected to be 26 characters within 500 ms.
        SendChar("*07", 26, 500, Echo)
        If Len(Echo) > 17 Then
            ' Drops the same six leading characters that precede the map; a 26-character reply
            ' leaves 20.
            Echo = Right$(Echo, Len(Echo) - 6)
            ' The name test is a substring search. An unrecognized reply still goes on to read the
            ' revision, and the function still returns True.
            If InStr(Echo, "PRINERIO-465NX") <> 0 Then
                Name = "PRINERIO-465NX"
            Else
                frmMainScrn.UpdateStatusBarText("PRINERIO-465NX Unrecognized.")
                Name = "Unrecognized"
            End If

            '====
            ' Get Revision Info
            SendChar("V" + vbCr, 6, 500, Echo)
            ' Takes four characters starting at the third; for example a six-character reply
            ' "xx1.25" gives "1.25".
            If Len(Echo) > 5 Then
                Echo = Mid(Echo, 3, 4)
            Else
                ' A short reply falls back to "0.00", which converts to a revision of 0.
                Echo = "0.00"
                frmMainScrn.UpdateStatusBarText("V 0.00.")
            End If
            ' CSng throws on text that is not a number, and the catch turns that into revision 0.
            Try
                Rev = CSng(Echo)
            Catch ex As Exception
                Rev = 0
            End Try

            ' Set mem map id
            mem_map_id = &H64
            ' &H64 is 100, the id ProgramRadio checks to choose its 240-byte transfer size.
            ListenForModel = True
        Else
            Name = "Unrecognized"
        End If

    End Function

    ''' <summary>
    ''' Runs the same ping, "*07" and "V" probe as ListenForModel, but without the progress bar and
    ''' without reading the map, so inbuf is left as it was. RType and mem_map_id (100, the same
    ''' value as &amp;H64) are set only when the "*07" reply is long enough.
    ''' </summary>
    Function ListenForModelND(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16) As Boolean
        mem_map_id = 0
        ListenForModelND = False

        ' Only the status text changes here; the status bar is not made visible as ListenForModel
        ' does.
        frmMainScrn.UpdateStatusBarText("Pinging Radio, Retrieving Model Information and Firmware Rev...")

        If Not PingRadio() Then
            ResetStatusBar()
            Beep()
            Exit Function
        End If

        SendChar("*07", 26, 500, Echo)
        ' The same length threshold and six-character prefix strip as ListenForModel.
        If Len(Echo) > 17 Then
            Echo = Right$(Echo, Len(Echo) - 6)
            If InStr(Echo, "PRINERIO-465NX") <> 0 Then
                Name = "PRINERIO-465NX"
            Else
                Name = "Unrecognized"
            End If

            '====
            ' Get Revision Info
            SendChar("V" + vbCr, 6, 500, Echo)
            ' A reply of six or more characters yields characters three to six; anything shorter
            ' yields revision 0.
            If Len(Echo) > 5 Then
                Echo = Mid(Echo, 3, 4)
            Else
                Echo = "0.00"
            End If
            Try
                Rev = CSng(Echo)
            Catch ex As Exception
                Rev = 0
            End Try

            RType = 21
            mem_map_id = 100

            ListenForModelND = True
        Else
            Name = "Unrecognized"
        End If

    End Function

    ''' <summary>
    ''' Writes the current settings to the radio. The form is committed, crd is encoded into outBuf
    ''' with inbuf as the base, and the location command is repeated until the expected
    ''' six-character acknowledgement comes back. Each outBuf byte is then sent as two hex digits
    ''' and a CR closes the transfer. Flashing_process is raised before the transfer, and SendChar
    ''' clears it whenever a serial error reaches its handler, which this loop checks after every
    ''' digit.
    ''' </summary>
    Function ProgramRadio(ByRef crd As t_Radio, ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16) As Boolean
        Dim TotalSize As Int16
        Dim loc, echo_val As String
        ' The cbCCmode checkbox chooses between the "C00"/"CC0000" and "S00"/"SS0000" command and
        ' acknowledgement pairs.
        If frmMainScrn.cbCCmode.Checked Then
            loc = "C00"
            echo_val = "CC0000"
        Else
            loc = "S00"
            echo_val = "SS0000"
        End If

        frmMainScrn.UpdateStatusBarText("Sending Current Data to Radio...")
        frmMainScrn.ProgressBar.Visible = True
        frmMainScrn.lblStatusBar.Visible = True

        ' Save latest data from screen to raw data
        If frmMainScrn.CommitMainData() Then
            ' Form raw data to outbuf models packet to send
            If Not RadioDataToOutbuf(crd, RType, Name, Rev, mem_map_id, inbuf) Then
                ' Encoding failed, so nothing is sent. The MsgBox result is not examined.
                Beep()
                ResetStatusBar()
                MsgBox("Error forming output data...", MsgBoxStyle.OkCancel, "Output Data Error")
                ProgramRadio = False
                Exit Function
            End If
        Else
            ' Committing the form failed; this path returns without calling ResetStatusBar.
            MsgBox("Error saving data from this form...", MsgBoxStyle.OkCancel, "Form System Error")
            ProgramRadio = False
            Exit Function
        End If

        ' Counts mismatched acknowledgements; the fourth mismatch gives up with False, so at most
        ' four requests are made, 50 ms apart.
        Dim tries As Int16 = 0
        Flashing_process = True
        Do
            ' Request to program
            SendCommandToRadio(loc, 2, Echo)
            ' NumEcho is 2, but SendChar keeps every byte received in its 5000 ms window, which is
            ' how the six-character acknowledgement can match.
            If Not Echo = echo_val Then
                tries = tries + 1
                If tries > 3 Then
                    ResetStatusBar()
                    ProgramRadio = False
                    Exit Function
                End If
            End If
            Sleep(50)
        Loop Until Echo = echo_val

        ' The transfer always starts from byte 0.
        outBufCtr = 0
        ' Only id &H64 sets TotalSize, to 240, so bytes 0 to 239 are sent and byte 240 is not. Any
        ' other id leaves TotalSize at 0, and because the loop tests at the bottom, only outBuf(0)
        ' goes out.
        Select Case mem_map_id
            Case &H64
                TotalSize = 240
        End Select

        Dim iPercent As Int16
        Do
            ' formattedHex pads to two digits, so the first character is the high nibble; for
            ' example 10 becomes "0A" and sends "0".
            loc = Left$(formattedHex(outBuf(outBufCtr)), 1)
            ' Each digit gets 20 ms for its echo; the low digit below gets 10 ms.
            SendChar(loc, 2, 20, Echo)
            If Not Flashing_process Then
                MsgBox("Error Updating Repeater", MsgBoxStyle.OkCancel)
                ' Jumping the counter to TotalSize ends the loop after the increment below.
                outBufCtr = TotalSize
            Else
                ' Unpadded Hex still ends in the low nibble, so 10 gives "A" and 5 gives "5".
                loc = Right$(Hex(outBuf(outBufCtr)), 1)
                SendChar(loc, 2, 10, Echo)
                If Not Flashing_process Then
                    MsgBox("Error Updating Repeater", MsgBoxStyle.OkCancel)
                    outBufCtr = TotalSize
                End If
            End If
            Sleep(5)
            outBufCtr = outBufCtr + 1
            ' Dividing by TotalSize + 5 keeps the bar below 100 during the transfer; after byte
            ' 240 it is Int(240 / 245 * 100) = 97.
            iPercent = Int(outBufCtr / (TotalSize + 5) * 100)
            frmMainScrn.ProgressBar.Value = iPercent
        Loop While outBufCtr < TotalSize

        ' The CR closes the transfer, waiting up to 50 ms for four characters.
        SendChar(vbCr, 4, 50, Echo)
        Call Sleep(15)
        ResetStatusBar()
        ' The result is True once the loop finishes, including after the error branch; the MsgBox
        ' is the only report of a failed digit.
        ProgramRadio = True
    End Function

    ''' <summary>
    ''' Win32 Sleep suspends the calling thread for the given milliseconds, so every pause in this
    ''' module freezes the form.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32.dll" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Closes the port if it is open (after discarding both buffers), applies the fixed settings
    ''' and opens it. A failed open jumps back to close and try again, up to three attempts; the
    ''' third failure marks the label "Dis-Connected" in red and returns False. Success sets the
    ''' label to "Connected", the text SendCommandToRadio and SendCommandToRadio2 test before
    ''' sending.
    ''' </summary>
    Public Function SetSerialPort() As Boolean
        Dim Tries As Int16 = 0
        SetSerialPort = True

        ' A port that is already closed skips the discard and close steps and goes straight to
        ' configuration.
        If Not frmMainScrn.SerialPort1.IsOpen Then GoTo lblconfig

        frmMainScrn.SerialPort1.DiscardInBuffer()
        frmMainScrn.SerialPort1.DiscardOutBuffer()
        Application.DoEvents()

lblreset:
        Try
            ' Exceptions from Close are swallowed so that reconfiguration always proceeds.
            frmMainScrn.SerialPort1.Close()
        Catch ex As Exception

        Finally
            Application.DoEvents()
        End Try

lblconfig:
        ' The port name comes from Globals.USBComPort; for example 3 gives "COM3".
        frmMainScrn.SerialPort1.PortName = "COM" & CStr(Globals.USBComPort)
        frmMainScrn.SerialPort1.BaudRate = 115200
        frmMainScrn.SerialPort1.DtrEnable = True
        frmMainScrn.SerialPort1.Parity = Parity.None
        frmMainScrn.SerialPort1.DataBits = 8
        frmMainScrn.SerialPort1.WriteTimeout = 1500
        frmMainScrn.SerialPort1.StopBits = StopBits.One
        frmMainScrn.SerialPort1.Handshake = Handshake.None
        ' Code page 1252 is a single-byte encoding, so each character written becomes exactly one
        ' byte on the wire.
        frmMainScrn.SerialPort1.Encoding = System.Text.Encoding.GetEncoding(1252)

        Try
            frmMainScrn.SerialPort1.Open()
        Catch ex As Exception
            Tries = Tries + 1
            ' Tries counts failed opens across the GoTo retries, which is why it is not reset at
            ' lblreset.
            If Tries >= 3 Then
                SetSerialPort = False
                frmMainScrn.lblComStatus.Text = "Dis-Connected"
                frmMainScrn.lblComStatus.ForeColor = Color.Red
                Exit Function
            Else
                GoTo lblreset
            End If

        Finally

        End Try

        frmMainScrn.lblComStatus.Text = "Connected"
        frmMainScrn.lblComStatus.ForeColor = Color.Black
        frmMainScrn.lblComStatus.Refresh()

        SetSerialPort = True
    End Function

    ''' <summary>
    ''' Shows the status frame and grows the form to height 600; ResetStatusBar below reverses both.
    ''' </summary>
    Public Sub SetStatusBar()
        frmMainScrn.FrameStatus.Visible = True
        frmMainScrn.Height = 600
        frmMainScrn.Refresh()
    End Sub

    Public Sub ResetStatusBar()
        frmMainScrn.FrameStatus.Visible = False
        frmMainScrn.Height = 540
        frmMainScrn.Refresh()
    End Sub

    ''' <summary>
    ''' Sets the two status labels and repaints at once, so the text shows even while the UI thread
    ''' is blocked in a serial wait.
    ''' </summary>
    Public Sub UpdateMessageStatusBarText(ByRef inTxt As String, ByRef inTxt2 As String)
        frmMainScrn.LabelStatus.Text = inTxt
        frmMainScrn.lblStatusBar.Text = inTxt2
        frmMainScrn.Refresh()
    End Sub

    ''' <summary>
    ''' Decodes the 241-byte map into crd, plus a few fields written straight to RadioData. Each
    ''' region sits in its own Try, so a bad field shows a MsgBox naming its hex location range and
    ''' decoding carries on. Multi-byte numbers are little-endian, with the low byte at the lower
    ''' index. The password block is outside any Try; a rejected password zeroes inbuf and makes the
    ''' result False, and the sections after it then decode zeros.
    ''' </summary>
    Function InBuftoRadioData(ByRef crd As t_Radio, ByRef inbuf() As Byte) As Boolean
        Dim temp1, temp2, i, value As Int32
        Dim temp16 As Single
        Dim retval As Boolean = True
        reading = True

        Try
            crd.FeaturesAndOptions.stFlags = inbuf(0)
            ' Bit 0 sets RepeatAll; bit 1 is inverted, so LowVoltMsg is True only when bit 1 is
            ' clear. For example stFlags 3 gives RepeatAll True and LowVoltMsg False, the same
            ' bits RadioDataToOutbuf writes.
            crd.FeaturesAndOptions.RepeatAll = IIf(crd.FeaturesAndOptions.stFlags And 1, True, False)
            crd.FeaturesAndOptions.LowVoltMsg = IIf(crd.FeaturesAndOptions.stFlags And 2, False, True)
        Catch ex As Exception
            MsgBox("Location ""00"" Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            ' Bytes 2, 3 and 4 are single bytes, so each of these values lies between 0 and 255.
            temp16 = inbuf(2)
            crd.FeaturesAndOptions.TX_Timout = temp16

            temp16 = inbuf(3)
            crd.FeaturesAndOptions.MorseCodeTrim = temp16

            crd.FeaturesAndOptions.ID_TX_Interval = inbuf(4)
        Catch ex As Exception
            MsgBox("Location ""02 - 04"" Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            Dim mstr As String = ""
            ' Bytes 5 to 12 hold eight characters that are upper-cased but not trimmed, so space
            ' padding from the encoder stays.
            For i = 5 To 12
                mstr = mstr & Chr(inbuf(i))
            Next
            crd.FeaturesAndOptions.MorseCodeID = UCase(mstr)

        Catch ex As Exception
            MsgBox("Morse Code ID Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            ' Four bytes, little-endian; for example bytes 16 to 19 holding 64, 66, 15, 0 give 15
            ' * 65536 + 66 * 256 + 64 = 1,000,000.
            crd.ReadOnlys.FREQLOWLIM = inbuf(19) * 256 ^ 3 + inbuf(18) * 256 ^ 2 + inbuf(17) * 256 + inbuf(16)
            crd.ReadOnlys.FREQHILIM = inbuf(23) * 256 ^ 3 + inbuf(22) * 256 ^ 2 + inbuf(21) * 256 + inbuf(20)
        Catch ex As Exception
            MsgBox("Location ""10 - 17"" Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            ' Three ASCII digits each, parsed by CInt; for example "4", "5", "0" gives 450, and a
            ' non-digit byte throws into the MsgBox below.
            crd.ReadOnlys.RADFRQH = CInt(Chr(inbuf(27)) & Chr(inbuf(28)) & Chr(inbuf(29)))
            crd.ReadOnlys.RADFRQL = CInt(Chr(inbuf(24)) & Chr(inbuf(25)) & Chr(inbuf(26)))

            ' Single bytes at 30 and 32; the encoder writes 0 into 31 and 33.
            crd.FreqInfo.AutoBalLow = inbuf(30)
            crd.FreqInfo.AutoBalHigh = inbuf(32)

            value = inbuf(34)
            crd.FeaturesAndOptions.TX_Power_Increment = value

            value = inbuf(35)
            crd.FeaturesAndOptions.Low_TX_Power = value

            crd.FreqInfo.AutoDevLow = inbuf(38)
            crd.FreqInfo.AutoDevHigh = inbuf(40)

        Catch ex As Exception
            MsgBox("Location ""18 - 2D"" Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            ' Byte 46 holds the single character the encoder takes from the sub-band selection.
            EEModelNum(1) = Chr(inbuf(46))

            Dim mstr2 As String = ""
            ' Bytes 47 to 56 give a ten-character serial number with no trimming.
            For i = 47 To 56
                mstr2 = mstr2 & Chr(inbuf(i))
            Next
            crd.ProductID.RadioSerialNum = mstr2

            crd.ProductID.CustomerIDNum = ""
            ' Bytes 57 to 91 are 35 characters; zero bytes are skipped wherever they occur, not
            ' just at the end.
            For i = 57 To 91
                If inbuf(i) <> 0 Then
                    crd.ProductID.CustomerIDNum = crd.ProductID.CustomerIDNum + Chr(inbuf(i))
                End If
            Next

            mstr2 = ""
            For i = 96 To 97
                mstr2 = mstr2 & Chr(inbuf(i))
            Next
            ' Two zero bytes are read as "00". Otherwise the two characters must be digits, since
            ' CByte throws on other text; for example "24" gives 24.
            If mstr2 = Chr(0) & Chr(0) Then
                mstr2 = "00"
            End If
            ' The week value two bytes on is stored the same way, and both go to RadioData rather
            ' than crd.
            RadioData.ReadOnlys.EEDOMYR = CByte(mstr2)

            mstr2 = ""
            For i = 98 To 99
                mstr2 = mstr2 & Chr(inbuf(i))
            Next
            If mstr2 = Chr(0) & Chr(0) Then
                mstr2 = "00"
            End If
            RadioData.ReadOnlys.EEDOMWK = CByte(mstr2)

        Catch ex As Exception
            MsgBox("Location ""2E - 63"" Corrupt", MsgBoxStyle.Information)
        End Try


        'Repeater Name
        Dim mstr3 As String = ""
        ' Bytes 100 to 105 hold the six-character password. All zeros are normalized to six 255s,
        ' the marker for no password, which also enables the change-password menu item.
        For i = 100 To 105
            mstr3 = mstr3 & Chr(inbuf(i))
        Next
        If mstr3 = Chr(0) & Chr(0) & Chr(0) & Chr(0) & Chr(0) & Chr(0) Then
            mstr3 = Chr(255) + Chr(255) + Chr(255) + Chr(255) + Chr(255) + Chr(255)
        End If

        If mstr3 = Chr(255) + Chr(255) + Chr(255) + Chr(255) + Chr(255) + Chr(255) Then
            StoredPW = ""
            frmMainScrn.tsmChangePassword.Enabled = True
        Else
            StoredPW = mstr3
        End If

        ' When LastPW differs from a stored password, the modal dialog runs and the test is
        ' repeated; a second mismatch wipes the whole map.
        If LastPW <> StoredPW Then
            If StoredPW <> "" Then
                diaPassword.ShowDialog()    'modal
                If LastPW <> StoredPW Then
                    ' Password not accepted
                    For i = 0 To 240
                        ' Zeroing the buffer here also affects the decode sections below and any
                        ' later copy of inbuf into outBuf.
                        inbuf(i) = 0      ' clear buffer
                    Next
                    retval = False
                End If
            End If
        End If

        'Rx Vals
        Try
            ' These 16-bit values hold 65536 minus the magnitude, and decoding negates that
            ' difference. For example a raw 65436 gives value 100 and RxCDoff -100, while a raw 0
            ' gives -65536.
            temp2 = inbuf(119) * 256
            temp1 = inbuf(118)
            value = 256 * 256 - (temp2 + temp1)
            crd.FreqInfo.RxCDoff = -value

            temp2 = inbuf(121) * 256
            temp1 = inbuf(120)
            ' The label shows the same raw bytes 120 and 121 that become CdLowAdcCounts below.
            frmMainScrn.lblLowCal.Text = temp2 + temp1

            frmMainScrn.rtbGenUnitID.SelectionAlignment = HorizontalAlignment.Center

            ' These four raw assignments are replaced a few lines down by the offset-corrected
            ' values.
            crd.FreqInfo.RxCplus = inbuf(131)
            crd.FreqInfo.TxCplus = inbuf(129)
            crd.FreqInfo.RxCminus = inbuf(130)
            crd.FreqInfo.TxCminus = inbuf(128)

            temp2 = inbuf(121) * 256
            temp1 = inbuf(120)
            crd.FreqInfo.CdLowAdcCounts = temp2 + temp1

            temp2 = inbuf(123) * 256
            temp1 = inbuf(122)
            value = 256 * 256 - (temp2 + temp1)
            crd.FreqInfo.RxCDon = -value

            temp2 = inbuf(125) * 256
            temp1 = inbuf(124)
            crd.FreqInfo.CdhighAdcCounts = temp2 + temp1

            ' Bytes 126 to 131 carry a 128 offset, mapping 0 to 255 onto -128 to 127; for example
            ' 120 gives -8. Byte 132 is read without the offset, while the encoder writes the IF
            ' trim box plus 128.
            crd.FreqInfo.TxTrim = inbuf(126) - 128
            crd.FreqInfo.RxTrim = inbuf(127) - 128
            crd.FreqInfo.TxCminus = inbuf(128) - 128
            crd.FreqInfo.TxCplus = inbuf(129) - 128
            crd.FreqInfo.RxCminus = inbuf(130) - 128
            crd.FreqInfo.RxCplus = inbuf(131) - 128
            crd.FeaturesAndOptions.IFTrim = inbuf(132)
        Catch ex As Exception
            MsgBox("Location ""6A - 85"" Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            'Full Power Vals
            mstr3 = ""
            ' Nine ASCII characters each; Val stops at the first non-numeric character and returns
            ' 0 when there are no digits.
            For i = 134 To 142
                mstr3 = mstr3 & Chr(inbuf(i))
            Next
            crd.FreqInfo.TXFreq = Val(mstr3)

            mstr3 = ""
            For i = 143 To 151
                mstr3 = mstr3 & Chr(inbuf(i))
            Next
            crd.FreqInfo.RXFreq = Val(mstr3)

            temp2 = inbuf(153) * 256
            temp1 = inbuf(152)
            crd.FreqInfo.Ch0Bal = temp2 + temp1

            temp2 = inbuf(157) * 256
            temp1 = inbuf(156)
            crd.FreqInfo.Ch0Dev = temp2 + temp1

            crd.FeaturesAndOptions.TX_Power = inbuf(160)

            temp2 = inbuf(163) * 256
            temp1 = inbuf(162)
            value = 256 * 256 - (temp2 + temp1)
            ' Stored like the Rx carrier detect values, then divided by 10; for example a raw
            ' 65436 gives -10.
            crd.FreqInfo.Ch0CarrierDetectOn = (-value / 10) 'Hz

            temp2 = inbuf(165) * 256
            temp1 = inbuf(164)
            value = 256 * 256 - (temp2 + temp1)
            crd.FreqInfo.Ch0CarrierDetectOff = (-value / 10) 'Hz
        Catch ex As Exception
            MsgBox("Location ""86 - A7"" Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            '=============================================================  
            crd.NXDNPrefs.SUID = inbuf(169) * 256 + inbuf(168)

            ' Filter pair 0 occupies bytes 170 to 175: group at 170 and 171 (171 high), squelch
            ' type stored plus one at 173, and RX and TX RAN bytes at 174 and 175. The encoder
            ' also writes the upper half of the unit ID into 170 and 171.
            temp2 = inbuf(171) * 256
            temp1 = inbuf(170)
            crd.NXDNPrefs.RXGroupVoice(0) = temp2 + temp1
            crd.NXDNPrefs.SQType(0) = inbuf(173) - 1
            ' Bit 7 set means the filter is disabled and the low seven bits are the RAN; for
            ' example 0x85 gives FilterEn False and RXRAN 5.
            crd.NXDNPrefs.FilterEn(0) = IIf((inbuf(174) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(0) = (inbuf(174) And &H7F)
            ' In the TX byte, bit 7 is the RAN_TX_RX flag and the low seven bits are the TX RAN.
            crd.NXDNPrefs.RAN_TX_RX(0) = IIf((inbuf(175) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(0) = (inbuf(175) And &H7F)
        Catch ex As Exception
            MsgBox("Location ""A8 - AF"" Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            '=============================================================  
            temp2 = inbuf(177) * 256
            temp1 = inbuf(176)
            ' Pairs 1 to 9 repeat the same six-byte layout; pair n starts at 170 + 6n, so pair 9
            ' ends at byte 229.
            crd.NXDNPrefs.RXGroupVoice(1) = temp2 + temp1
            crd.NXDNPrefs.SQType(1) = inbuf(179) - 1
            crd.NXDNPrefs.FilterEn(1) = IIf((inbuf(180) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(1) = (inbuf(180) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(1) = IIf((inbuf(181) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(1) = (inbuf(181) And &H7F)

            '=============================================================  
            temp2 = inbuf(183) * 256
            temp1 = inbuf(182)
            crd.NXDNPrefs.RXGroupVoice(2) = temp2 + temp1
            crd.NXDNPrefs.SQType(2) = inbuf(185) - 1
            crd.NXDNPrefs.FilterEn(2) = IIf((inbuf(186) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(2) = (inbuf(186) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(2) = IIf((inbuf(187) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(2) = (inbuf(187) And &H7F)

            '=============================================================  
            temp2 = inbuf(189) * 256
            temp1 = inbuf(188)
            crd.NXDNPrefs.RXGroupVoice(3) = temp2 + temp1
            crd.NXDNPrefs.SQType(3) = inbuf(191) - 1
            crd.NXDNPrefs.FilterEn(3) = IIf((inbuf(192) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(3) = (inbuf(192) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(3) = IIf((inbuf(193) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(3) = (inbuf(193) And &H7F)

            '=============================================================  
            temp2 = inbuf(195) * 256
            temp1 = inbuf(194)
            crd.NXDNPrefs.RXGroupVoice(4) = temp2 + temp1
            crd.NXDNPrefs.SQType(4) = inbuf(197) - 1
            crd.NXDNPrefs.FilterEn(4) = IIf((inbuf(198) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(4) = (inbuf(198) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(4) = IIf((inbuf(199) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(4) = (inbuf(199) And &H7F)

            '=============================================================  
            temp2 = inbuf(201) * 256
            temp1 = inbuf(200)
            crd.NXDNPrefs.RXGroupVoice(5) = temp2 + temp1
            crd.NXDNPrefs.SQType(5) = inbuf(203) - 1
            crd.NXDNPrefs.FilterEn(5) = IIf((inbuf(204) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(5) = (inbuf(204) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(5) = IIf((inbuf(205) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(5) = (inbuf(205) And &H7F)

            '=============================================================  
            temp2 = inbuf(207) * 256
            temp1 = inbuf(206)
            crd.NXDNPrefs.RXGroupVoice(6) = temp2 + temp1
            crd.NXDNPrefs.SQType(6) = inbuf(209) - 1
            crd.NXDNPrefs.FilterEn(6) = IIf((inbuf(210) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(6) = (inbuf(210) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(6) = IIf((inbuf(211) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(6) = (inbuf(211) And &H7F)

            '=============================================================  
            temp2 = inbuf(213) * 256
            temp1 = inbuf(212)
            crd.NXDNPrefs.RXGroupVoice(7) = temp2 + temp1
            crd.NXDNPrefs.SQType(7) = inbuf(215) - 1
            crd.NXDNPrefs.FilterEn(7) = IIf((inbuf(216) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(7) = (inbuf(216) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(7) = IIf((inbuf(217) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(7) = (inbuf(217) And &H7F)

            '=============================================================  
            temp2 = inbuf(219) * 256
            temp1 = inbuf(218)
            crd.NXDNPrefs.RXGroupVoice(8) = temp2 + temp1
            crd.NXDNPrefs.SQType(8) = inbuf(221) - 1
            crd.NXDNPrefs.FilterEn(8) = IIf((inbuf(222) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(8) = (inbuf(222) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(8) = IIf((inbuf(223) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(8) = (inbuf(223) And &H7F)

            '=============================================================  
            temp2 = inbuf(225) * 256
            temp1 = inbuf(224)
            crd.NXDNPrefs.RXGroupVoice(9) = temp2 + temp1
            crd.NXDNPrefs.SQType(9) = inbuf(227) - 1
            crd.NXDNPrefs.FilterEn(9) = IIf((inbuf(228) And &H80), False, True)
            crd.NXDNPrefs.RXRAN(9) = (inbuf(228) And &H7F)
            crd.NXDNPrefs.RAN_TX_RX(9) = IIf((inbuf(229) And &H80), True, False)
            crd.NXDNPrefs.TXRAN(9) = (inbuf(229) And &H7F)

        Catch ex As Exception
            MsgBox("Filter Pairs Corrupt", MsgBoxStyle.Information)
        End Try

        Try
            ' DestID is 16 bits from 230 and 231. The call type at 233 is written by the encoder
            ' as 2 when the group button is checked, otherwise 1.
            crd.NXDNPrefs.DestID = inbuf(231) * 256 + inbuf(230)
            crd.NXDNPrefs.TX_RAN = inbuf(232)
            crd.NXDNPrefs.Call_Type = inbuf(233)

            ' Bytes 236 to 239 form a little-endian 32-bit value, which the encoder fills with the
            ' packed programming date.
            RadioData.Hidden.EEDLFW = inbuf(239) * 256 ^ 3 + inbuf(238) * 256 ^ 2 + inbuf(237) * 256 + inbuf(236)
        Catch ex As Exception
            MsgBox("Location ""E6 - EC"" Corrupt", MsgBoxStyle.Information)
        End Try

        ' Only a rejected password makes this False; the corrupt-field messages leave the result
        ' True.
        Return retval
    End Function

    ''' <summary>
    ''' Starts from a full copy of the inbuf parameter, so every byte not rewritten here keeps the
    ''' value read from the radio. Fields then come from crd, RadioData and form controls directly,
    ''' and the image is mirrored into DestRadio. Any exception returns False and leaves outBuf
    ''' partly built. Some bytes are written twice, and the later write is the one sent.
    ''' </summary>
    Function RadioDataToOutbuf(ByRef crd As t_Radio, ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16, ByRef inbuf() As Byte) As Boolean
        Dim mstr, mstr2, mstr3 As String
        Dim Temp(8) As Byte
        Dim temp2, temp16, temp1, i As Integer
        Dim tempd As Double
        Dim tmpInt16 As Int16

        Try
            For i = 0 To 240
                outBuf(i) = inbuf(i)
            Next

            ' An empty StoredPW writes six 255s, the no-password marker the decoder recognizes.
            ' Six characters are expected, because Asc on an empty Mid result throws and the whole
            ' function would return False.
            If StoredPW = "" Then
                mstr3 = Chr(255) + Chr(255) + Chr(255) + Chr(255) + Chr(255) + Chr(255)
            Else
                mstr3 = StoredPW
            End If
            For i = 0 To 5
                outBuf(100 + i) = Asc(Mid$(mstr3, i + 1, 1))
            Next

            '=============================================================          
            mstr2 = "O"
            ' The sub-band letter defaults to "O"; the "other" option takes the text box, and only
            ' its first character reaches byte 46 through Asc.
            If frmMainScrn.rbSB_0.Checked Then
                mstr2 = "O"
            ElseIf frmMainScrn.rbSB_G.Checked Then
                mstr2 = "G"
            ElseIf frmMainScrn.rbSB_A.Checked Then
                mstr2 = "A"
            ElseIf frmMainScrn.rbSB_B.Checked Then
                mstr2 = "B"
            ElseIf frmMainScrn.rbSB_M.Checked Then
                mstr2 = "M"
            ElseIf frmMainScrn.rbSBOther.Checked Then
                mstr2 = frmMainScrn.rtbSubBand.Text
            End If

            ' An empty string would make Asc throw, so a single space is substituted.
            If mstr2 = "" Then
                mstr2 = " "
            End If
            '=============================================================        
            day = (Today.Day)
            ' day, mo and year are set from today's date, feed the label and the packed date
            ' below, and change the shared values as well.
            mo = (Today.Month)
            year = (Today.Year)
            Dim todayD As Long = Today.ToOADate()
            frmMainScrn.lblSUM_DateLastProgrammed.Text = mo & "/" & day & "/" & year
            '=============================================================
            ' Get current date
            tempd = mo * 1000000
            ' Packs the date as the decimal number mo * 1000000 + day * 10000 + year before
            ' splitting it into bytes.
            tempd += (day * 10000)
            tempd += year
            ' Splits a value into four bytes by repeated Fix division, high to low; for example
            ' 1,000,000 gives 0, 15, 66 and 64, stored little-endian in 239 down to 236.
            temp2 = Fix(tempd / (256 ^ 3))
            temp16 = Fix((tempd - temp2 * (256 ^ 3)) / (256 ^ 2))
            temp1 = Fix((tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2)) / 256)
            Temp(0) = Fix(tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2) - temp1 * 256)

            outBuf(239) = temp2
            outBuf(238) = temp16
            outBuf(237) = temp1
            outBuf(236) = Temp(0)
            '=============================================================
            'Feature Flags Byte

            outBuf(0) = 0
            ' The flags byte is rebuilt from zero, so any other bits of the byte read from the
            ' radio are dropped.
            If crd.FeaturesAndOptions.RepeatAll = True Then
                outBuf(0) = outBuf(0) Or 1
            End If

            If crd.FeaturesAndOptions.LowVoltMsg = False Then
                outBuf(0) = outBuf(0) Or 2
            End If

            temp1 = crd.FeaturesAndOptions.TX_Power_Increment
            ' Assigning a value above 255 or below 0 to a Byte throws OverflowException, which
            ' ends the function with False.
            outBuf(34) = temp1

            tmpInt16 = crd.FeaturesAndOptions.Low_TX_Power

            outBuf(35) = tmpInt16

            '=============================================================
            'model
            temp1 = Asc(mstr2)
            outBuf(46) = temp1

            'ifTrim
            outBuf(132) = crd.FeaturesAndOptions.IFTrim

            '=============================================================
            'NXDN UID
            tempd = Val(frmMainScrn.rtbGenUnitID.Text)
            ' The unit ID text becomes a 32-bit little-endian value in bytes 168 to 171, of which
            ' the decoder reads 168 and 169.
            temp2 = Fix(tempd / (256 ^ 3))
            temp16 = Fix((tempd - temp2 * (256 ^ 3)) / (256 ^ 2))
            temp1 = Fix((tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2)) / 256)
            Temp(0) = Fix(tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2) - temp1 * 256)
            outBuf(171) = temp2
            outBuf(170) = temp16
            outBuf(169) = temp1
            outBuf(168) = Temp(0)

            ' DestID is written as four bytes, but 232 and 233 are overwritten just below, so only
            ' the low 16 bits survive, matching the 16-bit decode.
            tempd = RadioData.NXDNPrefs.DestID
            temp2 = Fix(tempd / (256 ^ 3))
            temp16 = Fix((tempd - temp2 * (256 ^ 3)) / (256 ^ 2))
            temp1 = Fix((tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2)) / 256)
            Temp(0) = Fix(tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2) - temp1 * 256)
            outBuf(233) = temp2
            outBuf(232) = temp16
            outBuf(231) = temp1
            outBuf(230) = Temp(0)

            outBuf(232) = RadioData.NXDNPrefs.TX_RAN

            ' Call type 2 for the group button, 1 otherwise.
            If frmMainScrn.rbGrp.Checked Then
                outBuf(233) = 2
            Else
                outBuf(233) = 1
            End If

            '=============================================================
            'Frequency Limits And CD Calibration

            tempd = Val(frmMainScrn.rtbFREQLOWLIM.Text)
            ' The lower frequency limit from its text box goes little-endian into bytes 16 to 19;
            ' the upper limit goes into 20 to 23 further down.
            temp2 = Fix(tempd / (256 ^ 3))
            temp16 = Fix((tempd - temp2 * (256 ^ 3)) / (256 ^ 2))
            temp1 = Fix((tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2)) / 256)
            Temp(0) = Fix(tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2) - temp1 * 256)
            outBuf(19) = temp2
            outBuf(18) = temp16
            outBuf(17) = temp1
            outBuf(16) = Temp(0)


            ' Adds 65536 back to reverse the decoder's negation; for example -100 becomes 65436,
            ' giving a high byte of 255 at 123 and a low byte of 156 at 122.
            tempd = Val(crd.FreqInfo.RxCDon)
            tempd = 65536 + tempd
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(123) = temp16   'Max
            outBuf(122) = temp1

            tempd = Val(crd.FreqInfo.RxCDoff)
            tempd = 65536 + tempd
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(119) = temp16    'Min
            outBuf(118) = temp1

            ' Bytes 162 to 165 are written here without scaling and then rewritten below with the
            ' ×10 values, which are the ones sent.
            tempd = Val(crd.FreqInfo.Ch0CarrierDetectOff)
            tempd = 65536 + tempd
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(165) = temp16
            outBuf(164) = temp1

            tempd = Val(crd.FreqInfo.Ch0CarrierDetectOn)
            tempd = 65536 + tempd
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(163) = temp16
            outBuf(162) = temp1

            tempd = Val(frmMainScrn.rtbFREQHILIM.Text)
            temp2 = Fix(tempd / (256 ^ 3))
            temp16 = Fix((tempd - temp2 * (256 ^ 3)) / (256 ^ 2))
            temp1 = Fix((tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2)) / 256)
            Temp(0) = Fix(tempd - temp2 * (256 ^ 3) - temp16 * (256 ^ 2) - temp1 * 256)

            outBuf(23) = temp2
            outBuf(22) = temp16
            outBuf(21) = temp1
            outBuf(20) = Temp(0)
            '=============================================================
            'Ch0 CD Settings

            tempd = Val(crd.FreqInfo.Ch0Bal)
            ' Plain 16-bit values written high byte at the odd index and low byte at the even one.
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(153) = temp16
            outBuf(152) = temp1

            tempd = Val(crd.FreqInfo.CdLowAdcCounts)
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(121) = temp16    'Max
            outBuf(120) = temp1

            tempd = Val(crd.FreqInfo.CdhighAdcCounts)
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(125) = temp16   'Min
            outBuf(124) = temp1

            ' Multiplying by 10 reverses the decoder's division; for example -10 becomes -100 and
            ' then 65436. Anything below -6553.6 is clamped to 0.
            tempd = Val(crd.FreqInfo.Ch0CarrierDetectOn) * 10
            tempd = 65536 + tempd
            If tempd < 0 Then
                tempd = 0
            End If
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(163) = temp16
            outBuf(162) = temp1

            tempd = Val(crd.FreqInfo.Ch0CarrierDetectOff) * 10
            tempd = 65536 + tempd
            If tempd < 0 Then
                tempd = 0
            End If
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(165) = temp16
            outBuf(164) = temp1

            tempd = Val(crd.FreqInfo.Ch0Dev)
            temp16 = Fix(tempd / 256)
            temp1 = Fix(tempd - temp16 * 256)
            outBuf(157) = temp16
            outBuf(156) = temp1

            ' Empty boxes are set to "0" on the form itself so the conversions below do not throw.
            If frmMainScrn.rtbIF_trim.Text = "" Then frmMainScrn.rtbIF_trim.Text = "0"
            If frmMainScrn.rtbPwrTblPot.Text = "" Then frmMainScrn.rtbPwrTblPot.Text = "0"
            tmpInt16 = CShort(frmMainScrn.rtbPwrTblPot.Text)
            ' Byte 160 takes TX_Power from crd.
            outBuf(160) = crd.FeaturesAndOptions.TX_Power

            '=============================================================
            'Factory Values

            outBuf(127) = crd.FreqInfo.RxTrim + 128
            ' Re-adds the 128 offset the decoder removed; for example -8 is stored as 120. Byte
            ' 132 is overwritten from the IF trim box, replacing the earlier IFTrim write.
            outBuf(126) = crd.FreqInfo.TxTrim + 128
            outBuf(130) = crd.FreqInfo.RxCminus + 128
            outBuf(128) = crd.FreqInfo.TxCminus + 128
            outBuf(131) = crd.FreqInfo.RxCplus + 128
            outBuf(129) = crd.FreqInfo.TxCplus + 128
            outBuf(132) = CDbl(frmMainScrn.rtbIF_trim.Text) + 128

            ' The auto balance and deviation values are single bytes, with their neighbouring high
            ' bytes forced to 0.
            outBuf(32) = crd.FreqInfo.AutoBalHigh
            outBuf(33) = 0
            outBuf(30) = crd.FreqInfo.AutoBalLow
            outBuf(31) = 0
            outBuf(40) = crd.FreqInfo.AutoDevHigh
            outBuf(41) = 0
            outBuf(38) = crd.FreqInfo.AutoDevLow
            outBuf(39) = 0

            ' Only exactly three characters are written; any other length leaves the bytes read
            ' from the radio.
            If Len(frmMainScrn.rtbAFreqHigh.Text) = 3 Then
                outBuf(27) = Asc(Mid$(frmMainScrn.rtbAFreqHigh.Text, 1, 1))
                outBuf(28) = Asc(Mid$(frmMainScrn.rtbAFreqHigh.Text, 2, 1))
                outBuf(29) = Asc(Mid$(frmMainScrn.rtbAFreqHigh.Text, 3, 1))
            End If
            If Len(frmMainScrn.rtbAFreqLow.Text) = 3 Then
                outBuf(24) = Asc(Mid$(frmMainScrn.rtbAFreqLow.Text, 1, 1))
                outBuf(25) = Asc(Mid$(frmMainScrn.rtbAFreqLow.Text, 2, 1))
                outBuf(26) = Asc(Mid$(frmMainScrn.rtbAFreqLow.Text, 3, 1))
            End If

            '=============================================================
            'Filter Pairs Send

            outBuf(228) = crd.NXDNPrefs.RXRAN(9) Or IIf(crd.NXDNPrefs.FilterEn(9), 0, &H80)
            ' The reverse of the decode: the low seven bits hold the RAN, and bit 7 is set when
            ' the filter is disabled; for example RAN 5, disabled, gives 0x85.
            outBuf(222) = crd.NXDNPrefs.RXRAN(8) Or IIf(crd.NXDNPrefs.FilterEn(8), 0, &H80)
            outBuf(216) = crd.NXDNPrefs.RXRAN(7) Or IIf(crd.NXDNPrefs.FilterEn(7), 0, &H80)
            outBuf(210) = crd.NXDNPrefs.RXRAN(6) Or IIf(crd.NXDNPrefs.FilterEn(6), 0, &H80)
            outBuf(204) = crd.NXDNPrefs.RXRAN(5) Or IIf(crd.NXDNPrefs.FilterEn(5), 0, &H80)
            outBuf(198) = crd.NXDNPrefs.RXRAN(4) Or IIf(crd.NXDNPrefs.FilterEn(4), 0, &H80)
            outBuf(192) = crd.NXDNPrefs.RXRAN(3) Or IIf(crd.NXDNPrefs.FilterEn(3), 0, &H80)
            outBuf(186) = crd.NXDNPrefs.RXRAN(2) Or IIf(crd.NXDNPrefs.FilterEn(2), 0, &H80)
            outBuf(180) = crd.NXDNPrefs.RXRAN(1) Or IIf(crd.NXDNPrefs.FilterEn(1), 0, &H80)
            outBuf(174) = crd.NXDNPrefs.RXRAN(0) Or IIf(crd.NXDNPrefs.FilterEn(0), 0, &H80)

            ' Bit 7 is set here when RAN_TX_RX is True.
            outBuf(229) = crd.NXDNPrefs.TXRAN(9) Or IIf(crd.NXDNPrefs.RAN_TX_RX(9), &H80, 0)
            outBuf(223) = crd.NXDNPrefs.TXRAN(8) Or IIf(crd.NXDNPrefs.RAN_TX_RX(8), &H80, 0)
            outBuf(217) = crd.NXDNPrefs.TXRAN(7) Or IIf(crd.NXDNPrefs.RAN_TX_RX(7), &H80, 0)
            outBuf(211) = crd.NXDNPrefs.TXRAN(6) Or IIf(crd.NXDNPrefs.RAN_TX_RX(6), &H80, 0)
            outBuf(205) = crd.NXDNPrefs.TXRAN(5) Or IIf(crd.NXDNPrefs.RAN_TX_RX(5), &H80, 0)
            outBuf(199) = crd.NXDNPrefs.TXRAN(4) Or IIf(crd.NXDNPrefs.RAN_TX_RX(4), &H80, 0)
            outBuf(193) = crd.NXDNPrefs.TXRAN(3) Or IIf(crd.NXDNPrefs.RAN_TX_RX(3), &H80, 0)
            outBuf(187) = crd.NXDNPrefs.TXRAN(2) Or IIf(crd.NXDNPrefs.RAN_TX_RX(2), &H80, 0)
            outBuf(181) = crd.NXDNPrefs.TXRAN(1) Or IIf(crd.NXDNPrefs.RAN_TX_RX(1), &H80, 0)
            outBuf(175) = crd.NXDNPrefs.TXRAN(0) Or IIf(crd.NXDNPrefs.RAN_TX_RX(0), &H80, 0)

            ' The squelch type is stored plus one to match the decoder's minus one.
            outBuf(227) = crd.NXDNPrefs.SQType(9) + 1
            outBuf(221) = crd.NXDNPrefs.SQType(8) + 1
            outBuf(215) = crd.NXDNPrefs.SQType(7) + 1
            outBuf(209) = crd.NXDNPrefs.SQType(6) + 1
            outBuf(203) = crd.NXDNPrefs.SQType(5) + 1
            outBuf(197) = crd.NXDNPrefs.SQType(4) + 1
            outBuf(191) = crd.NXDNPrefs.SQType(3) + 1
            outBuf(185) = crd.NXDNPrefs.SQType(2) + 1
            outBuf(179) = crd.NXDNPrefs.SQType(1) + 1
            outBuf(173) = crd.NXDNPrefs.SQType(0) + 1

            ' customer sub-files
            For i = 0 To 34
                ' Copies up to 35 characters and pads the rest of bytes 57 to 91 with zeros;
                ' longer IDs are cut off.
                If (i + 1) <= (Len(crd.ProductID.CustomerIDNum)) And (Len(crd.ProductID.CustomerIDNum) <> 0) Then
                    outBuf(57 + i) = Asc(Mid$(crd.ProductID.CustomerIDNum, i + 1, 1))
                Else
                    outBuf(57 + i) = 0
                End If
            Next


            '=============================================================
            'Full Power
            tempd = Val(crd.FreqInfo.RXFreq) * 1000000 / 6250
            ' The frequency in MHz is scaled to Hz, turned into text, padded with "0" and cut to
            ' nine characters; for example 450 gives "450000000" and 0 gives "000000000".
            tempd = tempd * 6250

            mstr = Left$(LTrim$(Str$(tempd)) & "000000000", 9)
            temp2 = 1
            For temp1 = 143 To 151
                outBuf(temp1) = Asc(Mid$(mstr, temp2, 1))
                temp2 = temp2 + 1
            Next

            tempd = Val(crd.FreqInfo.TXFreq) * 1000000 / 6250
            tempd = tempd * 6250

            mstr = Left$(LTrim$(Str$(tempd)) & "000000000", 9)
            temp2 = 1
            For temp1 = 134 To 142
                outBuf(temp1) = Asc(Mid$(mstr, temp2, 1))
                temp2 = temp2 + 1
            Next

            '=============================================================
            'Morse code ID
            mstr = Left$(crd.FeaturesAndOptions.MorseCodeID & "        ", 8)
            temp2 = 1

            For temp1 = 5 To 12
                outBuf(temp1) = Asc(Mid$(mstr, temp2, 1))
                temp2 = temp2 + 1
            Next

            '=============================================================
            temp1 = Int(crd.FeaturesAndOptions.ID_TX_Interval)
            ' Values above 255 are capped, but negatives are not, and a negative throws on the
            ' Byte assignment.
            If temp1 > 255 Then
                temp1 = 255
            End If
            outBuf(4) = temp1

            '=============================================================
            temp1 = Int(crd.FeaturesAndOptions.TX_Timout)
            If temp1 > 255 Then
                temp1 = 255
            End If
            outBuf(2) = temp1

            '=============================================================
            temp1 = Int(crd.FeaturesAndOptions.MorseCodeTrim)
            If temp1 > 255 Then
                temp1 = 255
            End If
            outBuf(3) = temp1

            '=============================================================
            For i = 0 To 240
                ' DestRadio receives all 241 bytes together with the identity fields passed in.
                DestRadio.Buf(i) = outBuf(i)
            Next

            DestRadio.RadioType = RType
            DestRadio.ModelName = Name
            DestRadio.FWRev = Rev
            ' BufLen is set to 128 even though 241 bytes are copied above.
            DestRadio.BufLen = 128

            RadioDataToOutbuf = True

        Catch ex As Exception
            RadioDataToOutbuf = False
        End Try

    End Function

    ''' <summary>
    ''' Writes the whole string at once, waits up to waittime milliseconds for count bytes, reads
    ''' everything available and returns the first count bytes in Rsp. Rsp is untouched when fewer
    ''' than count arrive. The result is False only when the port cannot be opened; a runtime error
    ''' reconfigures the port and still returns True.
    ''' </summary>
    Function SendCharUSB(ByVal Out As String, Optional ByVal count As Integer = 2, Optional ByVal waittime As Integer = 1, Optional ByRef Rsp As String = "") As Boolean

        Dim Available As Integer
        Dim Tries As Int16 = 1
        Dim Temp1 As Double
        Dim NewTime As Double
        Dim i As Integer
        Dim Buf() As Byte
        Dim ftnettime As Double
        ' Timer counts seconds, so the millisecond budget is converted; for example 500 becomes
        ' 0.5.
        ftnettime = waittime / 1000
        SendCharUSB = True
        On Error GoTo lblreset
        Echo = ""
        If frmMainScrn.SerialPort1.IsOpen Then GoTo lblcont

        If Not SetSerialPort() Then
            Return False
        End If

lblcont:
        frmMainScrn.SerialPort1.DiscardInBuffer()
        frmMainScrn.SerialPort1.DiscardOutBuffer()
        frmMainScrn.SerialPort1.Write(Out)
        Temp1 = Timer
        Do
            Available = frmMainScrn.SerialPort1.BytesToRead
            NewTime = Timer
        Loop Until Available >= count Or NewTime > Temp1 + ftnettime
        Available = frmMainScrn.SerialPort1.BytesToRead

        ' With no bytes and a nonzero count, the function returns True but leaves Echo empty.
        If Available = 0 And count <> 0 Then
            Return SendCharUSB
        End If

        ' ReDim Buf(n) makes n + 1 elements, one more than the read fills.
        ReDim Buf(Available)
        ReDim ByteBuffer2(Available)
        frmMainScrn.SerialPort1.Read(Buf, 0, Available)
        ByteBuffer2 = Buf

        If Available < count Then
            Return SendCharUSB
        End If

        ' Only the first count bytes are kept; any extra bytes are discarded with the buffer.
        Echo = Chr(Buf(0))
        For i = 1 To count - 1
            Echo = Echo & Chr(Buf(i))
        Next
        Rsp = Echo

        Return SendCharUSB

lblreset:
        If Not SetSerialPort() Then
            Debug.Print("trys " & Tries)
        End If

    End Function

    ''' <summary>
    ''' Works like SendCharUSB but compares waittime directly with Timer, so it is in seconds, not
    ''' milliseconds. It also switches the form to the wait cursor, which is not restored here.
    ''' </summary>
    Function SendChar2(ByRef out As String, ByRef count As Integer, ByRef waittime As Integer, ByRef Rsp As String) As Boolean

        Dim Available As Integer
        Dim Tries As Int16 = 1
        Dim Temp1 As Double
        Dim NewTime As Double
        Dim i As Integer
        Dim Buf() As Byte

        SendChar2 = True
        On Error GoTo lblreset
        Echo = ""
        frmMainScrn.Cursor = Cursors.WaitCursor

        If frmMainScrn.SerialPort1.IsOpen Then GoTo lblcont

        If Not SetSerialPort() Then
            Return False
        End If

lblcont:
        frmMainScrn.SerialPort1.DiscardInBuffer()
        frmMainScrn.SerialPort1.DiscardOutBuffer()

        frmMainScrn.SerialPort1.Write(out)

        Temp1 = Timer
        Do
            Available = frmMainScrn.SerialPort1.BytesToRead
            NewTime = Timer
        Loop Until Available >= count Or NewTime > Temp1 + waittime
        Available = frmMainScrn.SerialPort1.BytesToRead

        If Available = 0 And count <> 0 Then
            Return SendChar2
        End If

        ReDim Buf(Available)
        ReDim ByteBuffer2(Available)
        frmMainScrn.SerialPort1.Read(Buf, 0, Available)
        ByteBuffer2 = Buf

        If Available < count Then
            Return SendChar2
        End If

        Echo = Chr(Buf(0))
        For i = 1 To count - 1
            Echo = Echo & Chr(Buf(i))
        Next
        Rsp = Echo

        Return SendChar2

lblreset:
        If Not SetSerialPort() Then
            Debug.Print("trys " & Tries)
        End If

    End Function

    ''' <summary>
    ''' Writes out one character at a time and appends every byte that arrives to echo. A single
    ''' deadline, waittime milliseconds measured from before the first character, covers all the
    ''' characters and the final wait. It returns True once echo holds num_echo bytes or the
    ''' deadline passes, and False only when the port cannot be opened. A runtime error reconfigures
    ''' the port, clears Flashing_process and still returns True.
    ''' </summary>
    Function SendChar(ByRef out As String, ByRef num_echo As Int32, ByRef waittime As Int32, ByRef echo As String) As Boolean
        Dim Available As Integer
        Dim Tries As Int16 = 1
        Dim NewTime As Double
        Dim fttime As Double
        Dim i As Integer
        Dim j As Integer
        Dim strout As String
        Dim Buf() As Byte
        Dim Char_Count As Integer
        ' Available is still 0 here, so Buf starts with a single element.
        ReDim Buf(Available)
        Dim ftnettime As Double
        ftnettime = waittime / 1000
        SendChar = True
        On Error GoTo lblreset
        echo = ""
        Char_Count = 0

        If frmMainScrn.SerialPort1.IsOpen Then
            ' Port is open so just send the char(s) without re-init
        Else
            If Not SetSerialPort() Then
                Return False
            End If
        End If

        frmMainScrn.SerialPort1.DiscardInBuffer()
        frmMainScrn.SerialPort1.DiscardOutBuffer()

        ' The deadline is set once; for example SendCommandToRadio's 5000 ms covers the entire
        ' command and its reply.
        NewTime = Timer
        For i = 0 To Len(out) - 1
            strout = Mid$(out, i + 1, 1)
            frmMainScrn.SerialPort1.Write(strout)

            Do
                Available = frmMainScrn.SerialPort1.BytesToRead
                fttime = Timer
            Loop Until Available >= 2 Or fttime > NewTime + ftnettime
            Available = frmMainScrn.SerialPort1.BytesToRead

            ' Silence after any character ends the exchange at once with whatever echo has been
            ' collected.
            If Available = 0 Then
                Return SendChar
            End If

            ReDim Buf(Available)
            frmMainScrn.SerialPort1.Read(Buf, 0, Available)

            For j = 0 To Available - 1
                echo = echo & Chr(Buf(j))
                Char_Count = Char_Count + 1
            Next
        Next

        ' This early return needs an exact match. When more than num_echo bytes came in, the wait
        ' below ends at once because its target is negative, and echo keeps every byte.
        If Char_Count = num_echo Then
            ' Got all chars already
            If In_Terminal_Mode Then
                ' Each reply is put above the earlier text, so the newest is at the top, and the
                ' caret is then moved to the end.
                frmMainScrn.rtbTerm.Text = echo & vbCrLf & frmMainScrn.rtbTerm.Text
                frmMainScrn.rtbTerm.BringToFront()
                'scroll down
                frmMainScrn.rtbTerm.SelectionStart = frmMainScrn.rtbTerm.TextLength
                ' and select nothing
                frmMainScrn.rtbTerm.SelectionLength = 0
                frmMainScrn.rtbTerm.ScrollToCaret()
                frmMainScrn.Refresh()
            End If
            Return True
        End If

        Do
            Available = frmMainScrn.SerialPort1.BytesToRead
            fttime = Timer
        Loop Until Available >= (num_echo - Char_Count) Or fttime > NewTime + ftnettime
        Available = frmMainScrn.SerialPort1.BytesToRead

        ' Nothing further within the deadline returns True with the partial echo.
        If Available = 0 Then
            Return SendChar
        End If

        ReDim Buf(Available)
        frmMainScrn.SerialPort1.Read(Buf, 0, Available)

        For j = 0 To Available - 1
            echo = echo & Chr(Buf(j))
            Char_Count = Char_Count + 1
        Next
        If In_Terminal_Mode Then
            frmMainScrn.rtbTerm.Text = echo & vbCrLf & frmMainScrn.rtbTerm.Text
            frmMainScrn.rtbTerm.BringToFront()
            'scroll down
            frmMainScrn.rtbTerm.SelectionStart = frmMainScrn.rtbTerm.TextLength
            'select nothing
            frmMainScrn.rtbTerm.SelectionLength = 0
            frmMainScrn.rtbTerm.ScrollToCaret()
            frmMainScrn.Refresh()
        End If

        Return True

lblreset:
        If Not SetSerialPort() Then
            Debug.Print("trys " & Tries)
        End If

        ' Clearing this flag is how ProgramRadio learns that a digit failed.
        Flashing_process = False
        Return True
    End Function

    ''' <summary>
    ''' Only while the label reads "Connected": every character except the last goes out through
    ''' SendChar2 with one second for a two-byte echo. The last character then waits waittime
    ''' seconds for NumEcho bytes, so Echo ends with the reply to the final character. A
    ''' single-character command skips the loop.
    ''' </summary>
    Sub SendCommandToRadio2(ByRef cmdstr As String, ByRef NumEcho As Int16, ByRef Echo As String, Optional ByVal waittime As Integer = 6)
        Dim i As Int16
        Dim mstr As String
        If frmMainScrn.lblComStatus.Text = "Connected" Then
            For i = 1 To Len(cmdstr) - 1
                mstr = Mid$(cmdstr, i, 1)
                SendChar2(mstr, 2, 1, Echo)
            Next
            mstr = Right$(cmdstr, 1)
            SendChar2(mstr, NumEcho, waittime, Echo)
            Sleep(15)
        End If
    End Sub


    ''' <summary>
    ''' Sends the whole command through SendChar with one 5000 ms deadline, and only while the label
    ''' reads "Connected".
    ''' </summary>
    Sub SendCommandToRadio(ByRef cmdstr As String, ByRef NumEcho As Int16, ByRef Echo As String)
        If frmMainScrn.lblComStatus.Text = "Connected" Then
            SendChar(cmdstr, NumEcho, 5000, Echo)
        End If

    End Sub

    ''' <summary>
    ''' Builds the binary digits by repeated Mod 2 and integer division, then left-pads with zeros
    ''' to MinimumDigits; for example 5 with 8 gives "00000101". Because DecimalValue is ByRef, a
    ''' variable passed in is left at 0.
    ''' </summary>
    Public Function DecimalToBinary(ByRef DecimalValue As Integer, ByRef MinimumDigits As Int16) As String
        'Pads with leading zeroes
        Dim BinaryPadding As Int16

        DecimalToBinary = ""
        DecimalValue = Math.Abs(DecimalValue) 'We don't want negatives
        Do
            DecimalToBinary = CStr(DecimalValue Mod 2) & DecimalToBinary
            DecimalValue = DecimalValue \ 2
        Loop While DecimalValue > 0
        BinaryPadding = MinimumDigits - Len(DecimalToBinary)
        If BinaryPadding > 0 Then DecimalToBinary = New String("0"c, BinaryPadding) & DecimalToBinary
    End Function

    ''' <summary>
    ''' Adds 2 to the power of each "1" digit's distance from the right end, and any other character
    ''' counts as 0; for example "101" gives 5.
    ''' </summary>
    Public Function BinaryToDecimal(ByRef BinaryValue As String) As Integer
        Dim BinaryLen As Int16
        Dim idx As Int16

        BinaryLen = Len(BinaryValue)
        For idx = BinaryLen To 1 Step -1
            If Mid$(BinaryValue, idx, 1) = "1" Then BinaryToDecimal = CInt(BinaryToDecimal + 2 ^ (BinaryLen - idx))
        Next
    End Function

    ''' <summary>
    ''' Reverses at most the first nine characters; for example "110" gives "011", since Mid past
    ''' the end adds nothing.
    ''' </summary>
    Public Function ReverseBinary(ByRef BinaryValue As String) As String
        Dim bit As Int16

        ReverseBinary = ""
        For bit = 1 To 9
            ReverseBinary = Mid$(BinaryValue, bit, 1) & ReverseBinary
        Next
    End Function

    ''' <summary>
    ''' Emits two hex digits per character code, high nibble first; for example "A" (65) gives "41".
    ''' </summary>
    Public Function ASCIItoHex(StringVal As String) As String

        Dim LenStr As Integer
        Dim Char_Count As Integer
        Dim HexVal As Integer

        ASCIItoHex = ""

        LenStr = Len(StringVal)

        For Char_Count = 1 To LenStr
            'Get the character code of the char
            HexVal = Asc(Mid$(StringVal, Char_Count, 1))
            'Convert each of the 2 nibbles within this value to hex format and add to string
            ASCIItoHex = ASCIItoHex & (HexVal >> 4).ToString("X")
            ASCIItoHex = ASCIItoHex & (HexVal And 15).ToString("X")
        Next Char_Count
    End Function

    ''' <summary>
    ''' Reads two hex digits at a time and appends the character with that code; for example "41"
    ''' gives "A". An odd final digit is read alone.
    ''' </summary>
    Function HextoASCII(ByVal StringVal As String) As String
        Dim Count As Integer
        Dim Value As Integer

        HextoASCII = ""

        For Count = 1 To Len(StringVal) Step 2
            'Each two digits of the hex string
            Value = Val("&H" & Mid$(StringVal, Count, 2))
            'converted to their ASCII equivalent
            HextoASCII = HextoASCII & Chr(Value)
        Next Count
    End Function


    ''' <summary>
    ''' Pads Hex$ on the left with the leading characters of Style, or keeps only its rightmost
    ''' Len(Style) digits; for example 10 with "0000" gives "000A", and &amp;H12345 gives "2345".
    ''' </summary>
    Function HexFormat(ByVal RawValue As Integer, ByVal Style As String) As String

        Dim Base As String

        Base = Hex$(RawValue)
        If Len(Base) < Len(Style) Then
            HexFormat = Left$(Style, Len(Style) - Len(Base)) & Base
        Else
            HexFormat = Right$(Base, Len(Style))
        End If

    End Function

    ''' <summary>
    ''' Left-pads with "0" to at least length characters and never truncates.
    ''' </summary>
    Function formattedString(ByVal dataIn As String, ByVal length As Byte) As String
        formattedString = dataIn
        Do While Len(formattedString) < length
            formattedString = "0" + formattedString
        Loop
    End Function

    ''' <summary>
    ''' Hex text left-padded with "0"; for example 10 gives "0A". Longer values such as &amp;H1FF
    ''' stay "1FF", and negatives give eight digits.
    ''' </summary>
    Function formattedHexint(ByVal dataIn As Int32, Optional ByVal length As Byte = 2) As String
        formattedHexint = Hex(dataIn)
        Do While Len(formattedHexint) < length
            formattedHexint = "0" + formattedHexint
        Loop
    End Function

    ''' <summary>
    ''' Identical to formattedHexint; ProgramRadio relies on the padding to take the high nibble
    ''' from the first character.
    ''' </summary>
    Function formattedHex(ByVal dataIn As Int32, Optional ByVal length As Byte = 2) As String
        formattedHex = Hex(dataIn)
        Do While Len(formattedHex) < length
            formattedHex = "0" + formattedHex
        Loop
    End Function

    ''' <summary>
    ''' Right-pads with "0" instead of left-padding.
    ''' </summary>
    Function formattedString2(ByVal dataIn As String, ByVal length As Byte) As String
        formattedString2 = dataIn
        Do While Len(formattedString2) < length
            formattedString2 = formattedString2 + "0"
        Loop
    End Function

    ''' <summary>
    ''' Parses hex text as a 32-bit integer, so "FF" gives 255 and "FFFFFFFF" gives -1. Empty or
    ''' invalid text yields 0, because On Error Resume Next skips the failed assignment.
    ''' </summary>
    Function hex2numDbl(ByVal hexn As String) As Double
        On Error Resume Next
        If hexn = "" Then
            hex2numDbl = 0
        Else
            hex2numDbl = CDbl(Int32.Parse(hexn, Globalization.NumberStyles.HexNumber))
        End If
    End Function

End Module
