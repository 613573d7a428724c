''' <summary>
''' The low voltage warning message: loads a voice .SREC file into the repeater's AT25 through
''' Process_srec_for_AT25.
''' </summary>
Public Class diaRecPlayMsgs
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnLoadVoice As System.Windows.Forms.Button
    Friend WithEvents Close_Button As System.Windows.Forms.Button
    ''' <summary>
    ''' The filter offers only .SREC files, starting in the program's folder.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    Public Sub New()
        btnLoadVoice = New System.Windows.Forms.Button()
        Close_Button = New System.Windows.Forms.Button()
        OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        SuspendLayout()
        btnLoadVoice.Location = New System.Drawing.Point(12, 12)
        btnLoadVoice.Name = "btnLoadVoice"
        btnLoadVoice.Size = New System.Drawing.Size(200, 23)
        btnLoadVoice.Text = "Load Voice Message File..."
        ' Close and Escape both close the dialog with Cancel. The form has no OK result.
        Close_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close_Button.Location = New System.Drawing.Point(137, 45)
        Close_Button.Name = "Close_Button"
        Close_Button.Text = "Close"
        OpenFileDialog1.Filter = "Voice message (*.SREC)|*.SREC"
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        CancelButton = Close_Button
        ClientSize = New System.Drawing.Size(224, 80)
        Controls.AddRange(New System.Windows.Forms.Control() {btnLoadVoice, Close_Button})
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "diaRecPlayMsgs"
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Text = "Low Voltage Warning Message"
        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Nothing closes the dialog after a load, so several files can be loaded one after another
    ''' while it stays open.
    ''' </summary>
    Private Sub btnLoadVoice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadVoice.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' FileName is the full path of the chosen file. Cancelling the file dialog skips the
            ' load entirely.
            Process_srec_for_AT25(OpenFileDialog1.FileName)
        End If
    End Sub
End Class
