''' <summary>
''' Checks that Print and Print Preview include the settings and, with Print Usage checked, the
''' radio usage, on the page set up as landscape. Print writes a new file to a PDF folder in the
''' user's home, which pdftotext and pdfinfo then read back. Preview and Report read the form's
''' private reportRows through reflection. These are the rows the last print or preview laid out.
''' </summary>
Public Class PrintTests
    <Fact>
    Sub PrintAndPreviewShowTheSettingsAndUsageOnThePageSetUp()
        Ui.Run(Sub()
                   Dim form = Ui.ReadForm()
                   form.tcMain.SelectedTab = form.tpRadioUsg
                   ' Reading radio usage first fills the usage labels that the report includes.
                   Ui.Dialogs(Sub() form.btnRadioUsage.PerformClick())
                   form.tcMain.SelectedIndex = 0
                   form.cbPrintUsage.Checked = True
                   Ui.Dialogs(Sub() form.tsmPageSetup.PerformClick(),
                              Sub(dialog)
                                  ' The page-setup dialog's controls are found by name, then
                                  ' landscape is chosen and confirmed.
                                  DirectCast(Ui.Controls(dialog).First(Function(c) c.Name = "radio_landscape"), RadioButton).Checked = True
                                  DirectCast(Ui.Controls(dialog).First(Function(c) c.Name = "button_ok"), Button).PerformClick()
                              End Sub)

                   Assert.Contains("451.000000", Preview(form))
                   Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   ' Files already in the folder are noted, so the new PDF can be told apart.
                   Dim before = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder), {})
                   Ui.Dialogs(Sub() form.tsmPrint.PerformClick(),
                              Sub(dialog) Ui.Controls(dialog).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())
                   Ui.WaitFor(Function() IO.Directory.Exists(folder) AndAlso IO.Directory.GetFiles(folder).Except(before).Any(), 30)
                   Threading.Thread.Sleep(1000)
                   Dim pdf = """" & IO.Directory.GetFiles(folder).Except(before).First() & """"
                   Dim printed = Run("pdftotext", "-layout " & pdf & " -")
                   Assert.Contains("451.000000", printed)
                   Assert.Contains(form.lblNumofPTTs.Text, printed)
                   Assert.Contains(form.lblSUM_CarrierDetecton.Text, printed)
                   ' A width greater than the height shows that the landscape setting reached the
                   ' PDF.
                   Assert.Contains("841 x 594", Run("pdfinfo", pdf))

                   before = IO.Directory.GetFiles(folder)
                   Assert.Contains("451.000000", Preview(form))
                   Threading.Thread.Sleep(5000)
                   ' Five seconds pass with no new file, so the preview printed nothing.
                   Assert.Empty(IO.Directory.GetFiles(folder).Except(before))
                   Assert.True(form.PrintDocument1.DefaultPageSettings.Landscape)
                   form.cbPrintUsage.Checked = False
               End Sub)
    End Sub

    ''' <summary>
    ''' The report that Print Preview shows, with its dialog closed again.
    ''' </summary>
    Private Shared Function Preview(ByVal form As frmMainScrn) As String
        Dim shown As String = ""
        Ui.Dialogs(Sub() form.tsmPrintPreview.PerformClick(),
                   Sub(dialog)
                       ' The dialog is closed only once the laid-out rows contain the usage
                       ' section.
                       Ui.WaitFor(Function() Report(form).Contains("Usage"))
                       shown = Report(form)
                       dialog.Close()
                   End Sub)
        Return shown
    End Function

    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As String
        Return Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
    End Function

    ''' <summary>
    ''' The report's rows as the last Print or Preview laid them out.
    ''' </summary>
    Private Shared Function Report(ByVal form As frmMainScrn) As String
        Dim rows = CType(GetType(frmMainScrn).GetField("reportRows", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), List(Of SortedList(Of Integer, String)))
        Return String.Join(vbLf, rows.Select(Function(r) String.Join(" ", r.Values)))
    End Function
End Class
