Imports WPFcontrols = System.Windows.Controls

''' <summary>
''' A submenu tab strip of the main window (reports, video, dive, options), a WPF control put in the
''' Content of a main page. PageChange is set when the user changes its page and cleared by
''' Frm1_Main once handled. WPF: this control does not load under Mono.
''' </summary>
Public Class TC_TabControl_SubMenu
    Inherits WPFcontrols.UserControl

    Public ReadOnly tcMain As New WPFcontrols.TabControl()

    Public PageChange As Boolean

    Public Sub New()
        Me.Content = tcMain
        AddHandler tcMain.SelectionChanged, AddressOf tcMain_SelectionChanged
    End Sub

    ' The other names the main window uses for the tab control.
    Public ReadOnly Property tctcs As WPFcontrols.TabControl
        Get
            Return tcMain
        End Get
    End Property
    Public ReadOnly Property tc_tab As WPFcontrols.TabControl
        Get
            Return tcMain
        End Get
    End Property

    Private Sub tcMain_SelectionChanged(sender As Object, e As WPFcontrols.SelectionChangedEventArgs)
        If e.OriginalSource IsNot tcMain Then Exit Sub
        PageChange = True
    End Sub
End Class
