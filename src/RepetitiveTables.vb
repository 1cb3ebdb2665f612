''' <summary>
''' Repetitive-dive tables read by UC_DivePlanning (CalcRepetitiveFactor, CalcND_Limit,
''' CalcDecoSI_Norway, CalcDecoPBT_Norway).
''' SAMPLE DATA: the values below only give the arrays the shape the code reads and carry no
''' penalty (factor 1.0, no limit, no residual time). Replace them with the repetitive tables
''' you dive to before any use.
''' </summary>
Public Module RepetitiveTables

    ''' <summary>
    ''' Row 0: the 11 surface-interval limits in minutes, ascending. Rows 1 to 16: the repetitive
    ''' factor of each of the 16 groups for each interval column.
    ''' </summary>
    Public DCIEM_RF(16, 10) As Double

    ''' <summary>
    ''' 14 depth rows: column 0 the depth, columns 1 to 9 the repetitive no-decompression limit for
    ''' the factors 1.1 to 1.9, column 10 for the factor 2.0. 0 means no limit.
    ''' </summary>
    Public DCIEM_ND_METERS(13, 10) As Double
    Public DCIEM_ND_FEET(13, 10) As Double

    ''' <summary>
    ''' 16 group rows by 16 surface-interval limits in minutes; 0 is an empty cell.
    ''' </summary>
    Public NorwegianRepetitiveA(15, 15) As Double

    ''' <summary>
    ''' 16 depth rows: column 0 the depth, column g + 1 the time penalty of group g.
    ''' </summary>
    Public NorwegianRepetitiveB(15, 16) As Double

    Sub New()
        Dim SampleIntervals() As Double = {15, 30, 60, 90, 120, 180, 240, 360, 540, 720, 900}
        For u As Integer = 0 To 10
            DCIEM_RF(0, u) = SampleIntervals(u)
            For g As Integer = 1 To 16
                DCIEM_RF(g, u) = 1.0
            Next
        Next
        For r As Integer = 0 To 13
            DCIEM_ND_METERS(r, 0) = 3 * (r + 1)
            DCIEM_ND_FEET(r, 0) = 10 * (r + 1)
        Next
        For r As Integer = 0 To 15
            NorwegianRepetitiveB(r, 0) = 3 * (r + 1)
        Next
    End Sub

End Module
