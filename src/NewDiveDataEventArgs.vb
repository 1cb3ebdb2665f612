''' <summary>
''' One depth-gauge reading as module A.D raises it: sensor index 0-7, raw absolute pressure (bar),
''' temperature, filtered depth and speed in the selected units.
''' </summary>
Public Class NewDiveDataEventArgs
    Inherits EventArgs
    Private _index As Integer
    Private _pressure As Double
    Private _temperature As Double
    Private _depth As Double
    Private _speed As Double
    Public Sub New(_sensorindex As Integer, _sensorpressure As Double, _sensortemperature As Double, _depthmean As Double, _speedmean As Double)
        _index = _sensorindex
        _pressure = _sensorpressure
        _temperature = _sensortemperature
        _depth = _depthmean
        _speed = _speedmean
    End Sub
    Public ReadOnly Property SensorIndex As Integer
        Get
            Return _index
        End Get
    End Property
    Public ReadOnly Property Pressure As Double
        Get
            Return _pressure
        End Get
    End Property
    Public ReadOnly Property Temperature As Double
        Get
            Return _temperature
        End Get
    End Property
    Public ReadOnly Property DepthMeanOnFivePoints As Double
        Get
            Return _depth
        End Get
    End Property
    Public ReadOnly Property SpeedMeanOnFivePoints As Double
        Get
            Return _speed
        End Get
    End Property
End Class
