''' <summary>
''' Another name of the hidden string table ajd.alo (UC_ReportPage0.Designer), with the font its
''' designer gives the controls.
''' </summary>
Public Module mdl_Language
    Public Class lan
        Inherits ajd.alo
        Public Shared ReadOnly Property Font As String = "Microsoft Sans Serif"
    End Class
End Module
