''' <summary>
''' Names other parts of the program use for controls of the pre-dive sheet. Each returns the
''' control the designer creates. The site conditions written to the report log have no control
''' on either sheet and are kept here.
''' </summary>
Partial Public Class UC_ReportPage0
    Inherits UserControl

    Friend B_ApparentMode As New TextBox
    Friend CB_Visibility As New ComboBox
    Friend CB_CurrentLevel As New ComboBox
    Friend CB_VerticalVis As New ComboBox

    ' The dive numbers as they were when editing began (UC_ReportPage0.ProjectPage).
    Private txtd_DiveNbr As String
    Private txtd_ChangePreviousDive As String

    ''' <summary>The sheet combo also chooses the automatic report type.</summary>
    Friend ReadOnly Property Combobox1 As ComboBox
        Get
            Return ComboBox5
        End Get
    End Property

    Friend ReadOnly Property ComboBoxReport As ComboBox
        Get
            Return ComboBox5
        End Get
    End Property

    Friend ReadOnly Property B_ChangePreDive0 As Button
        Get
            Return btnClear
        End Get
    End Property

    Friend ReadOnly Property TextBoxDiveNumber As TextBox
        Get
            Return TextBox3
        End Get
    End Property

    Friend ReadOnly Property TextBoxDiveNumberPage1 As TextBox
        Get
            Return TextBox180
        End Get
    End Property

    Friend ReadOnly Property TextBoxProjectName As Label
        Get
            Return Label66
        End Get
    End Property

    Friend ReadOnly Property t_DateIncrement As Label
        Get
            Return Label82
        End Get
    End Property

    Friend ReadOnly Property TC_DateOfReport As Label
        Get
            Return Label179
        End Get
    End Property

End Class
