''' <summary>
''' Checks setting, asking for and clearing the repeater password. Answer returns a dialog handler
''' for Ui.Dialogs that fills the password dialog and presses Enter, so every step goes through the
''' program's own dialogs. After each Save Alignment, the test reads the repeater image to see what
''' was stored.
''' </summary>
Public Class PasswordTests
    ''' <summary>
    ''' Types a password into the password dialog's focused control, then Enter through the form's
    ''' key handling, which presses OK and leaves the focus there; any message box is closed with OK.
    ''' </summary>
    Private Shared Function Answer(ByVal password As String) As Action(Of Form)
        Return Sub(dialog)
                   If TypeOf dialog Is diaPassword Then
                       Dim focused = dialog.ActiveControl
                       If TypeOf focused Is TextBox Then focused.Text = password
                       ' &H100 is WM_KEYDOWN. PreProcessMessage sends it through the form's
                       ' dialog-key handling, as a real Enter key would.
                       focused.PreProcessMessage(Message.Create(focused.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
                   Else
                       dialog.DialogResult = DialogResult.OK
                   End If
               End Sub
    End Function

    <Fact>
    Sub AChangedPasswordIsAskedForOnReadAndOpen()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   ' A three-character password is refused with this message.
                   Assert.Contains("Change Password: The password must be six characters, or none for no password.",
                                   Ui.Dialogs(Sub() form.tsmChangePassword.PerformClick(), Answer("abc")))
                   Ui.Dialogs(Sub() form.tsmChangePassword.PerformClick(), Answer("abc123"))
                   Ui.Dialogs(Sub() form.btnSaveAlignment.PerformClick())
                   ' The image is hex, so "abc123" is stored as its ASCII bytes 616263313233,
                   ' starting at character 201, which is byte 100.
                   Assert.StartsWith(BitConverter.ToString(Text.Encoding.ASCII.GetBytes("abc123")).Replace("-", ""), Mid(Repeater.State("image"), 201))

                   ' Clearing the remembered passwords makes the next read ask again.
                   LastPW = "" : StoredPW = ""
                   form.rtbTxFreq.Text = ""
                   ' A wrong password leaves the form unfilled, so the emptied TX frequency stays
                   ' empty.
                   Dim seen = Ui.Dialogs(Sub() form.btnReadRadio.PerformClick(), Answer("abc999"))
                   Assert.Contains("Password: ", seen)
                   Assert.Equal("", form.rtbTxFreq.Text)
                   Ui.Dialogs(Sub() form.btnReadRadio.PerformClick(), Answer("abc123"))
                   Assert.Equal("451.000000", form.rtbTxFreq.Text)

                   Dim file = IO.Path.GetFullPath("password.rdf")
                   IO.File.Delete(file)
                   Ui.Dialogs(Sub() form.tsmSaveFile.PerformClick(), Ui.ChooseFile(file))
                   form.rtbTxFreq.Text = ""
                   seen = Ui.Dialogs(Sub() form.tsmOpenFile.PerformClick(),
                                     Sub(dialog) If TypeOf dialog Is diaPassword Then Answer("abc123")(dialog) Else Ui.ChooseFile(file)(dialog))
                   Assert.Contains("Password: ", seen)
                   Assert.Equal("451.000000", form.rtbTxFreq.Text)

                   Ui.Dialogs(Sub() form.tsmChangePassword.PerformClick(), Answer(""))
                   Ui.Dialogs(Sub() form.btnSaveAlignment.PerformClick())
                   ' An empty password is stored as six FF bytes in the same place.
                   Assert.StartsWith("FFFFFFFFFFFF", Mid(Repeater.State("image"), 201))
               End Sub)
    End Sub
End Class
