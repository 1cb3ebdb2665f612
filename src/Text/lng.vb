''' <summary>
''' Texts of the diver rows of the report page (UC_ReportPage0_Diver). The language codes are
''' compared with the options page's language-box text: French and Spanish are its items the first
''' commit names so (Frm1_Main.Language); Dutch is no item of it. Any other code gets the English texts.
''' </summary>
Public Class lng
    Public Shared ReadOnly Property Lng_Dutch As String = "Dutch"
    Public Shared ReadOnly Property Lng_French As String = ajd.alo.bE
    Public Shared ReadOnly Property Lng_Spanish As String = ajd.alo.bF

    ' Followed by the one-based diver number.
    Public Shared ReadOnly Property Diver_English As String = "Diver "
    Public Shared ReadOnly Property Diver_Dutch As String = "Duiker "
    Public Shared ReadOnly Property Diver_French As String = "Plongeur "
    Public Shared ReadOnly Property Diver_Spanish As String = "Buzo "
    Public Shared ReadOnly Property Tender_English As String = "Tender "
    Public Shared ReadOnly Property Tender_Dutch As String = "Tender "
    Public Shared ReadOnly Property Tender_Spanish As String = "Asistente "

    Public Shared ReadOnly Property Bank1 As String = "Bank 1"
    Public Shared ReadOnly Property Bank2 As String = "Bank 2"
    Public Shared ReadOnly Property Bailout As String = "Bailout"
    Public Shared ReadOnly Property Bank1_French As String = "Rampe 1"
    Public Shared ReadOnly Property Bank2_French As String = "Rampe 2"
    Public Shared ReadOnly Property Bailout_French As String = "Secours"
End Class
