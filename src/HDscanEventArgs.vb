''' <summary>
''' Result of an HD camera scan (Module_Video.ScanForHD): how many answered, which ones, and the
''' address numbers scanned.
''' </summary>
Public Class HDscanEventArgs
    Inherits EventArgs
    Private _qty As Integer
    Private _found As Boolean()
    Private _camip As String()
    Public Sub New(qty As Integer, found As Boolean(), ips As String())
        _qty = qty
        _found = found
        _camip = ips
    End Sub
    Public ReadOnly Property HDqty As Integer
        Get
            Return _qty
        End Get
    End Property
    Public ReadOnly Property HDfound As Boolean()
        Get
            Return _found
        End Get
    End Property
    Public ReadOnly Property CamIP As String()
        Get
            Return _camip
        End Get
    End Property
End Class
