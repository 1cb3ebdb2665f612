''' <summary>
''' Designer texts of the copy-progress window (Frm0_ProgressBar), the comments dialog
''' (Frm3_Comments) and the program log (Frm5_ErrorLog). ModifiedText is used both as
''' Translations.ModifiedText and, being inside a module, as plain ModifiedText.
''' </summary>
Public Module Translations
    Public Class ModifiedText
        Public Shared ReadOnly Property FontName As String = "Microsoft Sans Serif"
        ' Between the time and the text of a log entry.
        Public Shared ReadOnly Property Spacer_Dash As String = " - "

        Public Shared ReadOnly Property TransferProgress_frm_Name As String = "TransferProgress"
        Public Shared ReadOnly Property TransferProgress_LabelMessageDescription_Name As String = "LabelMessageDescription"
        Public Shared ReadOnly Property TransferProgress_ProgressBarCopyFolder_Name As String = "ProgressBarCopyFolder"
        Public Shared ReadOnly Property Strings_SavingCopy_Text As String = "Saving a copy..."

        Public Shared ReadOnly Property Strings_Comments_Name As String = "Comments"
        Public Shared ReadOnly Property Strings_Comments_Text As String = "Comments"
        Public Shared ReadOnly Property Frm3_Comments_TextBoxComment0_Name As String = "TextBoxComment0"
        Public Shared ReadOnly Property Frm3_Comments_ButtonApply_Name As String = "ButtonApply"
        Public Shared ReadOnly Property Frm3_Comments_ButtonApply_Text As String = "Apply"
        Public Shared ReadOnly Property Frm3_Comments_ButtonCancel_Name As String = "ButtonCancel"
        Public Shared ReadOnly Property Buttons_Cancel_Text As String = "Cancel"

        Public Shared ReadOnly Property ProgramLog_frm_Name As String = "ProgramLog"
        Public Shared ReadOnly Property ProgramLog_frm_Text As String = "Program log"
        Public Shared ReadOnly Property ProgramLog_ListBox1_Name As String = "ListBox1"
    End Class
End Module
