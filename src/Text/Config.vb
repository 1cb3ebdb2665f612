''' <summary>
''' Number and time formats of the dive page (UC_DivePage), and the text shown in a field that has
''' no value yet. NotFilled is also what the bailout prompt returns when it is cancelled.
''' </summary>
Public Class Config
    ' Two-digit hours, minutes and seconds.
    Public Shared ReadOnly Property C02 As String = "00"
    ' One decimal.
    Public Shared ReadOnly Property C1 As String = "0.0"
    ' Elapsed time (TimeSpan) as hours:minutes:seconds.
    Public Shared ReadOnly Property C2G As String = "hh\:mm\:ss"
    ' Two decimals.
    Public Shared ReadOnly Property C2Hui As String = "0.00"
    ' Three decimals.
    Public Shared ReadOnly Property C3 As String = "0.000"
    Public Shared ReadOnly Property NotFilled As String = "---"
End Class
