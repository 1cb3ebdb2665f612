''' <summary>
''' French labels of the dive-planning page (UC_DivePlanning.Language).
''' </summary>
Public Class French
    ''' <summary>
    ''' French has the same property names as English, plus Entry_LB_StrDepth0 and
    ''' Entry_LB_StrTable0, which English does not have. Code reading those two must refer to French
    ''' or German.
    ''' </summary>
    Public Shared ReadOnly Property Entry_LB_StrPlanning As String = "Planification de plongée"
    Public Shared ReadOnly Property Entry_LB_StrBT1 As String = "Temps fond prévu"
    Public Shared ReadOnly Property Entry_LB_StrDepth0 As String = "Profondeur prévue"
    Public Shared ReadOnly Property Entry_LB_StrTable0 As String = "Groupe 0"
    Public Shared ReadOnly Property Entry_LB_StrGroup0 As String = "Facteurs successifs"
    ''' <summary>
    ''' This is the abbreviated form of Entry_LB_StrPBT0.
    ''' </summary>
    Public Shared ReadOnly Property Entry_LB_StrSI0 As String = "Interv. surface"
    Public Shared ReadOnly Property Entry_LB_StrPBT0 As String = "Intervalle de surface"
    Public Shared ReadOnly Property Entry_LB_StrRF0 As String = "Fond précédent"
    Public Shared ReadOnly Property Entry_LB_StrNoD0 As String = "Interv. plongée"
    Public Shared ReadOnly Property Entry_LB_StrDeco0 As String = "Plongée successive"
    Public Shared ReadOnly Property Entry_LB_StrRepet As String = "Facteur successif"
    Public Shared ReadOnly Property Entry_LB_StrHC As String = "Groupe de table"
End Class
