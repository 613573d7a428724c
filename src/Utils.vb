''' <summary>
''' Helpers of the edit boxes and the alignment display.
''' </summary>
Public Module Utils

    ''' <summary>
    ''' The alignment channels that SetAlignFreqDisp shows.
    ''' </summary>
    Public Enum EnumRF As Short
        RF_C_Factory = 0
        RF_C_Centre = 1
    End Enum

    ''' <summary>
    ''' Clears the box when its value is outside the range of its Tag, which its caller reports.
    ''' </summary>
    Public Sub RangeCheck(ByVal box As Object)
        If Not Types.Range.CompareMinMax(box) Then box.Text = ""
    End Sub

    ''' <summary>
    ''' The tooltip text of a box's Tag range, or "" when the Tag gives none.
    ''' </summary>
    Public Function ParseFieldMinMax2(ByVal tag As Object) As String
        Dim kind As String = ""
        Dim min, max As Double
        If Not Types.Range.ParseFieldMinMax(tag, kind, min, max) Then Return ""
        Return "Range: " & min & " to " & max
    End Function
End Module
