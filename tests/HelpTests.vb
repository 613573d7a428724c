''' <summary>
''' Checks three help paths. The alignment help window follows the chosen alignment step. The Help
''' menu opens the manual through xdg-open. The Record/Play dialog loads a voice file into the
''' repeater. The help window is the default frmHelp instance, so the test reads its text box and
''' picture directly while the main form's buttons change what it shows.
''' </summary>
Public Class HelpTests
    <Fact>
    Sub HelpShowsTheTextOfTheChosenAlignmentStep()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.tcMain.SelectedTab = form.tpAutoAlignment
                   form.btnFrequency.PerformClick()
                   form.btnTuneHelp.PerformClick()
                   Dim help = CYMEREX.My.MyProject.Forms.frmHelp
                   Assert.True(help.Visible)
                   ' Unchecking and then checking raises CheckedChanged even if the button was
                   ' already checked, so the help text is refreshed.
                   form.rbczero1.Checked = False
                   form.rbczero1.Checked = True
                   Assert.Contains("Adjusting the TX frequency alignment", help.rtbFactoryAlignHelp.Text)
                   form.btnMisc.PerformClick()
                   form.rbCWID_Lvl.Checked = True
                   form.rbIF_Trim.Checked = True
                   Assert.Contains("Adjusting the IF Trim", help.rtbFactoryAlignHelp.Text)
                   Assert.True(help.PictureBox1.Visible)
                   form.btnCD_Cal.PerformClick()
                   Assert.Contains("Carrier Detect On level of -110 dbm", help.rtbFactoryAlignHelp.Text)
                   ' The carrier-detect calibration text comes without the picture, so the picture
                   ' is hidden again.
                   Assert.False(help.PictureBox1.Visible)
                   help.Close()
                   ' Closing leaves the window neither visible nor disposed.
                   Assert.False(help.Visible Or help.IsDisposed)
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub

    <Fact>
    Sub HelpOpensTheManual()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   ' A script named xdg-open is written to the current folder, which is put first
                   ' on PATH. The script records the path it is given in opened.txt instead of
                   ' opening a viewer.
                   IO.File.WriteAllText("xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > opened.txt" & vbLf)
                   Process.Start("chmod", "+x xdg-open").WaitForExit()
                   IO.File.Delete("opened.txt")
                   Environment.SetEnvironmentVariable("PATH", Environment.CurrentDirectory & ":" & Environment.GetEnvironmentVariable("PATH"))
                   ' No dialog opens. The opener runs as a separate process, so the test waits for
                   ' its output file.
                   Assert.Empty(Ui.Dialogs(Sub() form.mnuHelp.PerformClick()))
                   Ui.WaitFor(Function() IO.File.Exists("opened.txt"))
                   Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "PRINERIO-PCPS_Programmer.pdf"), IO.File.ReadAllText("opened.txt").Trim())
               End Sub)
    End Sub

    <Fact>
    Sub RecordPlayLoadsAVoiceFileIntoTheRepeater()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   Dim file = IO.Path.GetFullPath("message.SREC")
                   IO.File.WriteAllLines(file, {"S0080000564F49434581", "S10B10000001020304050607C8", "S9031000EC"})
                   form.tcMain.SelectedIndex = 0
                   form.chkVoiceMsgs.Checked = True
                   Assert.True(form.btnRecPlay.Enabled)
                   Dim seen = Ui.Dialogs(Sub() form.btnRecPlay.PerformClick(),
                                         Sub(dialog)
                                             ' The Load Voice click is posted with BeginInvoke, so
                                             ' it runs once the record/play dialog's modal loop is
                                             ' running. The file dialog it opens then falls to the
                                             ' Else branch and gets the chosen file.
                                             If TypeOf dialog Is diaRecPlayMsgs Then
                                                 dialog.BeginInvoke(Sub()
                                                                        DirectCast(dialog, diaRecPlayMsgs).btnLoadVoice.PerformClick()
                                                                        dialog.Close()
                                                                    End Sub)
                                             Else
                                                 Ui.ChooseFile(file)(dialog)
                                             End If
                                         End Sub)
                   Assert.Contains("Successfully flashed File.", String.Join(";", seen))
                   Assert.Equal(String.Join(";", IO.File.ReadAllLines(file)), Repeater.State("voice"))
               End Sub)
    End Sub
End Class
