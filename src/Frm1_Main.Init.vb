' Builds the form's WPF tab structure at startup and keeps its tab headers, diver pages and video
' preview targets up to date. INIT fills two submenu tab controls, one with per-device live-video
' tabs plus a multi-view tab and a button tab, and one with per-device dive tabs. It places these,
' and the data page, into main tab items 1, 2 and 3, with each WinForms user control wrapped in a
' WindowsFormsHost. INIT must run first, because the header helpers, ChangeNbrOfDivers and
' SetPreviewWindow all index the submenu controls and the UC_Video and UC_Dive arrays that it
' creates. ChangeNbrOfDivers rebuilds the dive tabs and the video selectors. SetPreviewWindow
' sends each video device's preview to the multi-view panels, its own page or the secondary panel,
' depending on which tabs are selected and whether the video popup is open.
Imports System.Windows.Forms.Integration
Imports System.Windows.Media.Imaging
Imports WPF = System.Windows
Imports WPFcontrols = System.Windows.Controls

Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code

    ''' <summary>
    ''' The last window state seen by Resize_form, used to detect when the form leaves Maximized.
    ''' </summary>
    Dim previousformstate As System.Windows.Forms.FormWindowState


    ''' <summary>
    ''' Passed to each dive options panel's LicenseOptions in ChangeNbrOfDivers.
    ''' </summary>
    Private FaceMask As Boolean
    ''' <summary>
    ''' These three arrays are sized to one entry per device in INIT.
    ''' </summary>
    Private gobuttonarrow() As Boolean
    Private gorecord() As Boolean
    Private leftgo() As Boolean
    ''' <summary>
    ''' Applied to CB_Language.SelectedIndex at the end of INIT.
    ''' </summary>
    Private LanguageIndex As Byte

    ''' <summary>
    ''' The order of steps matters: submenu 1 must hold its device tabs at indices 0 to deviceqty-1
    ''' before the later loop assigns UC_Video content by those same indices. The multi-live tab
    ''' lands at index deviceqty and the folder button tab at deviceqty+1.
    ''' </summary>
    Private Sub INIT()
        Dim tb As WPFcontrols.TextBlock = New WPFcontrols.TextBlock()
        Dim sp As WPFcontrols.StackPanel = New WPFcontrols.StackPanel()
        Dim InitTabWPF As WindowsFormsHost = New WindowsFormsHost()
        Dim ti As WPFcontrols.TabItem = New WPFcontrols.TabItem()
        ' Clearing the items makes the first device tab index 0, which the content loops and
        ' SetPreviewWindow depend on.
        wpf_tc_submenu(1) = New TC_TabControl_SubMenu
        wpf_tc_submenu(1).tcMain.Items.Clear()
        For i As Integer = 0 To deviceqty - 1
            tb = New WPFcontrols.TextBlock
            tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
            tb.FontWeight = WPF.FontWeights.Bold
            tb.FontSize = 15
            tb.VerticalAlignment = WPF.VerticalAlignment.Center
            tb.Text = LNGcommon.GoProLive & i.ToString
            ' The red dot sits beside the tab text. SetVideoHeader later rebuilds this header with
            ' the same ellipse pattern.
            Dim rect As System.Windows.Shapes.Ellipse = New System.Windows.Shapes.Ellipse
            rect.Name = LNGcommon.RED
            rect.Width = 10
            rect.Height = 10
            rect.Fill = System.Windows.Media.Brushes.Red
            rect.Margin = New WPF.Thickness(2, 0, 0, 0)
            sp = New WPFcontrols.StackPanel
            sp.Children.Add(tb)
            sp.Children.Add(rect)
            ti = New WPFcontrols.TabItem
            ti.Name = LNGcommon.GoProLive & i.ToString
            ti.Header = sp
            wpf_tc_submenu(1).tcMain.Items.Add(ti)
        Next

        ' This multi-live tab takes index deviceqty. SetPreviewWindow compares the selected
        ' submenu index with deviceqty to detect it.
        tb = New WPFcontrols.TextBlock
        tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        tb.FontWeight = WPF.FontWeights.Bold
        tb.FontSize = 15
        tb.VerticalAlignment = WPF.VerticalAlignment.Center
        tb.Text = LNGcommon.multilive
        sp = New WPFcontrols.StackPanel
        sp.Children.Add(tb)
        ' Each hosted WinForms control gets its own new WindowsFormsHost, because a host carries a
        ' single Child.
        InitTabWPF = New WindowsFormsHost()

        UC_VideoMulti = New UC_VideoMultiPage()
        UC_VideoMulti.Dock = System.Windows.Forms.DockStyle.Fill
        InitTabWPF.Child = UC_VideoMulti

        ti = New WPFcontrols.TabItem()

        ti.Name = LNGcommon.multilive
        ti.Header = sp
        ti.Content = InitTabWPF
        wpf_tc_submenu(1).tcMain.Items.Add(ti)

        ' The button itself is the tab header, and the tab has no content. The negative margins
        ' pull the button out over the header padding.
        Dim btn As New WPFcontrols.Button
        btn.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        btn.FontWeight = WPF.FontWeights.Bold
        btn.FontSize = 15
        btn.VerticalAlignment = WPF.VerticalAlignment.Center
        btn.Height = 50
        btn.Margin = New WPF.Thickness(-7, 0, -12, 0)
        tb = New WPFcontrols.TextBlock
        tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        tb.FontWeight = WPF.FontWeights.Bold
        tb.FontSize = 15
        tb.VerticalAlignment = WPF.VerticalAlignment.Center
        tb.Text = LNGcommon.openvideofolder
        btn.Content = tb


        AddHandler btn.Click, AddressOf popupVideo
        ti = New WPFcontrols.TabItem()
        ti.Header = btn
        wpf_tc_submenu(1).tcMain.Items.Add(ti)
        wpf_tc_main.tcMain.Items(1).content = wpf_tc_submenu(1)

        wpf_tc_submenu(2) = New TC_TabControl_SubMenu
        wpf_tc_submenu(2).tcMain.Items.Clear()


        ' Dive tabs use text-only headers, with no recording dot.
        For i As Integer = 0 To deviceqty - 1
            tb = New WPFcontrols.TextBlock
            tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
            tb.FontWeight = WPF.FontWeights.Bold
            tb.FontSize = 15
            tb.VerticalAlignment = WPF.VerticalAlignment.Center
            tb.Text = LNGcommon.GoProLive & i.ToString
            sp = New WPFcontrols.StackPanel
            sp.Children.Add(tb)
            ti = New WPFcontrols.TabItem
            ti.Name = LNGcommon.GoProLive & i.ToString
            ti.Header = sp
            wpf_tc_submenu(2).tcMain.Items.Add(ti)
        Next
        wpf_tc_main.tcMain.Items(2).content = wpf_tc_submenu(2)
        InitTabWPF = New WindowsFormsHost()

        UC_Data = New UC_DataPage()
        UC_Data.Dock = System.Windows.Forms.DockStyle.Fill
        InitTabWPF.Child = UC_Data
        wpf_tc_main.tcMain.Items(3).content = InitTabWPF
        UC_Data.Init()

        ' The name arrays get one more slot than there are devices; the last slot belongs to the
        ' multi tab. For example, with deviceqty = 3, UC_Video spans 0..2 and pagesnametcvideo
        ' spans 0..3.
        ReDim UC_Video(0 To deviceqty - 1)
        ReDim pagesnametcvideo(0 To deviceqty)

        ReDim gobuttonarrow(0 To deviceqty - 1)
        ReDim gorecord(0 To deviceqty - 1)
        ReDim leftgo(0 To deviceqty - 1)
        ReDim CameraReconnecting(0 To deviceqty - 1)
        ReDim CameraReconnectingDone(0 To deviceqty - 1)
        For i As Integer = 0 To deviceqty - 1
            UC_Video(i) = New UC_VideoPage(i)
            UC_Video(i).Dock = System.Windows.Forms.DockStyle.Fill
            InitTabWPF = New WindowsFormsHost()
            InitTabWPF.Child = UC_Video(i)
            ' Content is set by index, so this relies on the device tabs being the first items of
            ' submenu 1.
            wpf_tc_submenu(1).tcMain.Items(i).content = InitTabWPF
            pagesnametcvideo(i) = LNGcommon.multi
        Next
        pagesnametcvideo(deviceqty) = LNGcommon.multi

        ReDim UC_Dive(0 To deviceqty - 1)
        ' pagesnametcdive keeps an extra last slot at index deviceqty, which ChangeNbrOfDivers
        ' reads through pagesnametcdive(tscount).
        ReDim pagesnametcdive(0 To deviceqty)

        For i As Integer = 0 To UC_Dive.Length - 1
            UC_Dive(i) = New UC_DivePage(i)
            UC_Dive(i).Dock = System.Windows.Forms.DockStyle.Fill
            InitTabWPF = New WindowsFormsHost()
            InitTabWPF.Child = UC_Dive(i)
            wpf_tc_submenu(2).tcMain.Items(i).content = InitTabWPF
            pagesnametcdive(i) = LNGcommon.multi
        Next
        pagesnametcdive(UC_Dive.Length) = LNGcommon.multi

        ' With one device, index 1 is the multi-live tab, so it is collapsed.
        If deviceqty = 1 Then
            wpf_tc_submenu(1).tcMain.Items(deviceqty).visibility = WPF.Visibility.Collapsed
        End If


        ' With exactly two devices, p1 is shown at the origin, p3 moves 16 pixels left and grows
        ' 16 wider, and p2, p5 and p6 are hidden. Every other count hides p1.
        If deviceqty = 2 Then
            UC_VideoMulti.p1.Visible = True
            UC_VideoMulti.p1.Location = New System.Drawing.Point(0, 0)
            UC_VideoMulti.p3.Location = New System.Drawing.Point(UC_VideoMulti.p3.Location.X - 16, UC_VideoMulti.p3.Location.Y)
            UC_VideoMulti.p3.Width += 16
            UC_VideoMulti.p6.Visible = False
            UC_VideoMulti.p2.Visible = False
            UC_VideoMulti.p5.Visible = False
        Else
            UC_VideoMulti.p1.Visible = False
        End If


        ' WinForms applies docking in z-order. These BringToFront calls leave TabController
        ' frontmost, with the bottom-docked secondary panel behind it.
        UC_SecPl = New UC_SecondaryPanel()
        UC_SecPl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Controls.Add(UC_SecPl)
        UC_SecPl.ResizeUC()

        UC_SecPl.BringToFront()
        TabController.BringToFront()

        ' CB_options and CB_Language receive their SelectedIndex only after UC_OptionsLicense.Init
        ' has run. A ComboBox throws ArgumentOutOfRangeException for an index outside its item
        ' count.
        UC_OptionsDepth.Init()
        UC_OptionsVideo.Init()

        UC_OptionsLicense.Init()
        UC_Report0.Init()

        UC_OptionsLicense.CB_options.SelectedIndex = licenseindex


        UC_OptionsLicense.CB_Language.SelectedIndex = LanguageIndex

        ' The gas and GPS pages are created, initialised and docked here, but INIT adds neither to
        ' a tab.
        UC_Gas = New UC_GasPage
        UC_Gas.Init()
        UC_Gas.Dock = System.Windows.Forms.DockStyle.Fill

        UC_GPS = New UC_GPSpage
        UC_GPS.Init()
        UC_GPS.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Replaces a main tab's header with an icon and a larger 20-point label on a coloured
    ''' background. The negative StackPanel margins stretch that background over the header padding,
    ''' so the whole tab shows the alert colour. tabicon is resolved as a relative URI.
    ''' </summary>
    Public Sub ShowAlarmMain(tabindex As Integer, tabtext As String, tabicon As String, brushcolor As System.Windows.Media.SolidColorBrush)
        Dim tb As WPFcontrols.TextBlock = New WPFcontrols.TextBlock()
        Dim Image As New WPFcontrols.Image
        Dim bi As BitmapImage = New BitmapImage()
        Dim sp As WPFcontrols.StackPanel = New WPFcontrols.StackPanel()
        tb.Text = tabtext
        tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        tb.FontWeight = WPF.FontWeights.Bold
        tb.FontSize = 20
        tb.VerticalAlignment = WPF.VerticalAlignment.Center
        tb.Margin = New WPF.Thickness(2, 2, 12, 4)

        bi.BeginInit()
        bi.UriSource = New Uri(tabicon, UriKind.Relative)
        bi.EndInit()
        Image.Source = bi
        Image.Width = 35
        Image.Height = 35
        Image.VerticalAlignment = WPF.VerticalAlignment.Center
        Image.Margin = New WPF.Thickness(7, 2, 0, 4)
        sp.Orientation = WPFcontrols.Orientation.Horizontal
        sp.Children.Add(Image)
        sp.Children.Add(tb)
        sp.Background = brushcolor
        sp.Margin = New WPF.Thickness(-7, -16, -12, -18)
        wpf_tc_main.tcMain.Items(tabindex).header = sp
    End Sub

    ''' <summary>
    ''' Sub-tab counterpart of ShowAlarmMain: a 15-point text header on a coloured background in
    ''' submenu tcindex, with negative margins so the colour fills the header.
    ''' </summary>
    Public Sub ShowAlarmSub(tcindex As Integer, tabindex As Integer, tabtext As String, brushcolor As System.Windows.Media.SolidColorBrush)
        Dim tb As WPFcontrols.TextBlock = New WPFcontrols.TextBlock()
        Dim Image As New WPFcontrols.Image
        Dim bi As BitmapImage = New BitmapImage()
        Dim sp As WPFcontrols.StackPanel = New WPFcontrols.StackPanel()
        tb.Text = tabtext
        tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        tb.FontWeight = WPF.FontWeights.Bold
        tb.FontSize = 15
        tb.VerticalAlignment = WPF.VerticalAlignment.Center
        tb.Margin = New WPF.Thickness(6, 2, 12, 2)
        sp.Orientation = WPFcontrols.Orientation.Horizontal
        sp.Children.Add(tb)
        sp.Background = brushcolor
        sp.Margin = New WPF.Thickness(-6, -14, -12, -14)
        wpf_tc_submenu(tcindex).tcMain.Items(tabindex).header = sp
    End Sub


    ''' <summary>
    ''' Builds a main tab header with an icon and text but no background or stretching margins.
    ''' Calling it again on a tab replaces an alert header from ShowAlarmMain.
    ''' </summary>
    Private Sub SetHeader(tabindex As Integer, tabtext As String, tabicon As String)
        Dim tb As WPFcontrols.TextBlock = New WPFcontrols.TextBlock()
        Dim Image As New WPFcontrols.Image
        Dim bi As BitmapImage = New BitmapImage()
        Dim sp As WPFcontrols.StackPanel = New WPFcontrols.StackPanel()
        tb.Text = tabtext
        tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        tb.FontWeight = WPF.FontWeights.Bold
        tb.FontSize = 20
        tb.VerticalAlignment = WPF.VerticalAlignment.Center
        tb.Margin = New WPF.Thickness(2, 0, 0, 0)
        bi.BeginInit()
        bi.UriSource = New Uri(tabicon, UriKind.Relative)
        bi.EndInit()
        Image.Source = bi
        Image.Width = 35
        Image.Height = 35
        Image.VerticalAlignment = WPF.VerticalAlignment.Center
        sp.Orientation = WPFcontrols.Orientation.Horizontal
        sp.Children.Add(Image)
        sp.Children.Add(tb)
        wpf_tc_main.tcMain.Items(tabindex).header = sp

    End Sub

    ''' <summary>
    ''' Builds a plain 15-point text header for a submenu tab, with no background. It replaces any
    ''' coloured header set by ShowAlarmSub.
    ''' </summary>
    Public Sub SetHeaderSub(tcindex As Integer, tabindex As Integer, tabtext As String)
        Dim tb As WPFcontrols.TextBlock = New WPFcontrols.TextBlock()
        Dim Image As New WPFcontrols.Image
        Dim bi As BitmapImage = New BitmapImage()
        Dim sp As WPFcontrols.StackPanel = New WPFcontrols.StackPanel()
        tb.Text = tabtext
        tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        tb.FontWeight = WPF.FontWeights.Bold
        tb.FontSize = 15
        tb.VerticalAlignment = WPF.VerticalAlignment.Center
        sp.Orientation = WPFcontrols.Orientation.Horizontal
        sp.Children.Add(tb)

        wpf_tc_submenu(tcindex).tcMain.Items(tabindex).header = sp
    End Sub

    ''' <summary>
    ''' Always targets submenu 1, the video tabs. With REC false the header is text only. With REC
    ''' true a red dot is added, and RECshow switches it between Visible and Hidden. Hidden still
    ''' reserves its space, so toggling it does not change the header width.
    ''' </summary>
    Public Sub SetVideoHeader(tabindex As Integer, tabtext As String, REC As Boolean, RECshow As Boolean)
        Dim tb As WPFcontrols.TextBlock = New WPFcontrols.TextBlock()
        Dim Image As New WPFcontrols.Image
        Dim bi As BitmapImage = New BitmapImage()
        Dim sp As WPFcontrols.StackPanel = New WPFcontrols.StackPanel()
        tb.Text = tabtext
        tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
        tb.FontWeight = WPF.FontWeights.Bold
        tb.FontSize = 15
        tb.VerticalAlignment = WPF.VerticalAlignment.Center
        sp.Orientation = WPFcontrols.Orientation.Horizontal
        sp.Children.Add(tb)
        If REC Then
            Dim rect As System.Windows.Shapes.Ellipse = New System.Windows.Shapes.Ellipse
            rect.Name = LNGcommon.RED
            rect.Width = 10
            rect.Height = 10
            rect.Fill = System.Windows.Media.Brushes.Red
            If RECshow Then
                rect.Visibility = WPF.Visibility.Visible
            Else
                rect.Visibility = WPF.Visibility.Hidden
            End If
            rect.Margin = New WPF.Thickness(5, 0, 0, 0)
            sp.Children.Add(rect)
        End If
        wpf_tc_submenu(1).tcMain.Items(tabindex).header = sp
    End Sub

    ''' <summary>
    ''' Layout is skipped while minimized, and the secondary panel is resized only when there are
    ''' devices. Any exception raised here is swallowed.
    ''' </summary>
    Private Sub Resize_form(sender As Object, e As System.EventArgs) Handles Me.Resize
        Try
            'check the window state
            If Me.WindowState <> FormWindowState.Minimized Then
                If deviceqty > 0 Then
                    UC_SecPl.ResizeUC()
                End If

                ' Trace of a restore: going from Maximized to Normal fires Resize while
                ' previousformstate is still Maximized. The code sets the state to Normal and
                ' widens the form by 1 pixel, which fires Resize again. On that second pass the
                ' stored state is Normal, so no further widening occurs.
                If previousformstate = FormWindowState.Maximized Then
                    previousformstate = FormWindowState.Normal
                    Me.Width = Me.Width + 1
                End If

            End If

            'save the form state for next call
            previousformstate = Me.WindowState
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Dive pages are only ever added; a NewDiverQty at or below the current count skips the
    ''' rebuild. Either way, every video selector, language text and license option is refreshed,
    ''' and UC_Report2 gets the new count.
    ''' </summary>
    Public Sub ChangeNbrOfDivers(NewDiverQty As Integer)
        Dim tscount As Integer = UC_Dive.Length

        If tscount < NewDiverQty Then
            Dim tb As WPFcontrols.TextBlock = New WPFcontrols.TextBlock()
            Dim sp As WPFcontrols.StackPanel = New WPFcontrols.StackPanel()
            Dim InitTabWPF As WindowsFormsHost = New WindowsFormsHost()
            Dim ti As WPFcontrols.TabItem = New WPFcontrols.TabItem()


            wpf_tc_submenu(2).tcMain.Items.Clear()
            Dim pagesname As System.String = pagesnametcdive(tscount)
            ' ReDim Preserve keeps the existing pages, and only indices from tscount upward are
            ' created. For example, with tscount = 2 and NewDiverQty = 4, the code creates
            ' UC_Dive(2) and UC_Dive(3), named GoProLive & "3" and GoProLive & "4", because the
            ' name uses i + 1.
            ReDim Preserve UC_Dive(0 To NewDiverQty - 1)
            ReDim Preserve pagesnametcdive(0 To NewDiverQty)
                For i As Integer = tscount To NewDiverQty - 1
                    UC_Dive(i) = New UC_DivePage(i)
                    pagesnametcdive(i) = LNGcommon.GoProLive & (i + 1).ToString
                Next
            UC_SecPl.AddDiver()

            ' The items were cleared above, so every dive tab is recreated and re-hosted, both old
            ' and new ones, with headers and names taken from pagesnametcdive.
            For i As Integer = 0 To NewDiverQty - 1
                tb = New WPFcontrols.TextBlock
                tb.FontFamily = New System.Windows.Media.FontFamily(LNGcommon.arialcenter)
                tb.FontWeight = WPF.FontWeights.Bold
                tb.FontSize = 15
                tb.VerticalAlignment = WPF.VerticalAlignment.Center
                tb.Text = pagesnametcdive(i)
                sp = New WPFcontrols.StackPanel
                sp.Children.Add(tb)
                ti = New WPFcontrols.TabItem
                ti.Name = pagesnametcdive(i)
                ti.Header = sp
                wpf_tc_submenu(2).tcMain.Items.Add(ti)

                UC_Dive(i).Dock = System.Windows.Forms.DockStyle.Fill
                InitTabWPF = New WindowsFormsHost()
                InitTabWPF.Child = UC_Dive(i)
                wpf_tc_submenu(2).tcMain.Items(i).content = InitTabWPF
            Next
        End If
        ' Each video selector is rebuilt as follows: multi comes first, then every diver's chosen
        ' device other than multi, then pagesnametcvideo entries until the item count exceeds
        ' UC_Video.Length. For example, with 3 video pages and one diver on device X, the list is
        ' [multi, X], and the loop then adds pagesnametcvideo(1) and (2).
        For i As Integer = 0 To UC_Video.Length - 1 'changes to all videos
            UC_Video(i).CBvideo.Items.Clear()
            UC_Video(i).CBvideo.Items.Add(LNGcommon.multi)
            For icount As Integer = 0 To UC_Report0.CurrentTeam.Divers.Count - 1
                If UC_Report0.CurrentTeam.Divers(icount).CBDevice.SelectedItem <> LNGcommon.multi Then
                    UC_Video(i).CBvideo.Items.Add(UC_Report0.CurrentTeam.Divers(icount).CBDevice.SelectedItem)
                End If
            Next
            If UC_Video(i).CBvideo.Items.Count - 1 <= UC_Video.Length - 1 Then
                For icount As Integer = UC_Video(i).CBvideo.Items.Count - 1 To UC_Video.Length - 1
                    UC_Video(i).CBvideo.Items.Add(pagesnametcvideo(icount))
                Next
            End If

            ' Divers(i) may not exist when there are fewer divers than video pages. The resulting
            ' exception selects index 0 instead. When the diver's device is multi, the selection
            ' is left as it is after the Clear, which is no selection.
            Try
                If UC_Report0.CurrentTeam.Divers(i).CBDevice.SelectedItem <> LNGcommon.multi Then
                    UC_Video(i).CBvideo.SelectedItem = UC_Report0.CurrentTeam.Divers(i).CBDevice.SelectedItem
                End If
            Catch ex As Exception
                UC_Video(i).CBvideo.SelectedIndex = 0
            End Try
        Next

        ' Language texts are reapplied to every page, including any dive pages just created.
        LanguagePageNames()

        For i As Integer = 0 To deviceqty - 1
            UC_Video(i).Language(UC_OptionsLicense.CB_Language.Text)
        Next

        For i As Integer = 0 To UC_Dive.Length - 1
            UC_Dive(i).Language(UC_OptionsLicense.CB_Language.Text)
        Next

        ' The fixed labels and license options are set on all dive pages, so new pages match
        ' existing ones.
        For i As Integer = 0 To UC_Dive.Length - 1
            UC_Dive(i).Label_Surface1.Text = LNGcommon.surface
            UC_Dive(i).Label_Surface2.Text = LNGcommon.surface
            UC_Dive(i).Label_Surface3.Text = LNGcommon.surface
            UC_Dive(i).Label_Surface4.Text = LNGcommon.surface
            UC_Dive(i).Label_Temperature.Text = LNGcommon.Temperature
            UC_Dive(i).Label_Depth.Text = LNGcommon.Depth
            UC_Dive(i).DiveOptionsPanel.LicenseOptions(FaceMask, UC_OptionsLicense.CB_options.SelectedItem.ToString, LK.OptionEnabled(9), LK.OptionEnabled(10), LK.OptionEnabled(11), LK.OptionEnabled(12), LK.OptionEnabled(13), TestLicense)
        Next
        UC_SecPl.Language(UC_OptionsLicense.CB_Language.Text)
        UC_SecPl.ResizeUC()
        UC_Report2.UpdateDiverQty(NewDiverQty)
    End Sub

    ''' <summary>
    ''' ChangingSensorName is true while the new name spreads to the depth options, the dive pages
    ''' and the data page. Each target sits in its own Try, so a failure in one does not stop the
    ''' others.
    ''' </summary>
    Public Sub SensorName_TextChanged(index As Integer, text As String)

        ChangingSensorName = True
        Dim newtext As String = text

        Try
            ' A name equal to multi is replaced by a default built from the 1-based index; for
            ' example, index 0 gives GOpro & "1".
            If text = LNGcommon.multi Then
                newtext = LNGcommon.GOpro & (index + 1).ToString
            Else
                newtext = text
            End If
        Catch ex As Exception
            newtext = LNGcommon.GOpro & (index + 1).ToString
        End Try


        Try
            ' The depth options device is updated only once it reports isInit.
            If UC_OptionsDepth.Devices(index).isInit Then
                UC_OptionsDepth.Devices(index).TB_Nickname.Text = newtext
                UC_OptionsDepth.Devices(index).CB_Devices.Text = newtext
            End If
        Catch ex As Exception
        End Try


        Try
            For i As Integer = 0 To UC_Dive.Length - 1
                UC_Dive(i).UpdateSensorNames()
            Next
        Catch ex As Exception
        End Try

        Try
            ' Each device appears twice in DataDevices, at index and at index + 8, and both copies
            ' receive the name.
            UC_Data.DataDevices(index).UcDataDevice.Label_Name_Device.Text = newtext
            UC_Data.DataDevices(index + 8).UcDataDevice.Label_Name_Device.Text = newtext
            UC_Data.DataDevices(index).DeviceColor.BG_title.Text = newtext
            UC_Data.DataDevices(index + 8).DeviceColor.BG_title.Text = newtext
        Catch ex As Exception
        End Try


        ChangingSensorName = False
    End Sub

    ''' <summary>
    ''' MultiID(i) chooses which of the four multi-view panels shows device i, so its values must
    ''' fall in 0..3.
    ''' </summary>
    Public Sub SetPreviewWindow()
        If deviceqty > 0 Then
            Dim PreviewWindow() As System.Windows.Forms.Panel = {UC_VideoMulti.Preview_1, UC_VideoMulti.Preview_2, UC_VideoMulti.Preview_3, UC_VideoMulti.Preview_4}

            ' Without the popup, when main tab 1 is selected, the multi tab (index deviceqty)
            ' routes previews to the multi panels and any other tab routes them to each device's
            ' own page; the secondary cams are then hidden. On any other main tab, previews go to
            ' the secondary panel cams, which are shown only when UC_SecPl.display is True.
            If popupVideoPoped = False Then
                If wpf_tc_main.tcMain.SelectedIndex = 1 Then
                    If wpf_tc_submenu(1).tcMain.SelectedIndex = deviceqty Then
                        For i As Integer = 0 To deviceqty - 1
                            videodevice(i).SetPreviewWindow(PreviewWindow(UC_VideoMulti.MultiID(i)))
                        Next
                    Else
                        For i As Integer = 0 To deviceqty - 1
                            videodevice(i).SetPreviewWindow(UC_Video(i).Preview)
                        Next
                    End If

                    For i As Integer = 0 To UC_SecPl.cam.Length - 1
                        UC_SecPl.cam(i).Visible = False
                    Next
                Else
                    For i As Integer = 0 To deviceqty - 1
                        videodevice(i).SetPreviewWindow(UC_SecPl.cam(i).PreviewV)
                    Next
                    If UC_SecPl.display = True Then
                        For i As Integer = 0 To UC_SecPl.cam.Length - 1
                            UC_SecPl.cam(i).Visible = True
                        Next
                    Else
                        For i As Integer = 0 To UC_SecPl.cam.Length - 1
                            UC_SecPl.cam(i).Visible = False
                        Next
                    End If
                End If
            Else
                ' While the popup is open, the main tab selection is ignored: the routing depends
                ' only on the video submenu, and the secondary cams stay hidden.
                If wpf_tc_submenu(1).tcMain.SelectedIndex = deviceqty Then
                    For i As Integer = 0 To deviceqty - 1
                        videodevice(i).SetPreviewWindow(PreviewWindow(UC_VideoMulti.MultiID(i)))
                    Next
                Else
                    For i As Integer = 0 To deviceqty - 1
                        videodevice(i).SetPreviewWindow(UC_Video(i).Preview)
                    Next
                End If
                For i As Integer = 0 To UC_SecPl.cam.Length - 1
                    UC_SecPl.cam(i).Visible = False
                Next
            End If
        End If
    End Sub

End Class
