''' <summary>
''' Texts of the sensor rows' set-zero box (UC_OptionsDepth_Devices). Declared in the root
''' namespace, Loc.X finds this table rather than Microsoft.VisualBasic's Loc function.
''' </summary>
Public Class Loc
    ' The set-zero box before anything is typed: empty.
    Public Shared ReadOnly Property ALERTS_COMMON_HEADER As String = ""
    ' Surface pressure in bar that an empty set-zero box stands for.
    Public Shared ReadOnly Property SETTINGS_DEVICE_SENSOR_ZEROCAL_DEFAULTVALUE As String = "1.013"
End Class
