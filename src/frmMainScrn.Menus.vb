' Runs the main form's menus and the link to the repeater: tooltip setup, USB detection, the help
' manual, file open, save and print, firmware upgrade entry, and programming the repeater. Edited
' values flow from the controls into RadioData through CommitMainData, then into outBuf through
' RadioDataToOutbuf, before they are saved or printed. Connection handling is shared by WndProc,
' FindUSBPort and StartThread. They work through SerialPort1, USBComPort, Searching4Com and
' USBThread, and a background DetectUSB raises FoundUSB to turn the communication menus back on.
' Radio commands go out through SendCommandToRadio, and each reply is read from the shared Echo
' string.
Imports System.IO.Ports
Imports System

Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

    '--------------- tool tips ------------------

    Private Sub LoadToolTips()

        ' One string is reused for every tooltip, so controls that are set in a row from the same
        ' TS show identical text.
        Dim TS As String

        TS = "Allows customer name, ID number or unit ID number up to 35 charaters " & vbCrLf & _
               "to be stored in the radio memory. This is only displayed in this programmer."
        ToolTip1.SetToolTip(rtbCustID, TS)

        ' The range is read from RadioData.ReadOnlys when this runs and is not refreshed later;
        ' "###.000000" always gives six decimals, so 451.5 shows as "451.500000".
        TS = Format(RadioData.ReadOnlys.RADFRQL, "###.000000") & " to " & Format(RadioData.ReadOnlys.RADFRQH, "###.000000") & " MHz"
        ToolTip1.SetToolTip(rtbRxFreq, TS)
        ToolTip1.SetToolTip(rtbTxFreq, TS)

        TS = "Enter Alphanumeric Text up to 8 characters to be sent as a Morse code ID."
        ToolTip1.SetToolTip(rtbMorseCodeID, TS)

        TS = "Analog CW Morse Code Interval Timer. It can be set from 0 to 34 min."
        ToolTip1.SetToolTip(rtbIDTXInterval, TS)

        TS = "The amount of time the radio will continuously transmit. (1 - 255 seconds). It can be set from 0 to 34 min."
        ToolTip1.SetToolTip(rtbTXTimeOutTimer, TS)

        TS = "Enables the NXDN voice message alerting users to a low battery condition."
        ToolTip1.SetToolTip(chkVoiceMsgs, TS)

        TS = "Records or plays the NXDN Voice messages."
        ToolTip1.SetToolTip(btnRecPlay, TS)

        TS = "Unit ID (this unit)- can be used to identify the Callbox in an NXDN System, and" & vbCrLf & _
               "also as the caller's ID for receiving an Individual Call or making a Voice Call." & vbCrLf & _
               "It can be set from 1 to 65,519."
        ToolTip1.SetToolTip(rtbGenUnitID, TS)

        TS = "TX RAN (Radio Access Number)- The repeater can be programmed for a unique TX RAN code that will " & vbCrLf & _
                "be used to mute unwanted communications, and provide the user smoother communications, (0 to 63)." & vbCrLf &
                "Other manufacturers refer to RAN codes differently e.g." & vbCrLf & """0"" is same as ""None"" or ""1"" is same as ""01""."
        ToolTip1.SetToolTip(cmbTXRAN, TS)

        TS = "The repeaters Destination ID can be programmed from 1-65,519, or set to" & vbCrLf &
                "65,535 for All Call."
        ToolTip1.SetToolTip(rtbDESTID, TS)

        TS = "Sets the repeater Call Type to Group."
        ToolTip1.SetToolTip(rbGrp, TS)

        TS = "Sets the repeater Call Type to Individual."
        ToolTip1.SetToolTip(rbID, TS)

        TS = "When checked the repeater will Repeat ALL NXDN traffic on the channel. When" & vbCrLf &
                "Un-checked filter pairs are enabled."
        ToolTip1.SetToolTip(cbRepeatAll, TS)

        TS = "Enables or Disables the TX/RX filter pair."
        ' Only filter pairs 1 to 9 have enable checkboxes here, while the RAN combos that follow
        ' run from 0 to 9.
        ToolTip1.SetToolTip(chkFilterPair_1, TS)
        ToolTip1.SetToolTip(chkFilterPair_2, TS)
        ToolTip1.SetToolTip(chkFilterPair_3, TS)
        ToolTip1.SetToolTip(chkFilterPair_4, TS)
        ToolTip1.SetToolTip(chkFilterPair_5, TS)
        ToolTip1.SetToolTip(chkFilterPair_6, TS)
        ToolTip1.SetToolTip(chkFilterPair_7, TS)
        ToolTip1.SetToolTip(chkFilterPair_8, TS)
        ToolTip1.SetToolTip(chkFilterPair_9, TS)

        TS = "TX RAN (Radio Access Number)- The Filter pair can be programmed for a unique TX RAN " & vbCrLf & _
               "code that will be used to mute unwanted communications through the repeater." & vbCrLf &
                "Other manufacturers refer to RAN codes differently e.g." & vbCrLf & """0"" is same as ""None"" or ""1"" is same as ""01""."
        ToolTip1.SetToolTip(cmbTX_RAN_0, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_1, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_2, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_3, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_4, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_5, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_6, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_7, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_8, TS)
        ToolTip1.SetToolTip(cmbTX_RAN_9, TS)


        TS = "RX RAN (Radio Access Number)- The Filter pair can be programmed for a unique RX RAN" & vbCrLf & _
"code that will be used to mute unwanted communications through the repeater." & vbCrLf &
                "Other manufacturers refer to RAN codes differently e.g." & vbCrLf & """0"" is same as ""None"" or ""1"" is same as ""01""."
        ToolTip1.SetToolTip(cmbRX_RAN_0, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_1, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_2, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_3, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_4, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_5, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_6, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_7, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_8, TS)
        ToolTip1.SetToolTip(cmbRX_RAN_9, TS)

        TS = "Switch between Analog and NXDN 1031 Mode."
        ToolTip1.SetToolTip(btnAlignmentMode, TS)

        ' Each of these tooltips is built from the control's Tag by ParseFieldMinMax2, so the Tag
        ' must stay in the form that function parses.
        ToolTip1.SetToolTip(rtbTXFreqTrim, ParseFieldMinMax2(rtbTXFreqTrim.Tag))
        ToolTip1.SetToolTip(rtbRXFreqTrim1, ParseFieldMinMax2(rtbRXFreqTrim1.Tag))
        ToolTip1.SetToolTip(rtbPwrTblPot, ParseFieldMinMax2(rtbPwrTblPot.Tag))
        ToolTip1.SetToolTip(rtbLowPwrTblPot, ParseFieldMinMax2(rtbLowPwrTblPot.Tag))
        ToolTip1.SetToolTip(rtbDev, ParseFieldMinMax2(rtbDev.Tag))
        ToolTip1.SetToolTip(rtbMODBAL, ParseFieldMinMax2(rtbMODBAL.Tag))

        ToolTip1.SetToolTip(rtbADEVH1, ParseFieldMinMax2(rtbADEVH1.Tag))
        ToolTip1.SetToolTip(rtbABALH, ParseFieldMinMax2(rtbABALH.Tag))
        ToolTip1.SetToolTip(rtbADEVL1, ParseFieldMinMax2(rtbADEVL1.Tag))
        ToolTip1.SetToolTip(rtbABALL1, ParseFieldMinMax2(rtbABALL1.Tag))

        ToolTip1.SetToolTip(rtbSQoff, ParseFieldMinMax2(rtbSQoff.Tag))
        ToolTip1.SetToolTip(rtbSQon, ParseFieldMinMax2(rtbSQon.Tag))

        TS = "Set the Carrier Detect on Calibration."
        ToolTip1.SetToolTip(btCD_CAL_HI, TS)
        TS = "Set the Carrier Detect off Calibration."
        ToolTip1.SetToolTip(btCD_CAL_LOW, TS)

        ToolTip1.SetToolTip(rtbIF_trim, ParseFieldMinMax2(rtbIF_trim.Tag))
        ToolTip1.SetToolTip(rtbMorseCodeTrim, ParseFieldMinMax2(rtbMorseCodeTrim.Tag))
        ToolTip1.SetToolTip(rtbTXFreqTrim, ParseFieldMinMax2(rtbTXFreqTrim.Tag))

    End Sub

    '------------------------ End of tool tips ----------
    Public Sub StartThread()
        ' Each call makes a new DetectUSB, hooks its FoundUSB event, and runs FindPorts on a new
        ' thread; USBThread is overwritten and the earlier thread is neither joined nor stopped.
        Dim USBCheck As New DetectUSB
        AddHandler USBCheck.FoundUSB, AddressOf FoundUSBEventHandler
        USBThread = New Threading.Thread(AddressOf USBCheck.FindPorts)
        USBThread.Start()
    End Sub
    ''' <summary>
    ''' Runs whenever a DetectUSB raises FoundUSB and turns the menus that need a connected repeater
    ''' back on.
    ''' </summary>
    Public Sub FoundUSBEventHandler()
        EnableMenus_wComm()
    End Sub
    ''' <summary>
    ''' DBT_DEVNODES_CHANGED (&amp;H7) means only that the device tree changed, with no device
    ''' named, so the code probes the port again to find out whether the repeater is still there.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const DBT_DEVNODES_CHANGED As Integer = &H7
        If m.Msg = WM_DEVICECHANGE Then
            Select Case m.WParam
                Case DBT_DEVNODES_CHANGED
                    ' A search already in progress is left alone, so device messages during a
                    ' search do not start another one.
                    If Searching4Com = True Then Exit Select
                    ' A False result means closing or reopening the open port threw, and that is
                    ' taken as the repeater being unplugged.
                    If FindUSBPort() = False Then
                        DisableMenusNoComm()
                        ' Leaving the alignment tab and disabling its panel stops alignment work
                        ' on a lost link; the user must read the repeater again before the panel
                        ' is enabled.
                        If tcMain.SelectedTab.Name = "tpAutoAlignment" Then
                            tcMain.SelectedIndex = 0
                            flpAlignment.Enabled = False
                            MsgBox("The repeater has been disconnected while on the alignment forms. All alignment functions have been disabled. To enable alignment functions again, the repeater must be read.", vbOKOnly, "Repeater Disconnected")
                        End If
                        ' A background search starts so the menus come back when the repeater
                        ' reappears; USBComPort is reset to 0, and errors from closing the port
                        ' are ignored because the device may already be gone.
                        StartThread()
                        USBComPort = 0
                        Try
                            SerialPort1.Close()
                        Catch ex As Exception
                        Finally

                        End Try
                    End If
            End Select
        End If
        ' Every message, device change or not, still goes to the base form for normal handling.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Returns True unless closing or reopening an already open port throws; when the port is
    ''' closed, it goes straight to StartThread and returns True.
    ''' </summary>
    Public Function FindUSBPort() As Boolean
        FindUSBPort = True
        ' power on the radio and connect the usb cable
        If SerialPort1.IsOpen Then
            Try
                SerialPort1.Close()
            Catch ex As Exception
                FindUSBPort = False
                Exit Function
            End Try

            Try
                SerialPort1.Open()
            Catch ex As Exception
                FindUSBPort = False
                Exit Function
            End Try
        End If

        ' Reached when the port was closed or reopened without error. Each call creates a new
        ' DetectUSB and replaces USBThread.
        StartThread()

    End Function

    ''' <summary>
    ''' The alignment tab is abandoned first, so alignment work is not running while firmware is
    ''' being flashed.
    ''' </summary>
    Private Sub UpgradeFirmwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmUpgradeFirmware.Click
        If tcMain.SelectedTab.Name = "tpAutoAlignment" Then
            tcMain.SelectedIndex = 0
            flpAlignment.Enabled = False
            MsgBox("The repeater is on the alignment forms. To upgrade firmware all alignment functions have been been stopped and disabled. To enable alignment functions again, the repeater must be read.", vbOKOnly, "Alignment Disabled")
        End If
        FlashFirmware_boot_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Sends "7" and reads the hex byte at characters 2 to 3 of Echo, then masks off the top bit.
    ''' Hex and Val then read the hex digits as decimal: "D0" gives 208, And &amp;H7F gives
    ''' &amp;H50, Hex gives "50", and RType becomes 50. Val stops at the first letter, so &amp;H1A
    ''' gives 1.
    ''' </summary>
    Public Sub ReadBootFirmware(ByRef RType As Byte)
        Dim Num As Short
        Dim Text As String
        Dim Length As Short
        Text = "7"
        Length = 7
        SendCommandToRadio(Text, Length, Echo)
        '7D0111A0 bh
        Text = Mid(Echo, 2, 2)
        Num = hex2num(Text)
        RType = CByte(Val(Hex(Num And &H7F)))

    End Sub

    ''' <summary>
    ''' The order is required: the boot loader is pinged, then its type is read into RadioType, and
    ''' only then does the flash handler run, with the menu item passed as the sender.
    ''' </summary>
    Public Sub EnterUpgradeFirmware()
        PingBoot()
        ReadBootFirmware(RadioType)
        FlashFirmware_boot_Click(tsmUpgradeFirmware, New System.EventArgs)
    End Sub

#Region "Help"
    ''' <summary>
    ''' Opens the PDF manual that sits beside the executable; ShellExecute returns 32 or less on
    ''' failure, so any such value is turned into a message.
    ''' </summary>
    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        Dim ErrMessage As String
        Const rc As Short = 32
        Dim result As Integer
        ' This assigns the shared path variable, so other code that reads path sees the
        ' application folder afterwards.
        path = My.Application.Info.DirectoryPath & "\"
        result = StartDoc(path & "PRINERIO-PCPS_Programmer.pdf")
        If result <= rc Then
            Select Case result
                Case SE_ERR_FNF
                    ErrMessage = "'" & "PRINERIO-PCPS_Programmer.pdf" & "' " & "File not found"
                Case SE_ERR_PNF
                    ErrMessage = "Path not found"
                Case SE_ERR_ACCESSDENIED
                    ErrMessage = "Access denied"
                Case SE_ERR_OOM
                    ErrMessage = "Out of memory"
                Case SE_ERR_DLLNOTFOUND
                    ErrMessage = "DLL not found"
                Case SE_ERR_SHARE
                    ErrMessage = "A sharing violation occurred"
                Case SE_ERR_ASSOCINCOMPLETE
                    ErrMessage = "Incomplete or invalid file association"
                Case SE_ERR_DDETIMEOUT
                    ErrMessage = "DDE Time out"
                Case SE_ERR_DDEFAIL
                    ErrMessage = "DDE transaction failed"
                Case SE_ERR_DDEBUSY
                    ErrMessage = "DDE busy"
                Case SE_ERR_NOASSOC
                    ErrMessage = "No association for file extension"
                Case ERROR_BAD_FORMAT
                    ErrMessage = "Invalid EXE file or error in EXE image"
                ' Any other result of 32 or less falls here.
                Case Else : ErrMessage = "Unknown error"
            End Select
            MsgBox(ErrMessage)
        End If
    End Sub
    ''' <summary>
    ''' Opens DocName with the "Open" verb, the desktop window as owner, no parameters and no
    ''' working folder, and returns the raw ShellExecute code for the caller to check.
    ''' </summary>
    Public Function StartDoc(ByRef DocName As String) As Integer
        Dim result As Integer
        result = GetDesktopWindow()
        Return (ShellExecute(result, "Open", DocName, "", "", SW_SHOWNORMAL))
    End Function
#End Region

    ' File menu
    Private Sub OpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmOpenFile.Click
        ' RecallRadioData also returns False when the user cancels; FileCancel keeps that case
        ' silent and shows the error only for real failures.
        If Not RecallRadioData() Then
            If Not FileCancel Then
                MsgBox("Error reading data file...", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File System Error")
            End If
        Else
            ' Only a successful load fills the form, shows the tabs and enables save and print.
            LoadMainFormData()
            tcMain.Visible = True
            tsmSaveFile.Enabled = True
            tsmPageSetup.Enabled = True
            tsmPrint.Enabled = True
            tsmPrintPreview.Enabled = True
        End If
        ' The reading flag is cleared whether or not the load succeeded.
        reading = False
    End Sub

    Private Sub SaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSaveFile.Click
        ' RadioDataToOutbuf forms outBuf from RadioData, once CommitMainData has taken the form's
        ' values into it.
        If Not CommitMainData() Then
            MsgBox("Error saving data from this form...", MsgBoxStyle.OkCancel, "Form System Error")
        ElseIf Not RadioDataToOutbuf(RadioData, RadioType, ModelName, FWRev, MemMapID, inbuf) Then
            MsgBox("Error forming output data...", MsgBoxStyle.OkCancel, "Output Data Error")
        Else
            ' Copies bytes 0 to 240 of the new image into inbuf, so inbuf holds the freshly formed
            ' image before saveRadioData runs.
            For i = 0 To 240
                inbuf(i) = outBuf(i)
            Next
            If Not saveRadioData() Then
                If Not FileCancel Then
                    MsgBox("Error saving data file...", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File System Error")
                End If
            End If
        End If
    End Sub

    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmPrint.Click
        ' CommitMainData is not called here, so values edited on the form but not yet committed do
        ' not reach the printout.
        If Not RadioDataToOutbuf(RadioData, RadioType, ModelName, FWRev, MemMapID, inbuf) Then
            MsgBox("Error forming output data...", MsgBoxStyle.OkCancel, "Output Data Error")
        Else
            PrintRadioData(RadioData)
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once after the close, so no further code in the application runs.
    ''' </summary>
    Private Sub Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Copies the form's fields into RadioData. Every early Exit Function leaves the result at
    ''' False, and so does any runtime error through ErrHandler. Fields assigned before the failing
    ''' check stay changed, so an empty RX frequency still leaves the new TXFreq in RadioData.
    ''' </summary>
    Public Function CommitMainData() As Boolean


        On Error GoTo ErrHandler
        If rtbTxFreq.Text = "" Then
            MsgBox("TX frequency field is empty...", MsgBoxStyle.OkOnly, "Commit Data Error")
            Exit Function
        End If
        RadioData.FreqInfo.TXFreq = rtbTxFreq.Text

        If rtbRxFreq.Text = "" Then
            MsgBox("RX frequency field is empty...", MsgBoxStyle.OkOnly, "Commit Data Error")
            Exit Function
        End If
        RadioData.FreqInfo.RXFreq = rtbRxFreq.Text
        RadioData.ProductID.FirmwareVersion = TxtFirmwareVersion.Text
        RadioData.ProductID.CustomerIDNum = rtbCustID.Text

        RadioData.FeaturesAndOptions.MorseCodeID = UCase(rtbMorseCodeID.Text)
        If rtbIDTXInterval.Text = "" Then
            MsgBox("Morse Code ID time interval is empty...", MsgBoxStyle.OkOnly, "Commit Data Error")
            Exit Function
        End If

        ' The code treats an empty text after RangeCheck as out of range, so the check relies on
        ' RangeCheck clearing the box.
        RangeCheck(rtbIDTXInterval)
        If rtbIDTXInterval.Text = "" Then
            MsgBox("Morse Code ID time interval is out of range", MsgBoxStyle.OkOnly, "Commit Data Error")
            Exit Function
        End If
        ' Val reads only the leading number, so "12x" stores 12.
        RadioData.FeaturesAndOptions.ID_TX_Interval = Val(rtbIDTXInterval.Text)

        If rtbTXTimeOutTimer.Text = "" Then
            MsgBox("Time Out Timer field is empty...", MsgBoxStyle.OkOnly, "Commit Data Error")
            Exit Function
        End If
        RangeCheck(rtbTXTimeOutTimer)
        If rtbTXTimeOutTimer.Text = "" Then
            MsgBox("Time Out Timer field is out of range", MsgBoxStyle.OkOnly, "Commit Data Error")
            Exit Function
        End If
        RadioData.FeaturesAndOptions.TX_Timout = Val(rtbTXTimeOutTimer.Text)

        ' IIf tests CheckState as a number, so Indeterminate counts as checked, just as Checked
        ' does.
        RadioData.FeaturesAndOptions.RepeatAll = IIf(cbRepeatAll.CheckState, True, False)
        RadioData.FeaturesAndOptions.LowVoltMsg = IIf(chkVoiceMsgs.CheckState, True, False)

        ' Pair 0 stores its RAN settings, but no FilterEn(0) is set from the form here.
        RadioData.NXDNPrefs.RXRAN(0) = cmbRX_RAN_0.SelectedIndex

        ' TX index 0 sets the RAN_TX_RX flag and leaves TXRAN as it was; any other index is stored
        ' as the RAN and clears the flag, so index 5 gives TXRAN 5 with the flag False.
        If cmbTX_RAN_0.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(0) = True
        Else
            RadioData.NXDNPrefs.TXRAN(0) = cmbTX_RAN_0.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(0) = False
        End If

        ' Pairs 1 to 9 repeat pair 0's rule and also store their enable checkbox. SelectedIndex is
        ' saved as the RAN value, so the order of items in each combo fixes the number; no
        ' selection stores -1.
        RadioData.NXDNPrefs.RXRAN(1) = cmbRX_RAN_1.SelectedIndex
        If cmbTX_RAN_1.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(1) = True
        Else
            RadioData.NXDNPrefs.TXRAN(1) = cmbTX_RAN_1.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(1) = False
        End If
        RadioData.NXDNPrefs.FilterEn(1) = chkFilterPair_1.Checked

        RadioData.NXDNPrefs.RXRAN(2) = cmbRX_RAN_2.SelectedIndex
        If cmbTX_RAN_2.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(2) = True
        Else
            RadioData.NXDNPrefs.TXRAN(2) = cmbTX_RAN_2.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(2) = False
        End If
        RadioData.NXDNPrefs.FilterEn(2) = chkFilterPair_2.Checked

        RadioData.NXDNPrefs.RXRAN(3) = cmbRX_RAN_3.SelectedIndex
        If cmbTX_RAN_3.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(3) = True
        Else
            RadioData.NXDNPrefs.TXRAN(3) = cmbTX_RAN_3.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(3) = False
        End If
        RadioData.NXDNPrefs.FilterEn(3) = chkFilterPair_3.Checked

        RadioData.NXDNPrefs.RXRAN(4) = cmbRX_RAN_4.SelectedIndex
        If cmbTX_RAN_4.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(4) = True
        Else
            RadioData.NXDNPrefs.TXRAN(4) = cmbTX_RAN_4.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(4) = False
        End If
        RadioData.NXDNPrefs.FilterEn(4) = chkFilterPair_4.Checked

        RadioData.NXDNPrefs.RXRAN(5) = cmbRX_RAN_5.SelectedIndex
        If cmbTX_RAN_5.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(5) = True
        Else
            RadioData.NXDNPrefs.TXRAN(5) = cmbTX_RAN_5.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(5) = False
        End If
        RadioData.NXDNPrefs.FilterEn(5) = chkFilterPair_5.Checked

        RadioData.NXDNPrefs.RXRAN(6) = cmbRX_RAN_6.SelectedIndex
        If cmbTX_RAN_6.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(6) = True
        Else
            RadioData.NXDNPrefs.TXRAN(6) = cmbTX_RAN_6.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(6) = False
        End If
        RadioData.NXDNPrefs.FilterEn(6) = chkFilterPair_6.Checked

        RadioData.NXDNPrefs.RXRAN(7) = cmbRX_RAN_7.SelectedIndex
        If cmbTX_RAN_7.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(7) = True
        Else
            RadioData.NXDNPrefs.TXRAN(7) = cmbTX_RAN_7.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(7) = False
        End If
        RadioData.NXDNPrefs.FilterEn(7) = chkFilterPair_7.Checked

        RadioData.NXDNPrefs.RXRAN(8) = cmbRX_RAN_8.SelectedIndex
        If cmbTX_RAN_8.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(8) = True
        Else
            RadioData.NXDNPrefs.TXRAN(8) = cmbTX_RAN_8.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(8) = False
        End If
        RadioData.NXDNPrefs.FilterEn(8) = chkFilterPair_8.Checked

        RadioData.NXDNPrefs.RXRAN(9) = cmbRX_RAN_9.SelectedIndex
        If cmbTX_RAN_9.SelectedIndex = 0 Then
            RadioData.NXDNPrefs.RAN_TX_RX(9) = True
        Else
            RadioData.NXDNPrefs.TXRAN(9) = cmbTX_RAN_9.SelectedIndex
            RadioData.NXDNPrefs.RAN_TX_RX(9) = False
        End If
        RadioData.NXDNPrefs.FilterEn(9) = chkFilterPair_9.Checked

        ' Unlike the filter pairs, the repeater's TX RAN keeps index 0 as a plain value with no
        ' flag.
        RadioData.NXDNPrefs.TX_RAN = cmbTXRAN.SelectedIndex
        ' DestID is not range-checked here; an empty box gives 0.
        RadioData.NXDNPrefs.DestID = Val(rtbDESTID.Text)

        ' Reached only when every check passed.
        CommitMainData = True
        Exit Function

ErrHandler:
        CommitMainData = False
    End Function

    ''' <summary>
    ''' Programs whatever RadioData already holds, without calling CommitMainData first. The steps
    ''' run in order: a "?" ping, then ListenForModelND to get type, model, revision and memory map,
    ''' then ProgramRadio with those values.
    ''' </summary>
    Private Sub Program_Radio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmProgram_Repeater.Click

        Dim Model As String = ""
        Cursor = Cursors.WaitCursor
        Me.Refresh()

        Dim Rev As Single
        Dim RType As Byte
        Dim MemoryMapID As Short

        ' Sanity Check.  Do we really have a radio?
        ' Ping the radio, if no response, alert the user, otherwise continue.
        SendCommandToRadio("?", 2, Echo)
        ' The ping passes if the reply contains "?" anywhere in Echo.
        If InStr(Echo, "?") = 0 Then
            Cursor = Cursors.Default
            MsgBox("App ping failed")
        ElseIf Not ListenForModelND(RType, Model, Rev, MemoryMapID) Then
            Cursor = Cursors.Default
            Beep()
            MsgBox("Repeater is not detected!", MsgBoxStyle.Critical, "No Repeater!")

            ' The form is brought back to the front after the error message closes.
            Me.BringToFront()
        Else
            LabelStatus.Text = "Programming Repeater"
            FrameStatus.Visible = True
            ' The form is made taller so the status frame fits while programming runs, then set
            ' back to 540.
            Me.Height = 600
            Call ProgramRadio(RadioData, RType, Model, Rev, MemoryMapID)
            FrameStatus.Visible = False
            Me.Height = 540
            ' "*04" is sent after every ProgramRadio call; because of Call, any result that
            ' ProgramRadio returns is discarded, so the command goes out whatever the outcome.
            SendCommandToRadio("*04", 3, Echo)
            Cursor = Cursors.Default
            Me.Refresh()
        End If
    End Sub

End Class
