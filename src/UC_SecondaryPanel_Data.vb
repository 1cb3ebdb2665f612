''' <summary>
''' One data column of the secondary panel: column 0 holds the global texts, the others one diver's
''' depth, schedule, decompression and status, written by that diver's dive page.
''' </summary>
Public Class UC_SecondaryPanel_Data
    ''' <summary>
    ''' Zero-based diver of this column.
    ''' </summary>
    Public divernbr As Integer
End Class
