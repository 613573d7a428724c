' Stand-in for WMI (System.Management), which Mono does not implement. It answers the two
' queries DetectUSB makes, Win32_USBControllerDevice and Win32_PnPEntity by DeviceID, from the
' USB devices that the repeater stand-in announces: one line "DeviceID|Name" each in the file
' usb-devices.txt in the working folder.
Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(ByVal queryString As String)
            query = queryString
        End Sub

        ''' <summary>
        ''' Unlike WMI, which evaluates the whole WQL query, this stub only looks for the class name
        ''' and a DeviceID = '...' clause by substring and ignores every other clause.
        ''' </summary>
        Public Function [Get]() As ManagementObjectCollection
            Dim found As New List(Of ManagementObject)
            Dim fields() As String
            Dim wanted As String = Nothing
            Dim at As Integer = InStr(query, "DeviceID = '")
            ' A WQL string literal doubles its backslashes.
            If at > 0 Then wanted = Replace(Mid(query, at + 12, InStrRev(query, "'") - at - 12), "\\", "\")
            If IO.File.Exists("usb-devices.txt") Then
                For Each line As String In IO.File.ReadAllLines("usb-devices.txt")
                    fields = Split(line, "|")
                    If UBound(fields) < 1 Then Continue For
                    If InStr(query, "Win32_USBControllerDevice") > 0 Then
                        found.Add(New ManagementObject(New Dictionary(Of String, Object) From {
                            {"Dependent", "\\LOCALHOST\root\cimv2:Win32_PnPEntity.DeviceID=""" & Replace(fields(0), "\", "\\") & """"}}))
                    ElseIf InStr(query, "Win32_PnPEntity") > 0 And (wanted Is Nothing OrElse wanted = fields(0)) Then
                        found.Add(New ManagementObject(New Dictionary(Of String, Object) From {
                            {"DeviceID", fields(0)}, {"Name", fields(1)}}))
                    End If
                Next
            End If
            Return New ManagementObjectCollection(found)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ManagementObject)

        Friend Sub New(ByVal items As IList(Of ManagementObject))
            MyBase.New(items)
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly values As Dictionary(Of String, Object)

        Friend Sub New(ByVal values As Dictionary(Of String, Object))
            Me.values = values
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' An unknown property name throws KeyNotFoundException here, where WMI throws
                ' ManagementException.
                Return values(propertyName)
            End Get
        End Property

        Public ReadOnly Property Properties(ByVal propertyName As String) As PropertyData
            Get
                Return New PropertyData(values(propertyName))
            End Get
        End Property
    End Class

    Public Class PropertyData
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

End Namespace
