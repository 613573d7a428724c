''' <summary>
''' Asks for the repeater's six-character password. OK sets LastPW to what was typed; Cancel
''' leaves it.
''' </summary>
Public Class diaPassword
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typing is capped at six characters and shown masked. OK is not blocked on a shorter or empty
    ''' entry, so LastPW can receive anything from "" up to six characters.
    ''' </summary>
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    Public Sub New()
        txtPassword = New System.Windows.Forms.TextBox()
        lblPassword = New System.Windows.Forms.Label()
        OK_Button = New System.Windows.Forms.Button()
        Cancel_Button = New System.Windows.Forms.Button()
        SuspendLayout()
        lblPassword.AutoSize = True
        lblPassword.Location = New System.Drawing.Point(12, 15)
        lblPassword.Name = "lblPassword"
        lblPassword.Text = "Password:"
        txtPassword.Location = New System.Drawing.Point(80, 12)
        txtPassword.MaxLength = 6
        txtPassword.Name = "txtPassword"
        txtPassword.Size = New System.Drawing.Size(120, 20)
        txtPassword.UseSystemPasswordChar = True
        ' A button with a DialogResult closes the modal dialog after its Click handler has run, so
        ' LastPW is already set when ShowDialog returns OK.
        OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        OK_Button.Location = New System.Drawing.Point(44, 45)
        OK_Button.Name = "OK_Button"
        OK_Button.Text = "OK"
        Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Cancel_Button.Location = New System.Drawing.Point(125, 45)
        Cancel_Button.Name = "Cancel_Button"
        Cancel_Button.Text = "Cancel"
        ' Enter acts as OK and also sets LastPW. Escape acts as Cancel and leaves LastPW
        ' unchanged.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ClientSize = New System.Drawing.Size(214, 80)
        Controls.AddRange(New System.Windows.Forms.Control() {lblPassword, txtPassword, OK_Button, Cancel_Button})
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "diaPassword"
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Text = "Password"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Private Sub diaPassword_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' Clearing the box on each showing keeps the last entry from reappearing. Select puts the
        ' focus in the box so typing starts there.
        If Visible Then
            txtPassword.Clear()
            txtPassword.Select()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' LastPW is set only here, and only from the box's current text.
        LastPW = txtPassword.Text
    End Sub
End Class
