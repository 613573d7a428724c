''' <summary>
''' The repeater's settings as the program holds them, and the range rule of the edit boxes. The
''' byte positions are those of the 241-byte image that InBuftoRadioData and RadioDataToOutbuf
''' decode and encode.
''' </summary>
Public Module Types

    Public Structure t_FeaturesAndOptions
        Public stFlags As Byte
        Public RepeatAll As Boolean
        Public LowVoltMsg As Boolean
        Public TX_Timout As Single
        Public MorseCodeTrim As Single
        Public ID_TX_Interval As Single
        Public MorseCodeID As String
        Public TX_Power_Increment As Integer
        Public Low_TX_Power As Integer
        Public IFTrim As Integer
        Public TX_Power As Integer
    End Structure

    Public Structure t_ReadOnlys
        Public FREQLOWLIM As Long
        Public FREQHILIM As Long
        Public RADFRQL As Integer
        Public RADFRQH As Integer
        Public EEDOMYR As Byte
        Public EEDOMWK As Byte
        Public RMODEL As Byte
    End Structure

    Public Structure t_FreqInfo
        Public AutoBalLow As Integer
        Public AutoBalHigh As Integer
        Public AutoDevLow As Integer
        Public AutoDevHigh As Integer
        Public RxCDoff As Integer
        Public CdLowAdcCounts As Integer
        Public RxCDon As Integer
        Public CdhighAdcCounts As Integer
        Public TxTrim As Integer
        Public RxTrim As Integer
        Public TxCminus As Integer
        Public TxCplus As Integer
        Public RxCminus As Integer
        Public RxCplus As Integer
        Public TXFreq As String
        Public RXFreq As String
        Public Ch0Bal As Integer
        Public Ch0Dev As Integer
        Public Ch0CarrierDetectOn As Single
        Public Ch0CarrierDetectOff As Single
    End Structure

    Public Structure t_ProductID
        Public RadioSerialNum As String
        Public CustomerIDNum As String
        Public FirmwareVersion As String
    End Structure

    Public Structure t_NXDNPrefs
        Public SUID As Integer
        Public RXGroupVoice() As Integer
        Public SQType() As Integer
        Public FilterEn() As Boolean
        Public RXRAN() As Integer
        Public RAN_TX_RX() As Boolean
        Public TXRAN() As Integer
        Public DestID As Integer
        Public TX_RAN As Integer
        Public Call_Type As Integer
    End Structure

    Public Structure t_Hidden
        Public EEDLFW As Long
    End Structure

    Public Structure t_Radio
        Public FeaturesAndOptions As t_FeaturesAndOptions
        Public ReadOnlys As t_ReadOnlys
        Public FreqInfo As t_FreqInfo
        Public ProductID As t_ProductID
        Public NXDNPrefs As t_NXDNPrefs
        Public Hidden As t_Hidden

        ''' <summary>
        ''' Sizes the ten filter pairs, indexed 0..9.
        ''' </summary>
        Public Sub Initialize()
            ReDim NXDNPrefs.RXGroupVoice(9)
            ReDim NXDNPrefs.SQType(9)
            ReDim NXDNPrefs.FilterEn(9)
            ReDim NXDNPrefs.RXRAN(9)
            ReDim NXDNPrefs.RAN_TX_RX(9)
            ReDim NXDNPrefs.TXRAN(9)
        End Sub
    End Structure

    Public RadioData As t_Radio

    Public Class Range
        ''' <summary>
        ''' Reads a Tag of the form "kind|min|max|". Returns False when the Tag has no such range.
        ''' </summary>
        Friend Shared Function ParseFieldMinMax(ByVal tag As Object, ByRef kind As String, ByRef min As Double, ByRef max As Double) As Boolean
            Dim parts() As String
            If tag Is Nothing Then Return False
            parts = Split(CStr(tag), "|")
            If UBound(parts) < 2 OrElse Not IsNumeric(parts(1)) OrElse Not IsNumeric(parts(2)) Then Return False
            kind = parts(0)
            min = Val(parts(1))
            max = Val(parts(2))
            Return True
        End Function

        ''' <summary>
        ''' True when the box's value lies within the range of its Tag, or when the Tag gives none.
        ''' </summary>
        Public Shared Function CompareMinMax(ByVal sender As Object) As Boolean
            Dim kind As String = ""
            Dim min, max As Double
            If Not ParseFieldMinMax(sender.Tag, kind, min, max) Then Return True
            Return Val(sender.Text) >= min And Val(sender.Text) <= max
        End Function
    End Class

End Module
