Public Class AlignmentTests
    <Fact>
    Sub EachPanelSendsItsStepAndATypedTrimReachesTheRepeater()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.tcMain.SelectedTab = form.tpAutoAlignment
                   form.btnFrequency.PerformClick()
                   Assert.True(form.pnlFreqAlign.Visible)
                   form.rbCplus1.Checked = True
                   Assert.Contains("CHANNEL=1 PATTERN=6", Repeater.State("live"))
                   Ui.Type(form.rtbRXFreqTrim1, "-7" & vbCr, True)
                   Assert.Contains("RXTRIM=-7", Repeater.State("live"))
                   Assert.Equal("-7", form.lblSUM_RxCplus.Text)
                   Ui.Type(form.rtbTXFreqTrim, "-3" & vbCr, True)
                   Assert.Equal("-3", form.rtbTXFreqTrim.Text)

                   form.btnDevBal.PerformClick()
                   form.rbAutoDevU1.Checked = True
                   Assert.Contains("CHANNEL=5 PATTERN=5", Repeater.State("live"))

                   form.btnFrequency.PerformClick()
                   form.rbHighPower.Checked = True
                   Ui.Raise(form.hsPwrTblPot, "Scroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 60, 70))
                   Assert.Contains("POWER=70", Repeater.State("live"))
                   Assert.Equal("70", form.lblSUM_TxPower.Text)

                   form.btnCD_Cal.PerformClick()
                   form.btCD_CAL_HI.PerformClick()
                   Assert.Equal(CStr(4095 - 3 * 1100), form.lblHiCal.Text)

                   form.btnMisc.PerformClick()
                   Ui.Type(form.rtbIF_trim, "-5" & vbCr, True)
                   Assert.Contains("IFTRIM=-5", Repeater.State("live"))
                   Assert.Equal("-5", form.lblSUM_IFtrim.Text)
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub

    <Fact>
    Sub FactoryTuningPutsBackTheSavedCopyAndSaysWhenThereIsNone()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   ' A repeater with no saved copy.
                   form.SerialPort1.Close()
                   Repeater.Stop()
                   Repeater.Start()
                   Ui.Dialogs(Sub() form.btnReadRadio.PerformClick())
                   form.tcMain.SelectedTab = form.tpAutoAlignment
                   Assert.Contains("CYMEREX: Factory defaults are corrupt. No changes have been made.", Ui.Dialogs(Sub() form.btnRecallAux.PerformClick()))

                   form.tcMain.SelectedTab = form.tpDebug
                   ' The saved copy clones the image while byte 160 still holds the default 60.
                   ' Recall copies bytes 152 to 165 back, so after power is set to 90 the recall
                   ' restores 60.
                   form.btnSave2Aux.PerformClick()
                   form.tcMain.SelectedTab = form.tpAutoAlignment
                   form.btnFrequency.PerformClick()
                   form.rbHighPower.Checked = True
                   Ui.Raise(form.hsPwrTblPot, "Scroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 60, 90))
                   Assert.Contains("POWER=90", Repeater.State("live"))
                   Assert.Contains("CYMEREX: Reset complete.", Ui.Dialogs(Sub() form.btnRecallAux.PerformClick()))
                   Assert.Contains("POWER=60", Repeater.State("live"))
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub

    <Fact>
    Sub TagRangesBoundWhatABoxAccepts()
        ' With tag "D|-125|-70|", the bounds -125 and -70 are inclusive: -70 passes, while -69 and
        ' -126 fail. An empty tag sets no bound, so any text passes.
        Dim box As New RichTextBox With {.Tag = "D|-125|-70|", .Text = "-70"}
        Assert.True(Types.Range.CompareMinMax(box))
        box.Text = "-69"
        Assert.False(Types.Range.CompareMinMax(box))
        box.Text = "-126"
        Assert.False(Types.Range.CompareMinMax(box))
        box.Tag = ""
        Assert.True(Types.Range.CompareMinMax(box))
    End Sub
End Class
