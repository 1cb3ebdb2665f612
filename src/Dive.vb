''' <summary>
''' The names the depth options page and the setup dialog use for the depth-gauge module A.D:
''' its events, its eight gauge slots, its units and the detection that starts the polling.
''' </summary>
Public Module Dive

    Public Custom Event NewDiveData As NewDiveDateEventHandler
        AddHandler(value As NewDiveDateEventHandler)
            AddHandler Global.A.D.NewDiveDate, value
        End AddHandler
        RemoveHandler(value As NewDiveDateEventHandler)
            RemoveHandler Global.A.D.NewDiveDate, value
        End RemoveHandler
        RaiseEvent(e As NewDiveDataEventArgs)
        End RaiseEvent
    End Event

    Public Custom Event DiveError As DiveErrorEventHandler
        AddHandler(value As DiveErrorEventHandler)
            AddHandler Global.A.D.DiveError, value
        End AddHandler
        RemoveHandler(value As DiveErrorEventHandler)
            RemoveHandler Global.A.D.DiveError, value
        End RemoveHandler
        RaiseEvent(e As DiveErrorEventArgs)
        End RaiseEvent
    End Event

    Public ReadOnly Property DiveProfileList As List(Of DepthMeter)
        Get
            Return Global.A.D.DepthMeters
        End Get
    End Property

    Public Property GlobalDepthUnit As DepthUnit
        Get
            Return Global.A.D.DepthMeterUnits
        End Get
        Set(value As DepthUnit)
            Global.A.D.DepthMeterUnits = value
        End Set
    End Property

    Public Property GlobalTemperatureUnit As TemperatureUnit
        Get
            Return Global.A.D.TemperatureUnits
        End Get
        Set(value As TemperatureUnit)
            Global.A.D.TemperatureUnits = value
        End Set
    End Property

    Public Function GetDepthFactor() As Double
        Return Global.A.D.DepthFactor
    End Function

    Public Function GetDepthUnit() As String
        Return Global.A.D.DepthUnitsText
    End Function

    Public Function GetTempUnit() As String
        Return Global.A.D.TemperatureUnitsText
    End Function

    ''' <summary>Speed is depth per minute (A.D.refreshdepths).</summary>
    Public ReadOnly Property GetSpeedUnit As String
        Get
            Return GetDepthUnit() & "/min"
        End Get
    End Property

    Public Sub AutomaticDiveModeEnable(ByVal progress As ProgressBar)
        Global.A.D.AutomaticDiveModeEnable(progress)
    End Sub

End Module

''' <summary>
''' The gauge slots of module A.D as the depth device controls reach them.
''' </summary>
Public Class DeviceMANAGER_Master
    Public Shared ReadOnly Property gAllDevices As List(Of DepthMeter)
        Get
            Return Global.A.D.DepthMeters
        End Get
    End Property
End Class
