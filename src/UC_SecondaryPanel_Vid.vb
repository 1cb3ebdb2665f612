''' <summary>
''' One camera of the secondary panel: its name, a round live picture (Pb, the panel the camera
''' draws into) and the recording marker that blinks while it records.
''' </summary>
Public Class UC_SecondaryPanel_Vid
    ''' <summary>
    ''' The panel handed to the camera's SetPreviewWindow.
    ''' </summary>
    Public ReadOnly Property PreviewV As Panel
        Get
            Return Pb
        End Get
    End Property
    Public ReadOnly Property LabelDeviceName As Label
        Get
            Return Lb_DispName
        End Get
    End Property
End Class
