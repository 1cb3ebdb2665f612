''' <summary>
''' Event data holding one GasSensor reference, set by the constructor and returned unchecked
''' through read-only device.
''' </summary>
Public Class GasAnalyserEventArgs
    Inherits EventArgs
    Private _sensor As GasSensor
    Public Sub New(_device As GasSensor)
        _sensor = _device
    End Sub
    Public ReadOnly Property device As GasSensor
        Get
            Return _sensor
        End Get
    End Property
End Class
