''' <summary>
''' File names, PDF properties and messages of the generic PDF report (Frm1_Main.GenericReport).
''' </summary>
Public Class ProgramData
    Public Shared ReadOnly Property cBlank As String = ""
    Public Shared ReadOnly Property cFilePathSeparator As String = IO.Path.DirectorySeparatorChar
    Public Shared ReadOnly Property cFileUnderscore As String = "_"
    Public Shared ReadOnly Property cFilePdfReport As String = "_Report_Diver"
    Public Shared ReadOnly Property cFilePdfEnd As String = "_Report_EndOfJob"
    Public Shared ReadOnly Property cFilePdf As String = ".pdf"
    ' Image key of the company logo.
    Public Shared ReadOnly Property cFileCoBrand As String = "CoBrand"
    Public Shared ReadOnly Property cPdfCreator As String = "TalneVik"
    Public Shared ReadOnly Property cPdfProducer As String = "TalneVik"
    Public Shared ReadOnly Property cReportTitle As String = "Dive Report"
    Public Shared ReadOnly Property cCatchWriteFailure As String = "The report could not be written."
End Class
