''' <summary>
''' Event data carrying one Boolean, fixed by the constructor and read back through val.
''' </summary>
Public Class BoolEventArgs
    Inherits EventArgs
    Private _val As Boolean
    Public Sub New(_val As Boolean)
        Me._val = _val
    End Sub
    Public ReadOnly Property val As Boolean
        Get
            Return _val
        End Get
    End Property
End Class
