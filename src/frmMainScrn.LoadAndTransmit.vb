' Handles the main form's startup, keyboard shortcuts, shutdown and the switch between transmit
' and receive on the connected radio. On load it hides debug-only controls unless debugEn is set,
' makes sure the MyPath folder exists, initializes the radio data, sets the default connection and
' radio type, disables the communication menus and starts the background thread. The red back
' colour of btnTransmit is the state that records transmit mode, and both button handlers test it.
' Clicking Transmit while it is red passes control to btnReceive_Click. Radio commands go through
' SendCommandToRadio with the Echo setting.
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic.MsgBoxResult
Imports Microsoft.VisualBasic.MsgBoxStyle
Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    Private Sub FrmMainScrn_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Without debugEn, the tab at index 2 and the usage, defaults and ToolStripMenuItem1
        ' entries are hidden. In debug mode only alignwarn is cleared.
        If Not debugEn Then
            tcMain.Controls.Remove(tcMain.TabPages.Item(2))
            btnClearUsage.Visible = False
            LoadDefaltsToolStripMenuItem.Visible = False
            ToolStripMenuItem1.Visible = False
        Else
            alignwarn = False
        End If

        ' The Try has no Catch, so an error while creating the folder still leaves this handler.
        Try
            If Not Directory.Exists(MyPath) Then
                Directory.CreateDirectory(MyPath)
            End If
        Finally
        End Try

        Types.RadioData.Initialize()

        Initializing = True
        ConnType = 1
        RadioType = 20
        DisableMenusNoComm()
        ' This is set before StartThread, so code on another thread can touch controls without
        ' raising InvalidOperationException.
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        StartThread()
        If My.Application.Info.Version.MinorRevision > 0 Then
            Text = Application.ProductName & " ver: " &
                Application.ProductVersion & " Beta"
        Else
            Text = Application.ProductName & " ver: " & My.Application.Info.Version.Major &
                "." & My.Application.Info.Version.Minor & "." &
                My.Application.Info.Version.Build

        End If
        TxtFirmwareVersion.Enabled = False
        Initializing = False

        Height = 540
        tsmChangePassword.Enabled = False

        tcMain.Visible = False
        pnlTerminal.Visible = False
    End Sub

    Private Sub FrmMainScrn_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData keeps the modifier flags above bit 16, so dividing gives Shift=1, Control=2 and
        ' Alt=4. That makes 5 mean Shift+Alt.
        Dim KeyState As Short = eventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.F1 Then '<F1>
            mnuHelp_Click(mnuHelp, New System.EventArgs())
        ElseIf KeyCode = System.Windows.Forms.Keys.F12 And KeyState = 5 Then '<Shift><Alt><F12>
            AnyFreq = True
        End If

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MsgBox("Do you really want to exit the application?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Text) = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub

        End If
        ' When disconnected there is no port to close, so USBComPort is reset to -1 instead. When
        ' connected, "*00" is sent before the port closes, and any error from Close is ignored.
        If lblComStatus.Text = "Dis-Connected" Then
            USBComPort = -1
            Application.DoEvents()
        Else
            SendChar("*00" & vbCrLf, 0, 100, Echo)
            Try
                SerialPort1.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub btnTransmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransmit.Click
        'Puts the radio into transmit
        Me.Cursor = Cursors.WaitCursor
        ' If the button is already red, a second click acts as Receive.
        If btnTransmit.BackColor <> Color.Red Then
            btnTransmit.BackColor = Color.Red
            Thread.Sleep(300)
            If tcMain.SelectedTab.Name = "tpAutoAlignment" Then
                If pnlFreqAlign.Visible Then
                    ' While transmitting in frequency alignment, only the TX trim group is usable.
                    ' btnReceive_Click reverses this.
                    If rbczero1.Checked Or rbCplus1.Checked Or rbCminus1.Checked Or rbCentrFreq.Checked Then
                        gbTxTrim1.Enabled = True
                        gbRxTrim1.Enabled = False
                    End If
                ElseIf pnlDevBalAlign.Visible Then
                Else
                    If pnlMisc.Visible Then
                        If rbCWID_Lvl.Checked Then
                            btnSettingCWIDAmplitude1.PerformClick()
                        End If
                    End If
                End If
            End If
            ' "*13" is sent after the panels are adjusted. The power pot value then follows as two
            ' hex digits: "*46" for high power, "*47" for low power.
            SendCommandToRadio("*13", 8, Echo)
            If tcMain.SelectedTab.Name = "tpAutoAlignment" Then
                If pnlFreqAlign.Visible Then
                    If rbHighPower.Checked Then
                        SendCommandToRadio("*46" & formattedHexint(rtbPwrTblPot.Text, 2), 12, Echo)

                    ElseIf rbLowPower.Checked Then
                        SendCommandToRadio("*47" & formattedHexint(rtbLowPwrTblPot.Text, 2), 12, Echo)

                    End If
                End If
            End If

        Else
            btnReceive_Click(sender, e)
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceive.Click
        ' If the radio is not in transmit, nothing is sent.
        If btnTransmit.BackColor = Color.Red Then
            btnTransmit.BackColor = SystemColors.ControlLight
            If tcMain.SelectedTab.Name = "tpAutoAlignment" Then
                If pnlFreqAlign.Visible Then
                    If rbczero1.Checked Or rbCplus1.Checked Or rbCminus1.Checked Or rbCentrFreq.Checked Then
                        gbTxTrim1.Enabled = False
                        gbRxTrim1.Enabled = True
                    End If
                Else
                    If rbCWID_Lvl.Checked Then
                        btnSettingCWIDAmplitude1.PerformClick()
                    End If
                End If
            End If
            SendCommandToRadio("*14", 8, Echo)
        End If
    End Sub

    Private Sub btnSaveAlignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAlignment.Click
        ' Saving the alignment runs the same handler as programming the radio, using the same
        ' sender and arguments.
        Program_Radio_Click(sender, e)
    End Sub
End Class
