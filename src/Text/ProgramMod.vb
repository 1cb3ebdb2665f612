''' <summary>
''' The program log's separator between the date and the time of an entry (Frm5_ErrorLog).
''' </summary>
Public Class ProgramMod
    Public Shared ReadOnly Property SpaceKeyboard As String = " "
End Class
