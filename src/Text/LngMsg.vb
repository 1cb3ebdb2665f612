''' <summary>
''' Texts of the dive table in the PDF dive report (Frm1_Main.ReportDiverTable).
''' </summary>
Public Class LngMsg
    ''' <summary>
    ''' Blank is an empty text, while EmptyValue is a single dash.
    ''' </summary>
    Public Shared ReadOnly Property Blank As String = ""
    Public Shared ReadOnly Property EmptyValue As String = "-"
    Public Shared ReadOnly Property YesText As String = "Yes"
    Public Shared ReadOnly Property NoText As String = "No"
    ''' <summary>
    ''' PercentText has no leading space, unlike ReportText.StrUnitPct (" %").
    ''' </summary>
    Public Shared ReadOnly Property PercentText As String = "%"
    ''' <summary>
    ''' Both separators are one space, but as separate properties either can change without the
    ''' other.
    ''' </summary>
    Public Shared ReadOnly Property UnitSeparator As String = " "
    Public Shared ReadOnly Property PressureSeparator As String = " "
    ' Dive time (TimeSpan), as on the dive page.
    Public Shared ReadOnly Property TimeFormat As String = Config.C2G
    ''' <summary>
    ''' These texts match ReportText's LDS0, LDS1, LDS3 and LDS5, except NitroxDepthLabel, whose
    ''' counterpart LDS2 reads "Nitrox PO2".
    ''' </summary>
    Public Shared ReadOnly Property NitroxDiveLabel As String = "Nitrox dive"
    Public Shared ReadOnly Property OxygenLabel As String = "Oxygen"
    Public Shared ReadOnly Property NitroxDepthLabel As String = "Nitrox depth"
    Public Shared ReadOnly Property RepetitiveDiveLabel As String = "Repetitive dive"
    Public Shared ReadOnly Property SurfaceIntervalLabel As String = "Surface interval"
    Public Shared ReadOnly Property RepetitiveGroupLabel As String = "Repetitive group"
End Class
