''' <summary>
''' Texts and names of the WPF tabs Frm1_Main builds (frm1_main.3). GoProLive, multilive and RED
''' are also WPF element names, so they are identifiers (letters only).
''' </summary>
Public Class LNGcommon
    Public Shared ReadOnly Property arialcenter As String = "Arial"
    ' Prefix of the live-camera tab texts and names, followed by the tab number.
    Public Shared ReadOnly Property GoProLive As String = "Live"
    Public Shared ReadOnly Property multilive As String = "MultiLive"
    ' Name of the red recording dot.
    Public Shared ReadOnly Property RED As String = "RED"
    ' The "all cameras" item and page name; a sensor named so gets GOpro and its number instead.
    Public Shared ReadOnly Property multi As String = "Multi"
    Public Shared ReadOnly Property GOpro As String = "GoPro"
    Public Shared ReadOnly Property openvideofolder As String = "Open video folder"
    Public Shared ReadOnly Property surface As String = "Surface"
    Public Shared ReadOnly Property Temperature As String = "Temperature"
    Public Shared ReadOnly Property Depth As String = "Depth"
End Class
