''' <summary>
''' Separators and formats of the gas analysers (UC_GasPage) and the data devices (UC_DataDevice).
''' An analyser line is split on VBsplitkey: date (SDADateFormat, so it starts with the year), time,
''' status, unit, value ... serial. A value that does not parse is tried again with Vs replaced by
''' VBsplitkey, and a value holding VBsplitkey is logged with Vs in its place: the two decimal
''' separators. In the settings line the sensor records are split on VBsplitkey and their fields on
''' Vsp. A sensor with no reading gets the status the data page charts as an error (LANG.GetStrEy).
''' </summary>
Public Module GasText
    Public Const VBsplitkey As String = ","
    Public Const Vs As String = "."
    Public Const Vsp As String = vbTab
    Public Const SDADateFormat As String = "yyyy-MM-dd"
    Public ReadOnly DeviceLostStr As String = LANG.GetStrey()
    ' Extension of the per-serial gas log (folderdata & serial & datatype).
    Public Const datatype As String = ".txt"
    ' Between a data device's address and its series name.
    Public Const AT As String = " @ "
End Module
