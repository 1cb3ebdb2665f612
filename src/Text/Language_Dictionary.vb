''' <summary>
''' Language codes of the depth options page (UC_OptionsDepthPage.Language), compared with the
''' options page's language-box text (English is its item the first commit names so, Frm1_Main.Language;
''' Russian and German are no items of it), and the name of the log its sensor messages go to.
''' </summary>
Public Class Language_Dictionary
    Public Shared ReadOnly Property ENG As String = LCase(ajd.alo.be())
    Public Shared ReadOnly Property RUS As String = "RUS"
    Public Shared ReadOnly Property GER As String = "GER"
    ' Log file name (folderdata & COM & ".txt").
    Public Shared ReadOnly Property COM As String = "Communication"
End Class
