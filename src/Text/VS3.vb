''' <summary>
''' What the text-input dialog (Frm3_TextInput) returns when it is cancelled: the dive page's
''' "not filled" text, which the dive page reads as "no reply" (UC_DivePage.Monitor).
''' </summary>
Public Class VS3
    Public Shared ReadOnly Property txtESC As String = Config.NotFilled
End Class
