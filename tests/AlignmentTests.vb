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

                   form.btnDevBal.PerformClick()
                   form.rbAutoDevU1.Checked = True
                   Assert.Contains("CHANNEL=5 PATTERN=5", Repeater.State("live"))

                   form.btnMisc.PerformClick()
                   Ui.Type(form.rtbIF_trim, "-5" & vbCr, True)
                   Assert.Contains("IFTRIM=-5", Repeater.State("live"))
                   Assert.Equal("-5", form.lblSUM_IFtrim.Text)
                   form.tcMain.SelectedIndex = 0
               End Sub)
    End Sub

    <Fact>
    Sub TagRangesBoundWhatABoxAccepts()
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
