''' <summary>
''' The three panel images of the one-page dive report (PrintDiveReport). The images are not in the
''' first commit: blank placeholders.
''' </summary>
Public Module ReportGraphics
    Public Function LeftPanel() As Bitmap
        Return New Bitmap(16, 16)
    End Function
    Public Function TopRightPanel() As Bitmap
        Return New Bitmap(16, 16)
    End Function
    Public Function BottomRightPanel() As Bitmap
        Return New Bitmap(16, 16)
    End Function
End Module
