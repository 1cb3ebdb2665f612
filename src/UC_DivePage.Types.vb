''' <summary>
''' Types of the dive page, written from their callers in UC_DivePage.vb, .2 to .5.
''' </summary>
Public Enum DiveStates
    ''' <summary>
    ''' Predive is 0, so an unset DiveState field reads as Predive.
    ''' </summary>
    Predive
    Descent
    Bottom
    Ascent
    DecoAscent
    Interrupted
    Resumed
End Enum

Public Enum RunningMode
    Idle
    Dive
End Enum

Public Enum PageState
    Planning
    Diving
End Enum

''' <summary>
''' NotStarted is 0, so an unset stage falls to the Else branch of ButtonEndDive_Click.
''' </summary>
Public Enum enm_PageStage
    NotStarted
    PhaseNoDeco
    PhaseDeco
    Surfaced
End Enum

''' <summary>
''' One phase of a table schedule: its depth, gas, time label and minutes, and whether it is
''' an open-deco phase.
''' </summary>
Public Class Phase
    Public aDepth As String
    Public EAN As String
    Public aTime As String
    Public DiveTime As Double
    Public IsDeco As Boolean
    Public Sub New(ByVal _aDepth As String, ByVal _EAN As String, ByVal _aTime As String, ByVal _DiveTime As Double, ByVal _IsDeco As Boolean)
        aDepth = _aDepth
        EAN = _EAN
        aTime = _aTime
        DiveTime = _DiveTime
        IsDeco = _IsDeco
    End Sub
End Class

''' <summary>
''' One step of the planned profile drawn by DrawPlanned. A Description holding "|" marks a
''' gas-switch step.
''' </summary>
Public Class PlannedStep
    Public DepthText As String
    Public Description As String
    Public Duration As Double
    Public IsHighlighted As Boolean
End Class

''' <summary>
''' Samples of the real profile: Data(0, i) the time (OADate), Data(1, i) the negated depth,
''' Logs(i) False for a locked (red) sample.
''' </summary>
Public Structure ChartRealValue
    Dim Count As Integer
    Dim LastPoint As Integer
    Dim Data(,) As Double
    Dim Logs() As Boolean
End Structure

Public Class OpenCircuitSetting
End Class

Public Class DGas
End Class

Public Class Group
End Class

Public Class ResultadoDeco
End Class
