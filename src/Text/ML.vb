''' <summary>
''' Texts of the team-member dialog (Frm2_TeamMember). Language1-3 are the language codes its
''' Language routine compares with the code every page receives (the text of the options page's
''' language box, UC_OptionsLicensePage.ComboBoxLanguage): its three coded items, in the order every
''' other language switch lists them (French, English, Spanish, commented in Frm1_Main.Language). The
''' texts without a number are the defaults the designer also sets.
''' </summary>
Public Class ML
    Public Shared ReadOnly Property Language1 As String = ajd.alo.bE
    Public Shared ReadOnly Property Language2 As String = LCase(ajd.alo.be())
    Public Shared ReadOnly Property Language3 As String = ajd.alo.bF

    Public Shared ReadOnly Property Add As String = "Add"
    Public Shared ReadOnly Property Remove As String = "Remove"
    Public Shared ReadOnly Property Cancel As String = "Cancel"
    Public Shared ReadOnly Property Okay As String = "OK"
    ' French.
    Public Shared ReadOnly Property Add1 As String = "Ajouter"
    Public Shared ReadOnly Property Remove1 As String = "Supprimer"
    Public Shared ReadOnly Property Cancel1 As String = "Annuler"
    Public Shared ReadOnly Property Okay1 As String = "OK"
    ' English.
    Public Shared ReadOnly Property Add2 As String = "Add"
    Public Shared ReadOnly Property Remove2 As String = "Remove"
    Public Shared ReadOnly Property Cancel2 As String = "Cancel"
    Public Shared ReadOnly Property Okay2 As String = "OK"
    ' Spanish.
    Public Shared ReadOnly Property Add3 As String = "Añadir"
    Public Shared ReadOnly Property Remove3 As String = "Quitar"
    Public Shared ReadOnly Property Cancel3 As String = "Cancelar"
    Public Shared ReadOnly Property Okay3 As String = "Aceptar"

    ' An empty name box adds nothing.
    Public Shared ReadOnly Property Text0 As String = ""
    Public Shared ReadOnly Property Message4MemberExists As String = "This member is already in the list."

    Public Shared ReadOnly Property FontDialog1 As String = "Microsoft Sans Serif"
    ' Control and form names.
    Public Shared ReadOnly Property Name4892 As String = "Frm2_TeamMember"
    Public Shared ReadOnly Property Name5134 As String = "ButtonAddMember"
    Public Shared ReadOnly Property Name5135 As String = "ButtonDeleteMember"
    Public Shared ReadOnly Property Name5136 As String = "ButtonSaveMembers"
    Public Shared ReadOnly Property Name5137 As String = "ButtonCancelMembers"
    Public Shared ReadOnly Property Name5138 As String = "ListBoxMembers"
    Public Shared ReadOnly Property Name5139 As String = "TextBoxMemberAdd"
End Class
