''' <summary>
''' The names the data-page controls use for the main window and the program options.
''' </summary>
Public Module DataAliases
    ''' <summary>
    ''' The main window, as UC_DataDevice reaches it to pass on a sensor rename.
    ''' </summary>
    Public ReadOnly Property DASS As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
End Module

''' <summary>
''' The options UC_DataChart reads: the main window's image folder and the start-up setting of the
''' on-screen keyboard.
''' </summary>
Public Class General
    Public Shared ReadOnly Options As New GeneralOptions

    Public Class GeneralOptions
        Public ReadOnly Property folderimage As String
            Get
                Return MainForm.folderimage
            End Get
        End Property
        Public ReadOnly Property ShowVirtualKeyboard As Boolean
            Get
                Return FrmStartingConfig.ShowVirtualKeyboard
            End Get
        End Property
    End Class
End Class
