''' <summary>
''' Checks how the main form's entry boxes commit or refuse typed values. Ui.Type raises Enter and
''' KeyPress as a user would, so the form's own key handlers decide what is kept. The tests then
''' check the box, the summary labels and the RadioData fields. The last test also shows that a
''' field that can't be committed blocks a save, and that opening the saved file restores the filter
''' pairs and Repeat All.
''' </summary>
Public Class FieldTests
    <Fact>
    Sub EnterKeepsAGoodValueAndPutsBackARejectedOne()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.rtbGenUnitID.Text = "100"
                   ' Without replace, the typing goes after the existing text, so "100" plus "7"
                   ' gives "1007". Enter commits it and also updates the source ID label.
                   Ui.Type(form.rtbGenUnitID, "7" & vbCr)
                   Assert.Equal("1007", form.rtbGenUnitID.Text)
                   Assert.Equal("1007", form.lblSrcID.Text)
                   ' With replace, the box is emptied first. "70000" is refused on Enter, and the
                   ' last committed "1007" comes back.
                   Ui.Type(form.rtbGenUnitID, "70000" & vbCr, True)
                   Assert.Equal("1007", form.rtbGenUnitID.Text)
                   ' Escape drops the typed "5" and leaves the committed text.
                   Ui.Type(form.rtbGenUnitID, "5" & ChrW(27))
                   Assert.Equal("1007", form.rtbGenUnitID.Text)

                   ' An emptied timer and one past its range both get the entered value back.
                   Dim timeout = form.rtbTXTimeOutTimer.Text
                   Ui.Type(form.rtbTXTimeOutTimer, vbCr, True)
                   Assert.Equal(timeout, form.rtbTXTimeOutTimer.Text)
                   Ui.Type(form.rtbTXTimeOutTimer, "9999" & vbCr, True)
                   Assert.Equal(timeout, form.rtbTXTimeOutTimer.Text)
                   ' Pasted text that is no number clears the destination ID.
                   Ui.Raise(form.rtbDESTID, "Enter", EventArgs.Empty)
                   form.rtbDESTID.Text = "abc"
                   Ui.Raise(form.rtbDESTID, "Leave", EventArgs.Empty)
                   Assert.Equal("", form.rtbDESTID.Text)
                   ' A valid ID is put back so later tests on the shared form start from a
                   ' committed value.
                   form.rtbDESTID.Text = "65535"
               End Sub)
    End Sub

    <Fact>
    Sub EnterInTheReceiveFrequencySetsOnlyTheReceiveFrequency()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   Dim tx = RadioData.FreqInfo.TXFreq
                   ' The typed digits 4565 come out as 456.500000 both in RadioData and in the
                   ' summary label.
                   Ui.Type(form.rtbRxFreq, "4565" & vbCr, True)
                   Assert.Equal("456.500000", RadioData.FreqInfo.RXFreq)
                   Assert.Equal("456.500000", form.lblSUM_RxFreq.Text)
                   ' The transmit frequency noted before typing must be unchanged.
                   Assert.Equal(tx, RadioData.FreqInfo.TXFreq)
               End Sub)
    End Sub

    <Fact>
    Sub FilterPairsFollowRepeatAllAndTheirChecksThroughSaveAndOpen()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.cbRepeatAll.Checked = True
                   Assert.False(form.tlpMain_Filter.Enabled)
                   form.cbRepeatAll.Checked = False
                   form.chkFilterPair_3.Checked = True
                   ' Checking pair 3 enables only pair 3's RAN boxes, so pair 4 stays disabled.
                   Assert.True(form.tlpMain_Filter.Enabled And form.cmbRX_RAN_3.Enabled And form.cmbTX_RAN_3.Enabled)
                   Assert.False(form.cmbRX_RAN_4.Enabled)
                   Assert.True(RadioData.NXDNPrefs.FilterEn(3))

                   Dim file = IO.Path.GetFullPath("pairs.rdf")
                   IO.File.Delete(file)
                   ' A field the form can't commit stops the save.
                   Dim timeout = form.rtbTXTimeOutTimer.Text
                   form.rtbTXTimeOutTimer.Text = ""
                   ' The empty field is caught at commit, before anything is written, so no file
                   ' exists afterwards.
                   Assert.Contains("Commit Data Error: Time Out Timer field is empty...", Ui.Dialogs(Sub() form.tsmSaveFile.PerformClick(), Ui.ChooseFile(file)))
                   Assert.False(IO.File.Exists(file))
                   form.rtbTXTimeOutTimer.Text = timeout
                   Ui.Dialogs(Sub() form.tsmSaveFile.PerformClick(), Ui.ChooseFile(file))
                   ' These are flipped after saving, so the checks after opening show the file's
                   ' values and not the form's.
                   form.chkFilterPair_3.Checked = False
                   form.cbRepeatAll.Checked = True
                   ' The saved file opens while it can't be written.
                   Dim locked = Process.Start("chattr", "+i " & file)
                   locked.WaitForExit()
                   Assert.Equal(0, locked.ExitCode)
                   Try
                       Ui.Dialogs(Sub() form.tsmOpenFile.PerformClick(), Ui.ChooseFile(file))
                   Finally
                       Process.Start("chattr", "-i " & file).WaitForExit()
                   End Try
                   Assert.False(form.cbRepeatAll.Checked)
                   Assert.True(form.chkFilterPair_3.Checked And form.cmbRX_RAN_3.Enabled)
                   Assert.False(form.lblSUM_RepeatAll.Visible Or form.chkFilterPair_4.Checked)
               End Sub)
    End Sub
End Class
