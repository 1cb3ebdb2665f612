''' <summary>
''' The numbered texts of the PDF dive report (Frm1_Main.ReportTables), read as Stringhe(n). Only
''' the numbers the report uses hold a text; any other number gives an empty text.
''' </summary>
Public Module StringheTable
    Public ReadOnly Property Stringhe(ByVal index As Integer) As String
        Get
            Select Case index
                ' Extension of the colour-swatch images.
                Case 0 : Return ".png"
                ' Between a data device's type and its name in the chart legend.
                Case 1 : Return ": "
                ' Between a bailout pressure and its unit.
                Case 14 : Return " "
                ' "Page i / n".
                Case 15 : Return " / "
                Case 36 : Return "Bailouts"
                ' After the dive number of a bailout line.
                Case 130 : Return ":"
                ' Between the bailout time and the dive number.
                Case 147 : Return "  Dive "
                Case 59 : Return "Page "
                ' Image key prefix of the data-chart pictures.
                Case 176 : Return "DataChart"
                ' The colour-swatch images beside the program: Swatches/Color1.png ...
                Case 177 : Return "Swatches" & IO.Path.DirectorySeparatorChar & "Color"
                ' Image key suffix of a swatch.
                Case 187 : Return "Swatch"
                ' Font the first column is measured with.
                Case 190 : Return "Times New Roman"
                ' Line break of the comments text.
                Case 191 : Return Environment.NewLine
                ' 46: an empty cell or comment.
                Case Else : Return ""
            End Select
        End Get
    End Property
End Module
