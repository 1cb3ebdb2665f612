''' <summary>
''' Groups a team's supervisor, assistant and pressure-unit strings with a list of diver page
''' controls.
''' </summary>
Public Class DiveTeam

    Public Supervisor As String = ajd.alo.ap

    Public Assistant As String = ajd.alo.ap
    Public PressureUnit As String = ajd.alo.aez

    Public Divers As New List(Of UC_ReportPage0_Diver)
End Class
