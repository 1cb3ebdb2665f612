''' <summary>
''' Texts of the main window (Frm1_Main.DevicesAndLogs, .Closing). A camera serial row still showing
''' its initial text (mn.mu.UU) has no serial.
''' </summary>
Public Module MainText
    ' Free space (GB) and recording hours left.
    Public Const NumberFormatString As String = "0.0"
    ' What follows the drive letter in a projects folder path (C:\...): the drive's name ends with it.
    Public ReadOnly DriveSeparator As String = ":" & IO.Path.DirectorySeparatorChar
    ' Font the PDF cells are measured with (they are written in Times).
    Public Const FontNameDefault As String = "Times New Roman"
    Public ReadOnly Str_DefaultSerial As String = mn.mu.UU
    Public Const Warning As String = "Warning"
    Public Const Message4QuitWithoutSave As String = "Save the settings before quitting?" & vbCrLf & "Yes: save and quit. No: quit without saving. Cancel: stay."
End Module
