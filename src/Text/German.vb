''' <summary>
''' German labels of the dive-planning page (UC_DivePlanning.Language).
''' </summary>
Public Class German
    ''' <summary>
    ''' German has the same property set as French, with German texts. It also has
    ''' Entry_LB_StrDepth0 and Entry_LB_StrTable0 beyond the English members.
    ''' </summary>
    Public Shared ReadOnly Property Entry_LB_StrPlanning As String = "Tauchplanung"
    Public Shared ReadOnly Property Entry_LB_StrBT1 As String = "Geplante Grundzeit"
    Public Shared ReadOnly Property Entry_LB_StrDepth0 As String = "Geplante Tiefe"
    Public Shared ReadOnly Property Entry_LB_StrTable0 As String = "Gruppe 0"
    Public Shared ReadOnly Property Entry_LB_StrGroup0 As String = "Wiederholungsfaktoren"
    ''' <summary>
    ''' This is the abbreviated form of Entry_LB_StrPBT0.
    ''' </summary>
    Public Shared ReadOnly Property Entry_LB_StrSI0 As String = "Oberfl.-Pause"
    Public Shared ReadOnly Property Entry_LB_StrPBT0 As String = "Oberflächenpause"
    Public Shared ReadOnly Property Entry_LB_StrRF0 As String = "Vorh. Grundzeit"
    Public Shared ReadOnly Property Entry_LB_StrNoD0 As String = "Tauchintervall"
    Public Shared ReadOnly Property Entry_LB_StrDeco0 As String = "Wiederholungstauchgang"
    ''' <summary>
    ''' This is abbreviated with "Wiederh.-", while Entry_LB_StrDeco0 spells "Wiederholungs-" out.
    ''' </summary>
    Public Shared ReadOnly Property Entry_LB_StrRepet As String = "Wiederh.-Faktor"
    Public Shared ReadOnly Property Entry_LB_StrHC As String = "Tabellengruppe"
End Class
