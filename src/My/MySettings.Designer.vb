Option Strict On
Option Explicit On


Namespace My

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
    
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
    
    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
            Return defaultInstance
        End Get
    End Property
    
    ' The start-up choices are made and kept by the project-selection window; these names point at it.
    Public ReadOnly Property SystemType() As Byte
        Get
            Return Global.TalneVik.My.Forms.Frm0_ProjectSelection.SystemType
        End Get
    End Property

    Public ReadOnly Property ShowVirtualKeyboard() As Boolean
        Get
            Return Global.TalneVik.My.Forms.Frm0_ProjectSelection.ShowVirtualKeyboard
        End Get
    End Property

    Public ReadOnly Property FolderAllProjects() As String
        Get
            Return Global.TalneVik.My.Forms.Frm0_ProjectSelection.FolderAllProjects
        End Get
    End Property

    Public ReadOnly Property strProjectName() As String
        Get
            Return Global.TalneVik.My.Forms.Frm0_ProjectSelection.strProjectName
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property DateFormat() As String
        Get
            Return CType(Me("DateFormat"),String)
        End Get
        Set
            Me("DateFormat") = value
        End Set
    End Property
    
    <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.")>  _
    Public ReadOnly Property HDAddressPrefix() As String
        Get
            Return CType(Me("HDAddressPrefix"),String)
        End Get
    End Property
End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.TalneVik.My.MySettings
            Get
                Return Global.TalneVik.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
