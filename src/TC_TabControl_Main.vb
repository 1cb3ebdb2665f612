Imports WPFcontrols = System.Windows.Controls

''' <summary>
''' The main window's tab strip, a WPF control hosted in an ElementHost on PanelMain. Its five pages
''' are 0 reports, 1 video, 2 dive, 3 data and 4 options; Frm1_Main puts a submenu or a page in each
''' one's Content. When the user changes page it notes the pages in flags that Frm1_Main polls
''' (wpf_tc_main_a_Tick) and clears once handled. WPF: this control does not load under Mono.
''' </summary>
Public Class TC_TabControl_Main
    Inherits WPFcontrols.UserControl

    Public ReadOnly tcMain As New WPFcontrols.TabControl()

    Public CurrentPage As Integer
    Public LastPage As Integer
    Public PageChanged As Boolean
    ''' <summary>
    ''' For each main page, the submenu page that was shown when the user left it.
    ''' </summary>
    Public SubLastPage(4) As Integer

    Public Sub New()
        For i As Integer = 0 To 4
            tcMain.Items.Add(New WPFcontrols.TabItem())
        Next
        tcMain.SelectedIndex = 0
        Me.Content = tcMain
        AddHandler tcMain.SelectionChanged, AddressOf tcMain_SelectionChanged
    End Sub

    ' The other names the main window and the secondary panel use for the tab control.
    Public ReadOnly Property tctcm As WPFcontrols.TabControl
        Get
            Return tcMain
        End Get
    End Property
    Public ReadOnly Property TC_Tab As WPFcontrols.TabControl
        Get
            Return tcMain
        End Get
    End Property
    Public ReadOnly Property tc1 As WPFcontrols.TabControl
        Get
            Return tcMain
        End Get
    End Property

    Private Sub tcMain_SelectionChanged(sender As Object, e As WPFcontrols.SelectionChangedEventArgs)
        ' The submenus inside the pages raise the same routed event; only this control's own
        ' change of page counts here.
        If e.OriginalSource IsNot tcMain OrElse tcMain.SelectedIndex < 0 Then Exit Sub
        Dim leftpage As WPFcontrols.TabItem = TryCast(tcMain.Items(CurrentPage), WPFcontrols.TabItem)
        If leftpage IsNot Nothing AndAlso TypeOf leftpage.Content Is TC_TabControl_SubMenu Then
            SubLastPage(CurrentPage) = DirectCast(leftpage.Content, TC_TabControl_SubMenu).tcMain.SelectedIndex
        End If
        LastPage = CurrentPage
        CurrentPage = tcMain.SelectedIndex
        PageChanged = True
    End Sub
End Class
