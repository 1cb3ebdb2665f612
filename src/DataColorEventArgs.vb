''' <summary>
''' The device whose series colour changed and the new colour, both fixed at construction.
''' </summary>
Public Class DataColorEventArgs
    Inherits EventArgs
    Private _device As DataDevice
    Private _color As Color
    Public Sub New(_device As DataDevice, _color As Color)
        Me._device = _device
        Me._color = _color
    End Sub
    Public ReadOnly Property device As DataDevice
        Get
            Return _device
        End Get
    End Property
    Public ReadOnly Property color As Color
        Get
            Return _color
        End Get
    End Property
End Class
