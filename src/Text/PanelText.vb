''' <summary>
''' Language codes of the secondary panel (UC_SecondaryPanel.Language), compared with the options
''' page's language-box text: English and French are its items the first commit names so
''' (Frm1_Main.Language); German is no item of it.
''' </summary>
Public Module PanelText
    Public ReadOnly Txt_English As String = LCase(ajd.alo.be())
    Public ReadOnly Txt_French As String = ajd.alo.bE
    Public Const Txt_German As String = "German"
End Module
