Option Explicit On

''' <summary>
''' Upgrades the repeater's firmware through its boot loader, one S-record at a time.
''' </summary>
Module Flashing_Firmware

    ''' <summary>
    ''' Sends a string to the boot loader one character at a time, each with its echo.
    ''' </summary>
    Public Sub SerialPort1_Write(ByVal sbuffer As String)
        AT25SerialPort1_Write(sbuffer)
    End Sub

    ''' <summary>
    ''' Pass one counts lines for the progress bar; pass two sends each S-record as it stands. The
    ''' first line, the RADIOTYPE line the caller has checked, is not sent. The application is
    ''' sent to its boot loader with *77 first. Returns False when the boot loader does not answer
    ''' or a record draws no echo.
    ''' </summary>
    Public Function UpgradeFirmware(ByVal FileName As String) As Boolean
        Dim lcount, sequence As Integer
        Dim sInputBuffer As String
        UpgradeFirmware = False

        Using file As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileName)
            Do While file.EndOfStream = False
                sInputBuffer = file.ReadLine()
                lcount += 1
            Loop
        End Using

        frmMainScrn.lblStatusBar.Text = "Upgrading repeater firmware"
        frmMainScrn.LabelStatus.Text = "Upgrading Firmware"
        frmMainScrn.ProgressBar.Visible = True
        frmMainScrn.FrameStatus.Visible = True
        frmMainScrn.ProgressBar.Value = 0
        frmMainScrn.Refresh()
        frmMainScrn.Height = 600

        SendCommandToRadio("?", 2, Echo)
        If Echo = "??" Then SendCommandToRadio("*77", 3, Echo)
        If PingBoot() Then
            Using file As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileName)
                file.ReadLine()
                sequence = 1
                UpgradeFirmware = True
                Do While file.EndOfStream = False And UpgradeFirmware
                    frmMainScrn.ProgressBar.Value = Fix((sequence / lcount) * 100)
                    frmMainScrn.ProgressBar.Refresh()
                    sInputBuffer = file.ReadLine()
                    If Left(sInputBuffer, 1) = "S" Then
                        SerialPort1_Write(sInputBuffer)
                        If Echo = "" Then UpgradeFirmware = False
                    End If
                    sequence += 1
                Loop
            End Using
        End If

        frmMainScrn.Cursor = Cursors.Default
        frmMainScrn.ProgressBar.Visible = False
        frmMainScrn.FrameStatus.Visible = False
        frmMainScrn.Height = 540
    End Function
End Module
