''' <summary>
''' All setup is in the designer: top-most and hidden from the taskbar.
''' </summary>
Public Class Frm0_ProgressBar


End Class

Partial Public Class Frm0_ProgressBar
    ' The names under which the project-selection and main windows reach its label and bar.
    Public ReadOnly Property Status As Label
        Get
            Return LabelMessageDescription
        End Get
    End Property
    Public ReadOnly Property LabelStatusRight As Label
        Get
            Return LabelMessageDescription
        End Get
    End Property
    Public ReadOnly Property ProgressBar1 As ProgressBar
        Get
            Return ProgressBarCopyFolder
        End Get
    End Property
    Public ReadOnly Property ProgressBarLoading As ProgressBar
        Get
            Return ProgressBarCopyFolder
        End Get
    End Property
End Class

''' <summary>
''' The loading window of the project selection and the main window's start-up is the one
''' Frm0_ProgressBar.
''' </summary>
Public Module LoadingForm
    Public ReadOnly Property FrmLoading As Frm0_ProgressBar
        Get
            Return My.Forms.Frm0_ProgressBar
        End Get
    End Property
End Module
