Partial Module Comm
    ''' <summary>
    ''' Today's date, as RadioDataToOutbuf stamps it into the image.
    ''' </summary>
    Public day, mo, year As Integer

    ''' <summary>
    ''' The Integer form of hex2numDbl: 0 for empty or bad input.
    ''' </summary>
    Public Function hex2num(ByVal hexn As String) As Integer
        Return CInt(hex2numDbl(hexn))
    End Function

    ''' <summary>
    ''' Sends "?" for about 2 seconds of Timer time, as PingRadio does. The boot loader answers
    ''' "!!"; the application answers "??".
    ''' </summary>
    Public Function PingBoot() As Boolean
        Dim StartCheckTime As Double = Timer
        Do
            SendChar("?", 2, 500, Echo)
            If Echo = "!!" Then Return True
        Loop Until Timer >= StartCheckTime + 2
        Return False
    End Function
End Module
