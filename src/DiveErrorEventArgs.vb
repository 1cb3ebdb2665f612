''' <summary>
''' Event data carrying one sensor index, fixed by the constructor and returned unchanged by the
''' read-only SensorIndex.
''' </summary>
Public Class DiveErrorEventArgs
    Inherits EventArgs
    Private _index As Integer
    Public Sub New(_sensorindex As Integer)
        _index = _sensorindex
    End Sub
    Public ReadOnly Property SensorIndex As Integer
        Get
            Return _index
        End Get
    End Property
End Class
