''' <summary>
''' Language codes of the dive-planning page (UC_DivePlanning.Language), compared with the options
''' page's language-box text: English and French are its items the first commit names so
''' (Frm1_Main.Language); German is no item of it.
''' </summary>
Public Class Languages
    Public Shared ReadOnly Property English As String = LCase(ajd.alo.be())
    Public Shared ReadOnly Property Deutsch As String = "Deutsch"
    Public Shared ReadOnly Property Francais As String = ajd.alo.bE
End Class
