''' <summary>
''' All setup is in the designer: top-most and hidden from the taskbar.
''' </summary>
Public Class Frm0_ProgressBar


End Class
