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
    ''' Sends each S-record of the file as it stands, the progress bar counting its lines. The
    ''' first line, the RADIOTYPE line the caller has checked, is not sent. The application is
    ''' sent to its boot loader with *77 first. Returns False when the boot loader does not answer
    ''' or a record draws no echo.
    ''' </summary>
    Public Function UpgradeFirmware(ByVal FileName As String) As Boolean
        Dim lines() As String = System.IO.File.ReadAllLines(FileName)
        Dim sequence As Integer = 1
        UpgradeFirmware = False

        UpdateMessageStatusBarText("Upgrading Firmware", "Upgrading repeater firmware")
        frmMainScrn.ProgressBar.Visible = True
        frmMainScrn.ProgressBar.Value = 0
        SetStatusBar()

        SendCommandToRadio("?", 2, Echo)
        If Echo = "??" Then SendCommandToRadio("*77", 3, Echo)
        If PingBoot() Then
            UpgradeFirmware = True
            Do While sequence < lines.Length And UpgradeFirmware
                frmMainScrn.ProgressBar.Value = Fix((sequence / lines.Length) * 100)
                frmMainScrn.ProgressBar.Refresh()
                If Left(lines(sequence), 1) = "S" Then
                    SerialPort1_Write(lines(sequence))
                    If Echo = "" Then UpgradeFirmware = False
                End If
                sequence += 1
            Loop
        End If

        frmMainScrn.Cursor = Cursors.Default
        frmMainScrn.ProgressBar.Visible = False
        ResetStatusBar()
    End Function
End Module
