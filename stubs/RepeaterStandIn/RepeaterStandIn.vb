' Stand-in for the NXDN repeater on the far end of the USB serial link. It reads the link on
' standard input and answers on standard output (socat joins these to a pseudo-terminal that
' the program opens as COMn), and keeps its settings image, usage counters, firmware and voice
' records in a state file, so they last between runs. While it runs it announces its USB device
' in usb-devices.txt, where the System.Management stand-in finds it.
' Usage: mono RepeaterStandIn.exe COMn statefile
Module RepeaterStandIn
    Const ModelText As String = "PRINERIO-465NX"
    Const DeviceID As String = "USB\VID_0425&PID_041C\RPT0001"

    Private image(240) As Byte
    ' Usage word k (1..20) of the U report; the *01 writes address word k at 4k.
    Private usage(20) As UInteger
    ' The tuning copy saved by *11; Nothing until then.
    Private aux() As Byte
    Private boot As Boolean
    Private firmware As New List(Of String)
    Private firmwareValid As Boolean = True
    Private firmwareCrc As UInteger
    Private badRecord As Boolean
    Private voice As New List(Of String)
    Private revision As String = "1.05"

    Private channel, pattern As Integer
    Private transmitting, cwid, writeMode As Boolean
    Private txSince, onSince As Date
    Private cmd As String = ""
    Private hexData As String = ""
    Private statePath As String
    Private output As Stream

    Sub Main(ByVal args() As String)
        statePath = args(1)
        LoadState()
        onSince = Now
        usage(8) += 1UI
        SaveState()
        File.AppendAllText("usb-devices.txt", DeviceID & "|NXDN Repeater (" & args(0) & ")" & vbLf)
        Dim input As Stream = Console.OpenStandardInput()
        output = Console.OpenStandardOutput()
        Dim b As Integer = input.ReadByte()
        While b >= 0
            Take(ChrW(b))
            b = input.ReadByte()
        End While
        File.WriteAllLines("usb-devices.txt", Array.FindAll(File.ReadAllLines("usb-devices.txt"), Function(l) Not l.StartsWith(DeviceID)))
    End Sub

    Private Sub Send(ByVal text As String)
        Dim bytes(Len(text) - 1) As Byte
        For i As Integer = 0 To Len(text) - 1
            bytes(i) = AscW(text(i)) And &HFF
        Next
        output.Write(bytes, 0, bytes.Length)
        output.Flush()
    End Sub

    ''' <summary>
    ''' One byte from the link. The application echoes every byte twice and sends a command's
    ''' reply with the echo of its last byte; a CR that ends a command is not echoed.
    ''' </summary>
    Private Sub Take(ByVal c As Char)
        If boot Then
            TakeBoot(c)
        ElseIf writeMode Then
            If c = vbCr Then
                writeMode = False
                If Len(hexData) = 480 Then
                    FromHex(hexData).CopyTo(image, 0)
                    SaveState()
                    Send("OK" & vbCrLf)
                Else
                    Send("ER" & vbCrLf)
                End If
            ElseIf Uri.IsHexDigit(c) Then
                hexData &= c
                Send(c & c)
            Else
                writeMode = False
                Take(c)
            End If
        ElseIf cmd = "" Then
            Select Case c
                Case "?"
                    Send("??")
                Case "U"
                    Send("UU" & UsageText(1, 20) & vbCrLf)
                Case "*", "S", "C", "V", "c", "h", "N"
                    cmd = c
                    Send(c & c)
                Case Else
                    Send(c & c)
            End Select
        Else
            TakeMore(c)
        End If
    End Sub

    Private Sub TakeMore(ByVal c As Char)
        Dim need As Integer
        Select Case Left(cmd, 1)
            Case "V", "h", "c"
                If c <> vbCr Then
                    cmd = ""
                    Take(c)
                    Return
                End If
                Select Case cmd
                    Case "V" : Send(revision)
                    Case "h" : Send(StateText() & vbCrLf)
                    Case "c"
                        For k As Integer = 1 To 8
                            usage(k) = 0
                        Next
                        onSince = Now
                        SaveState()
                        Send(UsageText(1, 8))
                End Select
                cmd = ""
            Case "S", "C"
                If c <> "0" Then
                    cmd = ""
                    Take(c)
                    Return
                End If
                cmd &= c
                Send(c & c)
                If Len(cmd) = 3 Then
                    cmd = ""
                    hexData = ""
                    writeMode = True
                End If
            Case "N"
                ' A voice record for the AT25: its count field gives its length, and a header record
                ' starts a new message.
                cmd &= c
                If RecordComplete(cmd) Then
                    If Mid(cmd, 2, 1) = "0" Then voice.Clear()
                    voice.Add("S" & Mid(cmd, 2))
                    SaveState()
                    cmd = ""
                End If
                Send(c & c)
            Case "*"
                cmd &= c
                If Len(cmd) < 3 Then
                    Send(c & c)
                    Return
                End If
                Select Case Mid(cmd, 2, 2)
                    Case "15", "16", "17", "18", "19", "20", "24", "26", "27", "29", "46", "47", "71", "79", "98" : need = 2
                    Case "42", "43" : need = 4
                    Case "44", "45" : need = 5
                    Case "21", "22" : need = 9
                    Case "01", "02", "10", "11" : need = -1
                    Case Else : need = 0
                End Select
                If (need >= 0 And Len(cmd) - 3 < need) Or (need < 0 And c <> vbCr) Then
                    Send(c & c)
                ElseIf c = vbCr Then
                    Send(Execute(Mid(cmd, 2, 2), Mid(cmd, 4, Len(cmd) - 4)))
                    cmd = ""
                Else
                    Send(c & c & Execute(Mid(cmd, 2, 2), Mid(cmd, 4)))
                    cmd = ""
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Carries out a complete *NN command and gives what follows its echo.
    ''' </summary>
    Private Function Execute(ByVal code As String, ByVal args As String) As String
        Dim value As Integer
        If Len(args) >= 2 AndAlso Uri.IsHexDigit(args(0)) AndAlso Uri.IsHexDigit(args(1)) Then value = CInt("&H" & Left(args, 2))
        Execute = vbCrLf
        Select Case code
            Case "00", "04", "77", "99", "42", "43", "79"
                Execute = ""
                Select Case code
                    Case "77" : boot = True
                    Case "99" : image = DefaultImage()
                    Case "42" : PutWord(162, -CInt(args))
                    Case "43" : PutWord(164, -CInt(args))
                    Case "79" : cwid = (args = "01")
                End Select
            Case "07" : Execute = Left(ModelText & Space(20), 20)
            Case "08"
                Execute = ""
                For Each b As Byte In image
                    Execute &= ChrW(b)
                Next
            Case "13"
                If Not transmitting Then txSince = Now
                transmitting = True
                usage(1) += 1UI
            Case "14"
                If transmitting Then usage(7) += CUInt((Now - txSince).TotalSeconds)
                transmitting = False
            Case "78" : Execute = "CWID" & vbCrLf
            Case "17" : channel = CInt(args)
            Case "98" : pattern = CInt(args)
            Case "15" : image(TrimByte(True)) = value
            Case "16" : image(TrimByte(False)) = value
            Case "18" : image(3) = value
            Case "71" : image(132) = value
            Case "46" : image(160) = value
            Case "47" : image(35) = value
            Case "19" : PutWord(152, value)
            Case "20" : PutWord(156, value)
            Case "24", "26"
                image(If(code = "24", 30, 32)) = value
                PutWord(152, AtTxFrequency(image(30), image(32), TxFrequency()))
                Execute = Hex2(image(152))
            Case "27", "29"
                image(If(code = "27", 38, 40)) = value
                PutWord(156, AtTxFrequency(image(38), image(40), TxFrequency()))
                Execute = Hex2(image(156))
            Case "21" : Execute = Hex2(AtTxFrequency(image(30), image(32), Val(args))) & vbCrLf
            Case "22" : Execute = Hex2(AtTxFrequency(image(38), image(40), Val(args))) & vbCrLf
            Case "44", "45"
                ' The ADC counts that the receiver measures at this level.
                value = 4095 - 3 * CInt(Left(args, 4))
                PutWord(If(code = "44", 124, 120), value)
                Execute = Right("0000" & Hex(value), 4)
            Case "01"
                usage(CInt("&H" & Left(args, 4)) \ 4) = CUInt("&H" & Mid(args, 5, 8))
                Execute = "OK"
            Case "02"
                For i As Integer = 0 To (Len(args) - 4) \ 2 - 1
                    image(CInt("&H" & Left(args, 4)) + i) = CByte("&H" & Mid(args, 5 + 2 * i, 2))
                Next
                Execute = "OK" & vbCrLf
            Case "10"
                If aux Is Nothing Then
                    Execute = "NO  " & vbCrLf
                Else
                    CopyTuning(aux, image)
                    Execute = "DONE" & vbCrLf
                End If
            Case "11"
                aux = CType(image.Clone(), Byte())
                Execute = "OK" & vbCrLf
        End Select
        SaveState()
    End Function

    ''' <summary>
    ''' The boot loader: one-character commands echoed once, and firmware S-records taken one
    ''' character at a time. A record whose checksum fails draws no echo for its last character.
    ''' </summary>
    Private Sub TakeBoot(ByVal c As Char)
        If cmd <> "" Then
            cmd &= c
            If RecordComplete(cmd) Then
                Dim good As Boolean = RecordChecksumOk(cmd)
                If Mid(cmd, 2, 1) = "0" Then
                    firmware.Clear()
                    firmwareValid = False
                    badRecord = False
                End If
                If good Then firmware.Add(cmd) Else badRecord = True
                If InStr("789", Mid(cmd, 2, 1)) > 0 Then
                    firmwareValid = Not badRecord
                    firmwareCrc = FirmwareCrc32()
                End If
                cmd = ""
                SaveState()
                If Not good Then Return
            End If
            Send(c)
            Return
        End If
        Select Case c
            Case "?" : Send("!!")
            Case "S"
                cmd = c
                Send(c)
            Case "7" : Send("7D0111A0")
            Case "4" : Send("4" & If(firmwareValid AndAlso FirmwareCrc32() = firmwareCrc, "1", "0") & vbCr)
            Case "5" : Send("5OK")
            Case "8", "9"
                If firmwareValid Then boot = False
                SaveState()
                Send(c & "OK")
            Case Else : Send(c)
        End Select
    End Sub

    ''' <summary>
    ''' True once an S-record has as many characters as its count field gives.
    ''' </summary>
    Private Function RecordComplete(ByVal record As String) As Boolean
        Return Len(record) >= 4 AndAlso Len(record) = 4 + 2 * CInt("&H" & Mid(record, 3, 2))
    End Function

    Private Function RecordChecksumOk(ByVal record As String) As Boolean
        Dim sum As Integer
        For i As Integer = 3 To Len(record) - 1 Step 2
            If Not (Uri.IsHexDigit(record(i - 1)) And Uri.IsHexDigit(record(i))) Then Return False
            sum += CInt("&H" & Mid(record, i, 2))
        Next
        Return (sum And &HFF) = &HFF
    End Function

    Private Function FirmwareCrc32() As UInteger
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each record As String In firmware
            For i As Integer = 5 To Len(record) - 2 Step 2
                crc = crc Xor CUInt("&H" & Mid(record, i, 2))
                For bit As Integer = 1 To 8
                    crc = If((crc And 1UI) = 1UI, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
                Next
            Next
        Next
        Return Not crc
    End Function

    ''' <summary>
    ''' The image byte of the receive trim, or of the transmit trim, of the channel that *17 chose:
    ''' C+ (1), C- (2), or C0's for C0 (3) and any other.
    ''' </summary>
    Private Function TrimByte(ByVal receive As Boolean) As Integer
        Select Case channel
            Case 1 : Return If(receive, 131, 129)
            Case 2 : Return If(receive, 130, 128)
            Case Else : Return If(receive, 127, 126)
        End Select
    End Function

    ''' <summary>
    ''' A value aligned at the two band edges, taken at a frequency in Hz between them.
    ''' </summary>
    Private Function AtTxFrequency(ByVal atLow As Integer, ByVal atHigh As Integer, ByVal hertz As Double) As Integer
        Dim low As Double = Val(Chr(image(24)) & Chr(image(25)) & Chr(image(26)))
        Dim high As Double = Val(Chr(image(27)) & Chr(image(28)) & Chr(image(29)))
        Dim share As Double = If(high > low, (hertz / 1000000.0 - low) / (high - low), 0)
        share = Math.Min(1, Math.Max(0, share))
        Return Math.Min(255, Math.Max(1, CInt(atLow + (atHigh - atLow) * share)))
    End Function

    Private Function TxFrequency() As Double
        Dim text As String = ""
        For i As Integer = 134 To 142
            text &= Chr(image(i))
        Next
        Return Val(text)
    End Function

    Private Sub PutWord(ByVal at As Integer, ByVal value As Integer)
        image(at) = value And &HFF
        image(at + 1) = (value >> 8) And &HFF
    End Sub

    Private Function Hex2(ByVal value As Integer) As String
        Return Right("0" & Hex(value), 2)
    End Function

    Private Sub CopyTuning(ByVal source() As Byte, ByVal target() As Byte)
        For Each range As Integer() In {New Integer() {30, 41}, New Integer() {118, 133}, New Integer() {152, 165}}
            Array.Copy(source, range(0), target, range(0), range(1) - range(0) + 1)
        Next
    End Sub

    Private Function UsageText(ByVal first As Integer, ByVal last As Integer) As String
        usage(6) += CUInt((Now - onSince).TotalSeconds)
        onSince = Now
        UsageText = ""
        For k As Integer = first To last
            UsageText &= Right("0000000" & Hex(usage(k)), 8)
        Next
    End Function

    Private Function StateText() As String
        Return "CHANNEL=" & channel & " PATTERN=" & pattern & " TX=" & transmitting & " CWID=" & cwid &
            " RXTRIM=" & (image(TrimByte(True)) - 128) & " TXTRIM=" & (image(TrimByte(False)) - 128) &
            " IFTRIM=" & (image(132) - 128) & " CWIDLEVEL=" & image(3) & " POWER=" & image(160) & " LOWPOWER=" & image(35) &
            " BALANCE=" & image(152) & " DEVIATION=" & image(156) & " VOICE=" & voice.Count & " FIRMWARE=" & firmware.Count
    End Function

    Private Function DefaultImage() As Byte()
        Dim img(240) As Byte
        Dim put = Sub(at As Integer, text As String)
                      For i As Integer = 0 To Len(text) - 1
                          img(at + i) = Asc(text(i))
                      Next
                  End Sub
        img(2) = 3 : img(3) = 50 : img(4) = 10
        put(5, "WXYZ123 ")
        BitConverter.GetBytes(450000000UI).CopyTo(img, 16)
        BitConverter.GetBytes(470000000UI).CopyTo(img, 20)
        put(24, "450470")
        img(30) = 50 : img(32) = 60 : img(34) = 10 : img(35) = 40 : img(38) = 50 : img(40) = 60
        img(46) = Asc("O")
        put(47, "PX12345678")
        put(96, "2507")
        For i As Integer = 100 To 105
            img(i) = &HFF
        Next
        BitConverter.GetBytes(CShort(-100)).CopyTo(img, 118)
        BitConverter.GetBytes(300US).CopyTo(img, 120)
        BitConverter.GetBytes(CShort(-110)).CopyTo(img, 122)
        BitConverter.GetBytes(200US).CopyTo(img, 124)
        For i As Integer = 126 To 132
            img(i) = 128
        Next
        put(134, "451000000456000000")
        img(152) = 55 : img(156) = 55 : img(160) = 60
        BitConverter.GetBytes(CShort(-1100)).CopyTo(img, 162)
        BitConverter.GetBytes(CShort(-1150)).CopyTo(img, 164)
        img(168) = 100
        For k As Integer = 0 To 9
            img(173 + 6 * k) = 1
            img(174 + 6 * k) = If(k = 0, 1, &H80)
            img(175 + 6 * k) = 1
        Next
        img(230) = &HFF : img(231) = &HFF : img(232) = 1 : img(233) = 2
        Return img
    End Function

    Private Function ToHex(ByVal bytes() As Byte) As String
        Return If(bytes Is Nothing, "", BitConverter.ToString(bytes).Replace("-", ""))
    End Function

    Private Function FromHex(ByVal text As String) As Byte()
        If text = "" Then Return Nothing
        Dim bytes(Len(text) \ 2 - 1) As Byte
        For i As Integer = 0 To bytes.Length - 1
            bytes(i) = CByte("&H" & Mid(text, 2 * i + 1, 2))
        Next
        Return bytes
    End Function

    Private Sub LoadState()
        image = DefaultImage()
        If Not File.Exists(statePath) Then Return
        For Each line As String In File.ReadAllLines(statePath)
            Dim value As String = Mid(line, InStr(line, "=") + 1)
            Select Case Left(line, InStr(line, "=") - 1)
                Case "image" : image = FromHex(value)
                Case "aux" : aux = FromHex(value)
                Case "usage"
                    For k As Integer = 1 To 20
                        usage(k) = CUInt("&H" & Mid(value, 8 * k - 7, 8))
                    Next
                Case "boot" : boot = (value = "1")
                Case "revision" : revision = value
                Case "firmware" : firmware = New List(Of String)(Split(value, ";")) : firmware.Remove("")
                Case "firmwarevalid" : firmwareValid = (value = "1")
                Case "firmwarecrc" : firmwareCrc = CUInt("&H" & value)
                Case "voice" : voice = New List(Of String)(Split(value, ";")) : voice.Remove("")
            End Select
        Next
    End Sub

    Private Sub SaveState()
        File.WriteAllLines(statePath, {
            "image=" & ToHex(image), "aux=" & ToHex(aux), "usage=" & UsageText(1, 20),
            "boot=" & If(boot, "1", "0"), "revision=" & revision,
            "firmware=" & Join(firmware.ToArray(), ";"), "firmwarevalid=" & If(firmwareValid, "1", "0"),
            "firmwarecrc=" & Hex(firmwareCrc), "voice=" & Join(voice.ToArray(), ";"), "live=" & StateText()})
    End Sub
End Module
