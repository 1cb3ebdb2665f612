''' <summary>
''' The GPS page's hidden string table: each text number returns an opaque token made of the number.
''' </summary>
Public Class LS
    Public Shared ReadOnly opLS As New LS

    Public Function GetLocalizeText(ByVal n As Integer) As String
        Return "GetLocalizeText" & n
    End Function
End Class
