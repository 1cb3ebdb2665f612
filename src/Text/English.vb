''' <summary>
''' English labels of the dive-planning page (UC_DivePlanning.Language).
''' </summary>
Public Class English
    ''' <summary>
    ''' These are shared read-only auto-properties, set once when the class initializes. French and
    ''' German use the same property names, so a caller reads the same member from whichever
    ''' language class applies.
    ''' </summary>
    Public Shared ReadOnly Property Entry_LB_StrPlanning As String = "Dive planning"
    Public Shared ReadOnly Property Entry_LB_StrBT1 As String = "Planned Bottom"
    Public Shared ReadOnly Property Entry_LB_StrGroup0 As String = "Repetitive Factors"
    ''' <summary>
    ''' This is the short form of Entry_LB_StrPBT0.
    ''' </summary>
    Public Shared ReadOnly Property Entry_LB_StrSI0 As String = "Surf. Interval"
    Public Shared ReadOnly Property Entry_LB_StrPBT0 As String = "Surface Interval"
    Public Shared ReadOnly Property Entry_LB_StrRF0 As String = "Prev. Bottom"
    Public Shared ReadOnly Property Entry_LB_StrNoD0 As String = "Dive Interv"
    Public Shared ReadOnly Property Entry_LB_StrDeco0 As String = "Repetitive Dive"
    Public Shared ReadOnly Property Entry_LB_StrRepet As String = "Repet. Factor"
    Public Shared ReadOnly Property Entry_LB_StrHC As String = "Table Group"
End Class
