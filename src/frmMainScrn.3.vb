Imports System.IO
Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

#Region "'Buttons'"

    Private Sub btnClearUsage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUsage.Click
        ' Any answer other than OK, including closing the dialog, leaves the file, the labels and
        ' the radio untouched.
        Dim result As Integer = MessageBox.Show("Please confirm you want to CLEAR USAGE totals.", "Confirm Radio Usage Reset", MessageBoxButtons.OKCancel)
        If result = DialogResult.OK Then
            ' If writing the file throws, the catch skips everything after it: the labels keep
            ' their old values and RESETFLASH is never sent to the radio. If only the serial write
            ' fails, the labels already show zeros.
            Try

                Dim dtReset As Date = DateTime.Now.ToUniversalTime
                ' The reset time is stored in UTC and replaces the whole file, so only the latest
                ' reset is kept. The Date is turned into text with the current culture's format,
                ' so a reader must parse it under the same culture. g_RadioInfoDrive is a bare
                ' drive letter, and ":\" is appended here.
                File.WriteAllText(g_RadioInfoDrive & ":\RadioUsageDateTime.txt", dtReset & vbCrLf)

                ' Only the second column of usage labels is zeroed. The other usage labels keep
                ' whatever they last showed.
                lblRadioOnTime2.Text = "00:00:00"
                lblTotal_TX_Time2.Text = "00:00:00"

                lblTimesTurnOn2.Text = "0"
                lblTimesTurnOff2.Text = "0"
                ' This command asks the radio to clear its own stored totals. The label changes
                ' above only affect this screen.
                portALTcom.g_SerialPort.WriteLine("<CA,RESETFLASH>")

            Catch ex As Exception

            End Try
        End If

    End Sub
    Private Sub btnClearEvent_Click(sender As Object, e As EventArgs) Handles btnClearEvent.Click
        Dim result As Integer = MessageBox.Show("Please confirm you want to CLEAR the Event Message Log.", "Confirm Clear Event Log", MessageBoxButtons.OKCancel)
        If result = DialogResult.OK Then
            Try
                ' The on-screen log is cleared first, so it is empty even if deleting the file
                ' then fails.
                rchEventDisplayText.Clear()
                ' File.Delete does not throw when the file is already missing, so clearing twice
                ' is harmless. g_LogFolderPath must end with a path separator because the file
                ' name is appended directly.
                File.Delete(g_LogFolderPath & "MP30_EventLog.txt")
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub btnRadioUsage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRadioUsage.Click
        ' Unlike the two clear buttons, reading stats needs no confirmation because it changes
        ' nothing on the radio.
        GetRadioStats()


    End Sub

#End Region

End Class
