''' <summary>
''' The alignment help window. SetFactoryAlignmentHelpRTB writes the text of the chosen step into
''' rtbFactoryAlignHelp; PictureBox1 holds the J301 probe picture of the IF Trim step.
''' </summary>
Public Class frmHelp
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbFactoryAlignHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Public Sub New()
        rtbFactoryAlignHelp = New System.Windows.Forms.RichTextBox()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        SuspendLayout()
        ' The picture sits over the blank lines that the IF Trim text leaves for it.
        PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox1.Location = New System.Drawing.Point(40, 140)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(300, 150)
        PictureBox1.Visible = False
        rtbFactoryAlignHelp.Dock = System.Windows.Forms.DockStyle.Fill
        rtbFactoryAlignHelp.Name = "rtbFactoryAlignHelp"
        rtbFactoryAlignHelp.ReadOnly = True
        rtbFactoryAlignHelp.BackColor = System.Drawing.SystemColors.Window
        Controls.Add(PictureBox1)
        Controls.Add(rtbFactoryAlignHelp)
        ClientSize = New System.Drawing.Size(520, 480)
        Name = "frmHelp"
        ShowInTaskbar = False
        Text = "Alignment Help"
        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Closing only hides the window, so the text it holds stays for the next Help.
    ''' </summary>
    Private Sub frmHelp_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
