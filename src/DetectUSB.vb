' Finds the COM port of a USB device whose ID contains VID_0425&PID_041C by querying WMI, and
' stores the port number in USBComPort. FindPorts repeats the single scan done by FindPorts2 until
' a port is found, then raises FoundUSB. FindPorts2 keeps Searching4Com True while it runs.
Option Explicit On
Imports Microsoft
Imports System.Windows.Forms
Imports System.Management

Public Class DetectUSB
    '********** Event Declaration Section
    Public Event FoundUSB()

    ''' <summary>
    ''' Keeps scanning while USBComPort is 0. The first time elapsedTime exceeds 4, Timer1 is
    ''' stopped and USBnotFoundwarn is set, so that branch runs only once, and the scanning goes on.
    ''' </summary>
    Sub FindPorts()
        USBComPort = 0
        elapsedTime = 0
        frmMainScrn.Timer1.Enabled = True
        Do While USBComPort = 0
            Call FindPorts2()
            If USBComPort > 0 Then Exit Do
            Application.DoEvents()
            If elapsedTime > 4 And USBnotFoundwarn = False Then
                frmMainScrn.Timer1.Enabled = False
                elapsedTime = 0
                USBnotFoundwarn = True
            End If
        Loop
        If USBComPort > 0 Then
            Call Sleep(100)
            RaiseEvent FoundUSB()
        Else
            elapsedTime = 0
        End If
    End Sub


    Private Function FindPorts2() As Boolean
        ' Now run the Query  
        Dim FoundStrings() As String
        Dim thechar As String
        Dim tempstring As String

        Dim sDependent As String
        Dim sCaption As String
        Dim lpos As Integer
        Dim query1 As New System.Management.ManagementObjectSearcher("Select * from Win32_USBControllerDevice")

        Dim Query2 As ManagementObjectSearcher
        Dim Management As ManagementObject
        Dim Ports As ManagementObjectCollection

        FindPorts2 = False
        Searching4Com = True
        For Each mo1 As System.Management.ManagementObject In query1.Get()
            ' Dependent is a WMI reference path. Removing its quotes and taking the text after the
            ' first "=" leaves the PnP device ID, so ...DeviceID="USB\\VID_0425&PID_041C\\X" gives
            ' USB\\VID_0425&PID_041C\\X.
            sDependent = mo1.Properties("Dependent").Value.ToString()
            thechar = Chr(34)
            tempstring = Replace(sDependent, thechar, "")
            FoundStrings = Split(tempstring, "=")
            sDependent = FoundStrings(1)
            If InStr(sDependent, "VID_0425&PID_041C") Then

                Query2 = New ManagementObjectSearcher _
                    ("Select * From Win32_PnPEntity Where DeviceID = '" & sDependent & "'")
                Ports = Query2.Get()

                For Each Management In Ports

                    sCaption = Management("Name").ToString

                    If InStr(sCaption, "COM") Then
                        If InStr(Management("DeviceID").ToString, "USB\VID_0425&PID_041C\") Then
                            FindPorts2 = True
                            ' For a name such as "Serial Port (COM12)", "COM" starts at 14, so
                            ' lpos is 17. The ")" is at 19, so Mid takes 2 characters and
                            ' USBComPort becomes 12.
                            lpos = InStr(sCaption, "COM") + 3
                            USBComPort = CShort(Mid(sCaption, lpos, InStr(sCaption, ")") - lpos))
                            Searching4Com = False

                            Exit Function
                        End If
                    End If
                Next
            End If
        Next
        Searching4Com = False
    End Function
End Class
