''' <summary>
''' The other names under which the program's files reach its forms. Each points at the one default
''' instance of the form (My.Forms), so every name reaches the same window.
''' </summary>
Public Module FormAliases

#Region "Main window (Frm1_Main)"
    ''' <summary>
    ''' Module members are reachable without the module name, so other files write these aliases as
    ''' if they were global names. Each read goes back to My.Forms instead of keeping a reference,
    ''' so every alias follows the same default instance, including the new one My.Forms creates
    ''' when the previous window has been disposed.
    ''' </summary>
    Public ReadOnly Property FrmMain As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property MainForm As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property Form1 As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    ' Typed as Object (reached late-bound), so that the project selection, which asks
    ' for the main window last, runs where the main window's WPF types cannot load (Mono).
    Public ReadOnly Property frmFrontOffice As Object
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    ''' <summary>
    ''' The names in this region differ only in spelling; all return the identical Frm1_Main object,
    ''' so state set through one is seen through any other.
    ''' </summary>
    Public ReadOnly Property pHandler As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property mDDM3 As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property WindowMain As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property MainTab As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property FormDisplay As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property UC_General As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public ReadOnly Property Access1 As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
#End Region

#Region "Project selection (Frm0_ProjectSelection), which also holds the start-up settings"
    ''' <summary>
    ''' These four aliases give the same Frm0_ProjectSelection instance, so start-up settings read
    ''' through FrmStartingConfig, MainSettings or the others come from one window.
    ''' </summary>
    Public ReadOnly Property FrmStartingConfig As Frm0_ProjectSelection
        Get
            Return My.Forms.Frm0_ProjectSelection
        End Get
    End Property
    Public ReadOnly Property data_projectpath As Frm0_ProjectSelection
        Get
            Return My.Forms.Frm0_ProjectSelection
        End Get
    End Property
    Public ReadOnly Property NewParams As Frm0_ProjectSelection
        Get
            Return My.Forms.Frm0_ProjectSelection
        End Get
    End Property
    Public ReadOnly Property MainSettings As Frm0_ProjectSelection
        Get
            Return My.Forms.Frm0_ProjectSelection
        End Get
    End Property
#End Region

#Region "Event log (Frm5_ErrorLog)"
    ''' <summary>
    ''' DataLogger.AddLog calls in the main window reach this same Frm5_ErrorLog, as does
    ''' FormErrorLog, so entries added under any of these names go to one window.
    ''' </summary>
    Public ReadOnly Property FM_Log As Frm5_ErrorLog
        Get
            Return My.Forms.Frm5_ErrorLog
        End Get
    End Property
    Public ReadOnly Property Form_Log As Frm5_ErrorLog
        Get
            Return My.Forms.Frm5_ErrorLog
        End Get
    End Property
    Public ReadOnly Property FormErrorLog As Frm5_ErrorLog
        Get
            Return My.Forms.Frm5_ErrorLog
        End Get
    End Property
    Public ReadOnly Property DataLogger As Frm5_ErrorLog
        Get
            Return My.Forms.Frm5_ErrorLog
        End Get
    End Property
#End Region

#Region "Start-up setup dialog (Frm1_SensorLoading)"
    ''' <summary>
    ''' Both names lead to the single Frm1_SensorLoading; My.Forms.Data_Page below is a third route
    ''' to it.
    ''' </summary>
    Public ReadOnly Property FrmValidation As Frm1_SensorLoading
        Get
            Return My.Forms.Frm1_SensorLoading
        End Get
    End Property
    Public ReadOnly Property FormInformation As Frm1_SensorLoading
        Get
            Return My.Forms.Frm1_SensorLoading
        End Get
    End Property
#End Region

End Module

''' <summary>
''' The main window and the start-up settings as the setup dialog reaches them.
''' </summary>
Public Class GlobalVariables
    ''' <summary>
    ''' Shared, so read as GlobalVariables.MainForm; it returns the same object as the module's
    ''' MainForm alias.
    ''' </summary>
    Public Shared ReadOnly Property MainForm As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
    Public Shared ReadOnly Property Settings As Frm0_ProjectSelection
        Get
            Return My.Forms.Frm0_ProjectSelection
        End Get
    End Property
End Class

Public Class WindowMap
    ''' <summary>
    ''' Typed as the main window itself, so callers go through pagecount to that form's members.
    ''' </summary>
    Public Shared ReadOnly Property pagecount As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property
End Class

Public Class MainDataFrame
    ''' <summary>
    ''' Written as functions rather than properties; each call still returns the shared default
    ''' instance, never a new form while the current one is alive.
    ''' </summary>
    Public Shared Function Instance() As Frm1_Main
        Return My.Forms.Frm1_Main
    End Function
    Public Shared Function Settings() As Frm0_ProjectSelection
        Return My.Forms.Frm0_ProjectSelection
    End Function
End Class

Public Class SettingsBase
    ''' <summary>
    ''' SettingsBase.Settings and KeyValue.MySetting below both return the project selection window,
    ''' as MainDataFrame.Settings does.
    ''' </summary>
    Public Shared ReadOnly Property Settings As Frm0_ProjectSelection
        Get
            Return My.Forms.Frm0_ProjectSelection
        End Get
    End Property
End Class

Public Module KeyValue
    Public ReadOnly Property MySetting As Frm0_ProjectSelection
        Get
            Return My.Forms.Frm0_ProjectSelection
        End Get
    End Property
End Module

''' <summary>
''' The comments window, reached by the dive report.
''' </summary>
Public Class AppForms
    ''' <summary>
    ''' Returns the same comments window that A.B.b.d hands on.
    ''' </summary>
    Public Shared Function CommentsForm() As Frm3_Comments
        Return My.Forms.Frm3_Comments
    End Function
End Class

Namespace My
    Partial Friend Module MyProject
        Partial Friend Class MyForms
            ' The main window
            Public ReadOnly Property FrmMain As Frm1_Main
                Get
                    ' Partial adds these properties to the class behind My.Forms, so
                    ' My.Forms.FrmMain works beside My.Forms.Frm1_Main; Me.Frm1_Main is that
                    ' class's own property for the form, which makes the instance on first use.
                    Return Me.Frm1_Main
                End Get
            End Property
            Public ReadOnly Property FormMain As Frm1_Main
                Get
                    Return Me.Frm1_Main
                End Get
            End Property
            Public ReadOnly Property Form1 As Frm1_Main
                Get
                    Return Me.Frm1_Main
                End Get
            End Property
            ''' <summary>
            ''' Frm2_Main returns the Frm1_Main instance as well.
            ''' </summary>
            Public ReadOnly Property Frm2_Main As Frm1_Main
                Get
                    Return Me.Frm1_Main
                End Get
            End Property
            ' The project selection
            Public ReadOnly Property Frm1_Project As Frm0_ProjectSelection
                Get
                    ' Both project names return Me.Frm0_ProjectSelection, the same object the
                    ' module's FrmStartingConfig returns.
                    Return Me.Frm0_ProjectSelection
                End Get
            End Property
            Public ReadOnly Property Form_MainDev As Frm0_ProjectSelection
                Get
                    Return Me.Frm0_ProjectSelection
                End Get
            End Property
            ' The start-up setup dialog
            Public ReadOnly Property Data_Page As Frm1_SensorLoading
                Get
                    ' Data_Page returns the setup dialog, Frm1_SensorLoading.
                    Return Me.Frm1_SensorLoading
                End Get
            End Property
        End Class
    End Module
End Namespace
