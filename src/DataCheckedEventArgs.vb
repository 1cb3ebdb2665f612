''' <summary>
''' Event data bundling an index, a checked flag and a DataDevice, all fixed by the constructor and
''' exposed only through read-only properties; nothing validates them, so any index or a Nothing
''' device passes through unchanged.
''' </summary>
Public Class DataCheckedEventArgs
    Inherits EventArgs
    Private _index As Integer
    Private _checked As Boolean
    Private _device As DataDevice
    Public Sub New(_index As Integer, _checked As Boolean, _device As DataDevice)
        Me._index = _index
        Me._checked = _checked
        Me._device = _device
    End Sub
    Public ReadOnly Property index As Integer
        Get
            Return _index
        End Get
    End Property
    Public ReadOnly Property checked As Boolean
        Get
            Return _checked
        End Get
    End Property
    Public ReadOnly Property device As DataDevice
        Get
            Return _device
        End Get
    End Property
End Class
