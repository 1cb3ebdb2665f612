''' <summary>
''' The program settings (My.Settings) under the names the video pages and dialogs read them by.
''' </summary>
Friend Module VideoSettingAliases
    ''' <summary>
    ''' UC_VideoPage.
    ''' </summary>
    Friend ReadOnly Property Frm_Settings As My.MySettings
        Get
            Return My.Settings
        End Get
    End Property
End Module

Namespace Settings
    ''' <summary>
    ''' UC_OptionsVideo_Stream (Imports TalneVik.Settings).
    ''' </summary>
    Friend NotInheritable Class GetOptions
        Friend Shared ReadOnly Property ShowVirtualKeyboard As Boolean
            Get
                Return My.Settings.ShowVirtualKeyboard
            End Get
        End Property
    End Class
End Namespace
