''' <summary>
''' Separators and formats of the gas analysers (UC_GasPage) and the data devices (UC_DataDevice).
''' An analyser line is split on VBsplitkey: date (SDADateFormat, so it starts with the year), time,
''' status, unit, value ... serial. A value that does not parse is tried again with Vs replaced by
''' VBsplitkey, and a value holding VBsplitkey is logged with Vs in its place: the two decimal
''' separators. In the settings line the sensor records are split on VBsplitkey and their fields on
''' Vsp. A reading's good status is LANG.GetStrEY, which the gas and data pages compare in lower case;
''' a sensor with no reading gets DeviceLostStr, which the data page charts as an error.
''' </summary>
Public Module GasText
    Public Const VBsplitkey As String = ","
    Public Const Vs As String = "."
    Public Const Vsp As String = vbTab
    Public Const SDADateFormat As String = "yyyy-MM-dd"
    Public Const DeviceLostStr As String = "lost"
    ' Extension of the per-serial gas log (folderdata & serial & datatype).
    Public Const datatype As String = ".txt"
    ' Between a data device's address and its series name.
    Public Const AT As String = " @ "
End Module
