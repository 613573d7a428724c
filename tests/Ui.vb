Imports System.Threading

''' <summary>
''' Test helpers: one thread that owns the program's forms, as the program's own UI thread does,
''' the dialogs that open while a job runs, and the repeater stand-in.
''' </summary>
Module Ui
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    ''' <summary>
    ''' Runs a test body on the UI thread, where the default instance frmMainScrn lives, and
    ''' passes on what it throws.
    ''' </summary>
    Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each item In work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' The main form, shown and found connected to the repeater stand-in, with the Debug tab.
    ''' </summary>
    Function MainForm() As frmMainScrn
        Dim form As frmMainScrn = CYMEREX.My.MyProject.Forms.frmMainScrn
        If Not form.Visible Then
            Repeater.Start()
            debugEn = True
            form.Show()
            WaitConnected(form)
        End If
        Return form
    End Function

    ''' <summary>
    ''' Waits until the search thread has run EnableMenus_wComm through: the label is its first
    ''' line and btnClearEvent its last, and the test's own thread may look between the two.
    ''' </summary>
    Sub WaitConnected(ByVal form As frmMainScrn)
        WaitFor(Function() form.lblComStatus.Text = "Connected" And form.btnClearEvent.Enabled)
    End Sub

    ''' <summary>
    ''' The main form after a read of the repeater, which enables editing and alignment.
    ''' </summary>
    Function ReadForm() As frmMainScrn
        Dim form = MainForm()
        If Not read Then Dialogs(Sub() form.btnReadRadio.PerformClick())
        read = True
        Return form
    End Function

    Private read As Boolean

    ''' <summary>
    ''' Raises a control's event as the user would, through its protected On... method.
    ''' </summary>
    Sub Raise(ByVal target As Control, ByVal name As String, ByVal args As EventArgs)
        target.GetType().GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Enters a box and types into it, over its text when replace is set; a key that no handler
    ''' takes goes into the box.
    ''' </summary>
    Sub Type(ByVal box As RichTextBox, ByVal keys As String, Optional ByVal replace As Boolean = False)
        Raise(box, "Enter", EventArgs.Empty)
        If replace Then box.Text = ""
        box.SelectionStart = box.TextLength
        For Each key As Char In keys
            Dim press As New KeyPressEventArgs(key)
            Raise(box, "KeyPress", press)
            If Not press.Handled And press.KeyChar <> vbNullChar And press.KeyChar <> ChrW(27) Then box.SelectedText = press.KeyChar
        Next
    End Sub

    Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim until As Date = Now.AddSeconds(seconds)
        While Not condition() And Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Assert.True(condition(), "condition not met in time")
    End Sub

    ''' <summary>
    ''' Runs a job; each dialog that opens meanwhile is noted by its caption and text and handed to
    ''' answer, or closed with OK. Returns what was noted.
    ''' </summary>
    Function Dialogs(ByVal job As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Using ticker As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler ticker.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If open.Modal And open.Visible And Not handled.Contains(open) Then
                            handled.Add(open)
                            seen.Add(open.Text & ": " & DialogText(open))
                            If answer Is Nothing Then open.DialogResult = DialogResult.OK Else answer(open)
                        End If
                    Next
                End Sub
            ticker.Start()
            job()
        End Using
        Return seen
    End Function

    ''' <summary>
    ''' The message of a message box, which Mono keeps in a field of its form rather than a label.
    ''' </summary>
    Private Function DialogText(ByVal open As Form) As String
        Dim field = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(open)))
    End Function

    ''' <summary>
    ''' Answers a file dialog with a file name, as typed into its name box and confirmed; closes any
    ''' other dialog with OK.
    ''' </summary>
    Function ChooseFile(ByVal path As String) As Action(Of Form)
        Return Sub(open As Form)
                   Dim box = Controls(open).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).FirstOrDefault()
                   If box Is Nothing Then
                       open.DialogResult = DialogResult.OK
                       Return
                   End If
                   box.Text = path
                   Controls(open).OfType(Of Button)().First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
               End Sub
    End Function

    Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function
End Module

''' <summary>
''' The repeater stand-in on COM3 of the test folder, joined by socat, with a fresh state file.
''' </summary>
Module Repeater
    Private link As Process

    Sub Start(Optional ByVal fresh As Boolean = True)
        If link IsNot Nothing Then Return
        If fresh Then IO.File.Delete("repeater.state")
        link = Process.Start(New ProcessStartInfo("socat", "PTY,link=COM3,rawer EXEC:""mono ../../../stubs/RepeaterStandIn/bin/Debug/RepeaterStandIn.exe COM3 repeater.state""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() [Stop]()
        Dim until As Date = Now.AddSeconds(10)
        While Not (IO.File.Exists("COM3") AndAlso IO.File.Exists("usb-devices.txt") AndAlso IO.File.ReadAllText("usb-devices.txt") <> "") And Now < until
            Thread.Sleep(50)
        End While
    End Sub

    Sub [Stop]()
        If link Is Nothing Then Return
        link.Kill()
        link.WaitForExit()
        link = Nothing
        IO.File.Delete("COM3")
        IO.File.WriteAllText("usb-devices.txt", "")
    End Sub

    ''' <summary>
    ''' A line of the stand-in's state file, such as "image" or "voice".
    ''' </summary>
    Function State(ByVal key As String) As String
        Dim line As String = Nothing
        Dim until As Date = Now.AddSeconds(5)
        While line Is Nothing And Now < until
            ' The stand-in may be writing the file just now.
            line = IO.File.ReadAllLines("repeater.state").FirstOrDefault(Function(l) l.StartsWith(key & "="))
        End While
        Return Mid(line, Len(key) + 2)
    End Function
End Module
