Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Forms
Imports System.Windows.Forms.Integration
Imports System.Windows.Media

Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by License and read by the five helpers it calls. It becomes True only when the
    ''' license is valid and the days left are zero or more. Both the invalid branch and the
    ''' stolen-device branch set it False.
    ''' </summary>
    Private bsi As Boolean

    Private R As String

    ''' <summary>
    ''' Requires PreLoadTabs to have run and LicenseKeyComboBox to have a selected item, because
    ''' SelectedItem.ToString is also read outside the Try. The method decides validity, fills the
    ''' licence page, enables or disables tabs by featcase and then refreshes the dependent pages.
    ''' </summary>
    Public Sub License()

        Dim ValidLicense As Boolean = False

        Dim sproductid As String

        ' 0 disables the main tabs and sends the user to the options tab. 1 is the demo case,
        ' which enables the tabs but locks the video count at 1. 2 is the only value that enables
        ' each video's Next button.
        Dim featcase As Integer

        Dim StolenDevice As Boolean = False

        Dim pid As Integer


        ' Any exception in this block forces ValidLicense to False in the Catch. StolenDevice
        ' keeps whatever value it reached before the throw.
        Try

            ' The key is stored upper-cased before any LK field is read below.
            LK.KeyCode = UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString.ToUpper

            'Check license dongle against entries
            For pid = 0 To deviceqty - 1
                ' Each condition can only set the flag, never clear it, so one matching device is
                ' enough. With deviceqty 0 the loop does not run, and only the CPU check below can
                ' still validate.
                If TestLicense Or LK.SerialNo.ToString = UC_OptionsLicense.Serial(pid).SerialBox.Text Or UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString = My.Resources.Licence_Str Or UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString = My.Resources.FullLicence_Str Then
                    ValidLicense = True
                End If
            Next

            ' This check runs after the match loop, so a single listed serial on any device
            ' overrides a match. That device then routes the method to the stolen-device branch,
            ' even if the CPU check later sets ValidLicense again.
            For i = 0 To deviceqty - 1
                For j = 0 To StolenEncoders.Length - 1
                    If videodevice(i).SerialNumber = StolenEncoders(j) Then
                        StolenDevice = True
                        ValidLicense = False
                    End If
                Next
            Next

            ' Only system type 2 also accepts a processor ID as the licence serial, read through a
            ' WMI query.
            If My.Settings.SystemType = 2 Then

                Dim ProcessorInformation As String
                Dim searcher As New System.Management.ManagementObjectSearcher(My.Resources.Proc_Str)
                Dim sbProcessorID As New System.Text.StringBuilder()

                For Each moProcessor As System.Management.ManagementObject In searcher.Get()
                    ' Reset for each processor so one CPU's name match cannot carry over to the
                    ' next.
                    Dim foundoem As Boolean = False
                    ProcessorInformation = My.Resources.Empty_Str

                    For Each prop In moProcessor.Properties
                        ' A property with no value throws on ToString. That exception is caught
                        ' per property, so the remaining properties are still read.
                        Try
                            If prop.Name = My.Resources.Name_Str AndAlso prop.Value.ToString.Contains(My.Resources.Intel_Str) Then
                                foundoem = True
                            End If
                            If prop.Name = My.Resources.Processor_Str Then
                                ProcessorInformation = prop.Value.ToString
                            End If
                        Catch exprop As Exception

                        End Try
                    Next

                    ' Both conditions are needed: a name containing the resource text and a
                    ' non-empty processor field.
                    If foundoem = True And ProcessorInformation <> My.Resources.Empty_Str Then
                        Try
                            ' Takes the third piece after the first split, then the first piece of
                            ' that after the second split. Fewer than three pieces throws
                            ' IndexOutOfRange, which is caught below, and this processor adds
                            ' nothing.
                            Dim pif() As String = Split(Split(ProcessorInformation, My.Resources.ProcSplit1_Str)(2), My.Resources.ProcSplit2_Str)
                            If pif(0).Substring(0, 2) = My.Resources.ProcPrefix_Str Then
                                Dim prid As String = pif(0).Remove(0, 2)
                                ' pif(0) must be at least 8 characters: 2 for the prefix and 6
                                ' kept. For example, a 10-character field keeps characters 3 to 8.
                                ' A shorter field throws in Substring, and the exception is
                                ' swallowed.
                                prid = prid.Substring(0, 6)
                                sbProcessorID.Append(prid)
                                sbProcessorID.Append(My.Resources.ProcAppend_Str)

                                ' A matching processor ID validates the licence just as a matching
                                ' device serial does.
                                If LK.SerialNo.ToString = prid Then
                                    ValidLicense = True
                                End If
                            End If
                        Catch exsbpid As Exception

                        End Try
                    End If
                Next
                ' Every accepted ID is followed by the append string. The box is empty when no
                ' processor passed.
                UC_OptionsLicense.CPUSerialNo.Text = sbProcessorID.ToString
            End If

        Catch ex As Exception
            ValidLicense = False
        End Try

        If StolenDevice = False Then

            If ValidLicense = False Then
                bsi = False
                UC_OptionsLicense.ProductID.Text = My.Resources.Empty_Str
                UC_OptionsLicense.ExpirationDate.Text = My.Resources.Empty_Str
                ' And evaluates both sides. The demo entry gets featcase 1 only with at least one
                ' device, and otherwise falls to status 1 with featcase 0.
                If UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString = My.Resources.Demo_Str And deviceqty > 0 Then
                    UC_OptionsLicense.LicenseStatus.Text = UC_OptionsLicense.strlicensestatus0
                    featcase = 1
                Else
                    UC_OptionsLicense.LicenseStatus.Text = UC_OptionsLicense.strlicensestatus1
                    featcase = 0
                End If
            Else

                sproductid = LK.ProductID.ToString
                Dim fdt As String

                ' Only a real key derives its date from the product ID. The test licence and the
                ' two fixed entries take the branches below.
                If Not TestLicense And UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString <> My.Resources.Licence_Str And UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString <> My.Resources.FullLicence_Str Then
                    Dim fullproductid As String

                    Try
                        ' Reads the first eight characters as 4, 2 and 2 and joins them. For
                        ' example, "20301231" gives "2030", "12" and "31" with the join text
                        ' between them. A product ID under eight characters uses the fallback date
                        ' text.
                        fullproductid = sproductid.Substring(0, 4) & My.Resources.DateJoin_Str & sproductid.Substring(4, 2) & My.Resources.DateJoin_Str & sproductid.Substring(6, 2)
                    Catch excpid As Exception
                        fullproductid = My.Resources.DateTime2K00_Str
                    End Try
                    ' ParseExact is not inside a Try, so text that does not form a date under the
                    ' format leaves License by exception before any tab is updated.
                    Dim valdt As Date = Date.ParseExact(fullproductid, My.Resources.DateFormat_Str, System.Globalization.DateTimeFormatInfo.InvariantInfo)

                    UC_OptionsLicense.ProductID.Text = SharedSub.FormatDate(valdt)
                    ' The expiry date is at midnight. If it is 10 days later and the time is now
                    ' noon, 9.5 + 1 gives 10.5 days before formatting.
                    UC_OptionsLicense.ExpirationDate.Text = (valdt.Subtract(Now).TotalDays + 1).ToString(My.Resources.TotalDays_Str)
                ElseIf TestLicense Then
                    UC_OptionsLicense.ExpirationDate.Text = (TestLicenseDate.Subtract(Now).TotalDays + 1).ToString(My.Resources.TotalDays_Str)
                Else
                    ' The two fixed entries always show 365 days, assigned as text.
                    UC_OptionsLicense.ExpirationDate.Text = 365
                End If

                ' The later tests compare the displayed text, which is converted to a number for
                ' each comparison.
                fdt = UC_OptionsLicense.ExpirationDate.Text

                If fdt >= 0 Then
                    ' Three bands with a flag each. At 30 days or fewer the message shows on every
                    ' call. In a wider band it shows once, until the flag is cleared by a later
                    ' call that finds more days left.
                    If fdt <= 30 Then
                        System.Windows.Forms.MessageBox.Show(fdt & My.Resources.LicExpired_Str)
                        UC_OptionsLicense.ExpireShowed(0) = True
                        UC_OptionsLicense.ExpireShowed(1) = True
                        UC_OptionsLicense.ExpireShowed(2) = True
                    ElseIf fdt <= 60 Then
                        If UC_OptionsLicense.ExpireShowed(0) = False Then
                            System.Windows.Forms.MessageBox.Show(fdt & My.Resources.LicExpired_Str)
                        End If
                        UC_OptionsLicense.ExpireShowed(0) = True
                        UC_OptionsLicense.ExpireShowed(1) = True
                        UC_OptionsLicense.ExpireShowed(2) = True
                    ElseIf fdt <= 120 Then
                        If UC_OptionsLicense.ExpireShowed(1) = False Then
                            System.Windows.Forms.MessageBox.Show(fdt & My.Resources.LicExpired_Str)
                        End If
                        UC_OptionsLicense.ExpireShowed(0) = False
                        UC_OptionsLicense.ExpireShowed(1) = True
                        UC_OptionsLicense.ExpireShowed(2) = True
                    ElseIf fdt <= 180 Then
                        If UC_OptionsLicense.ExpireShowed(2) = False Then
                            System.Windows.Forms.MessageBox.Show(fdt & My.Resources.LicExpired_Str)
                        End If
                        UC_OptionsLicense.ExpireShowed(0) = False
                        UC_OptionsLicense.ExpireShowed(1) = False
                        UC_OptionsLicense.ExpireShowed(2) = True
                    Else
                        UC_OptionsLicense.ExpireShowed(0) = False
                        UC_OptionsLicense.ExpireShowed(1) = False
                        UC_OptionsLicense.ExpireShowed(2) = False
                    End If

                    ' Any non-negative count counts as licensed, including the warning bands.
                    bsi = True
                    UC_OptionsLicense.LicenseStatus.Text = UC_OptionsLicense.strlicensestatus2
                    featcase = 2
                Else
                    UC_OptionsLicense.LicenseStatus.Text = UC_OptionsLicense.strlicensestatus3
                    featcase = 0
                End If
            End If

            ' Main tabs 0, 2 and 3 and options sub-tab 2 (the depth page) are disabled. Main tab
            ' 4, which holds the options submenu, is selected so the licence page stays reachable.
            If featcase = 0 Then
                wpf_tc_main.tctcm.Items(0).IsEnabled = False
                wpf_tc_main.tctcm.Items(2).IsEnabled = False
                wpf_tc_main.tctcm.Items(3).IsEnabled = False
                wpf_tc_submenu(4).tctcs.Items(2).IsEnabled = False
                wpf_tc_main.tctcm.SelectedIndex = 4
            Else
                wpf_tc_main.tctcm.Items(0).IsEnabled = True
                wpf_tc_main.tctcm.Items(2).IsEnabled = True
                wpf_tc_main.tctcm.Items(3).IsEnabled = True
                wpf_tc_submenu(4).tctcs.Items(2).IsEnabled = True
                If featcase = 1 Then
                    ' The demo forces a single video, with its controls locked.
                    UC_OptionsVideo.NumericUpDown5.Value = 1
                    UC_OptionsVideo.NumericUpDown5.Enabled = False
                    UC_OptionsVideo.Button5.Enabled = False
                    UC_OptionsVideo.Button10.Enabled = False
                Else
                    UC_OptionsVideo.NumericUpDown5.Enabled = True
                    UC_OptionsVideo.Button5.Enabled = True
                    UC_OptionsVideo.Button10.Enabled = True
                End If
            End If


            ' Demo (1) and restricted (0) both show the expired text and lose Next.
            If featcase = 2 Then
                For index = 0 To UC_Video.Length - 1
                    UC_Video(index).Next_btn.Enabled = True
                    UC_Video(index).PlayerTime.Text = My.Resources.Empty_Str
                Next
            Else
                For index = 0 To UC_Video.Length - 1
                    UC_Video(index).PlayerTime.Text = My.Resources.Expired_Str
                    UC_Video(index).Next_btn.Enabled = False
                Next
            End If
        Else
            ' Same as the invalid case, but main tab 1 is selected and card numbers are shown. The
            ' share buttons are disabled as well.
            bsi = False
            UC_OptionsLicense.ProductID.Text = My.Resources.Empty_Str
            UC_OptionsLicense.ExpirationDate.Text = My.Resources.Empty_Str
            UC_OptionsLicense.LicenseStatus.Text = UC_OptionsLicense.strlicensestatus1
            wpf_tc_main.tctcm.Items(0).IsEnabled = False
            wpf_tc_main.tctcm.Items(2).IsEnabled = False
            wpf_tc_main.tctcm.Items(3).IsEnabled = False
            wpf_tc_submenu(4).tctcs.Items(2).IsEnabled = False
            wpf_tc_main.tctcm.SelectedIndex = 1
            For index = 0 To UC_Video.Length - 1
                UC_Video(index).CardNumber.Visible = True
                UC_Video(index).Next_btn.Enabled = False
                UC_Video(index).Facebook_btn.Enabled = False
                UC_Video(index).Youtube_btn.Enabled = False
            Next
        End If

        ' These run on every branch and read bsi as set above. UMultimediaMenu runs last and may
        ' change the tab selection made earlier.
        UPageReport()
        UVideoDiveds()
        UOptLdisGases()
        UOptLicsGPS()
        UMultimediaMenu()
    End Sub

    'Show summary report page if the requirements are met
    Private Sub UPageReport()
        ' The entry needs bsi plus option 1, the demo entry or the first fixed entry. Contains
        ' checks keep it from being added twice.
        If bsi = True And (LK.OptionEnabled(1) = True Or UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString = My.Resources.Demo_Str Or UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString = My.Resources.Licence_Str) Then
            If UC_Report0.Combobox1.Items.Contains(My.Resources.SummaryReport_Str) = False Then
                UC_Report0.Combobox1.Items.Add(My.Resources.SummaryReport_Str)
            End If
            ' The summary page is shown only when predivelastpage matches the resource text.
            ' Otherwise the item selected is the Combobox_Str one and the default page is shown.
            If predivelastpage = My.Resources.preDive_Str Then
                UC_Report0.Combobox1.SelectedItem = My.Resources.SummaryReport_Str
                UC_Report0.ShowMermaidPage()
            Else
                ' IndexOf gives -1 when that item is absent, which leaves no item selected.
                UC_Report0.Combobox1.SelectedIndex = UC_Report0.Combobox1.Items.IndexOf(My.Resources.Combobox_Str)
                UC_Report0.ShowDefaultPage()
            End If
        Else
            If UC_Report0.Combobox1.Items.Contains(My.Resources.SummaryReport_Str) = True Then
                UC_Report0.Combobox1.Items.Remove(My.Resources.SummaryReport_Str)
            End If
            UC_Report0.ShowDefaultPage()
        End If
    End Sub

    ''' <summary>
    ''' Passes bsi, the selected key text, options 9 to 13 and the test flag to every dive page's
    ''' control.
    ''' </summary>
    Private Sub UVideoDiveds()
        For index = 0 To UC_Dive.Length - 1
            UC_Dive(index).DifficultUserControl.LicenseOptions(bsi, UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString, LK.OptionEnabled(9), LK.OptionEnabled(10), LK.OptionEnabled(11), LK.OptionEnabled(12), LK.OptionEnabled(13), TestLicense)
        Next
    End Sub

    Private Sub UOptLdisGases()
        Dim ownertextline As String = UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString

        ' Option 5 or 6, the demo entry or the first fixed entry unlock the page that this method
        ' places in options sub-tab 3.
        If bsi = True And (LK.OptionEnabled(5) = True Or LK.OptionEnabled(6) = True Or ownertextline = My.Resources.Demo_Str Or ownertextline = My.Resources.Licence_Str) Then
            ' A new host is created on each call. UC_Gas is moved into it, and the old host is
            ' dropped when Content is replaced.
            Dim ehH = New WindowsFormsHost()
            ehH.Child = UC_Gas
            UC_Gas.UpdateLicense(True)
            wpf_tc_submenu(4).tctcs.Items(3).Content = ehH
            wpf_tc_submenu(4).tctcs.Items(3).IsEnabled = True
        Else
            wpf_tc_submenu(4).tctcs.Items(3).IsEnabled = False
            ' Clearing Content removes the hosted control, as well as disabling the tab.
            wpf_tc_submenu(4).tctcs.Items(3).Content = Nothing
        End If
    End Sub

    'Add tab with options for the user to add a GPS payer
    Private Sub UOptLicsGPS()
        Dim ownertextline As String = UC_OptionsLicense.LicenseKeyComboBox.SelectedItem.ToString

        ' Unlike the gas page, the demo entry does not qualify here. Only option 25 or the first
        ' fixed entry does.
        If bsi = True And (LK.OptionEnabled(25) = True Or ownertextline = My.Resources.Licence_Str) Then
            Dim ehG = New WindowsFormsHost()
            ehG.Child = UC_GPS

            For index = 0 To UC_Video.Length - 1
                UC_Video(index).FileInfoButton.Visible = True
            Next

            wpf_tc_submenu(4).tctcs.Items(4).Content = ehG
            wpf_tc_submenu(4).tctcs.Items(4).IsEnabled = True
        Else
            ' Every video page also hides its GPS elements when the GPS page is locked.
            For index = 0 To UC_Video.Length - 1
                UC_Video(index).HideGPS()
            Next
            wpf_tc_submenu(4).tctcs.Items(4).IsEnabled = False
            wpf_tc_submenu(4).tctcs.Items(4).Content = Nothing
        End If
    End Sub

    Private Sub UMultimediaMenu()
        ' Type 2 always disables main tab 1 and options sub-tab 1, whatever the licence.
        If My.Settings.SystemType = 2 Then
            wpf_tc_main.tctcm.Items(1).IsEnabled = False
            wpf_tc_submenu(4).tctcs.Items(1).IsEnabled = False
            ' When licensed, a selection left on the disabled tab 1 moves to tab 2. The
            ' stolen-device branch selects 1 with bsi False, so it stays there.
            If bsi = True Then
                If wpf_tc_main.tctcm.SelectedIndex = 1 Then
                    wpf_tc_main.tctcm.SelectedIndex = 2
                End If
            End If
        Else
            wpf_tc_main.tctcm.Items(1).IsEnabled = True
            wpf_tc_submenu(4).tctcs.Items(1).IsEnabled = True
        End If
    End Sub

    'Add basic tabs in the User interface
    Private Sub PreLoadTabs(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Runs on form Load and must finish before License is called, because License addresses
        ' the tab indices built here.
        Dim eh = New ElementHost()
        wpf_tc_main = New TC_TabControl_Main()
        eh.Child = wpf_tc_main
        eh.Dock = DockStyle.Fill


        'Define tab systems
        ReDim wpf_tc_submenu(4)
        ' Creates all five submenus. Entries 0 and 4 are replaced below, and 1 to 3 stay as empty
        ' instances.
        For j = 0 To 4
            wpf_tc_submenu(j) = New TC_TabControl_SubMenu()
        Next

        'Add Report Tab
        wpf_tc_submenu(0) = New TC_TabControl_SubMenu()
        ' Cleared so the report tabs added next start at index 0.
        wpf_tc_submenu(0).tctcs.Items.Clear()

        'title to tab header
        Dim r_tbl As New TextBlock()
        ' Every tab header below repeats this style: the resource font, bold, size 15, centred.
        r_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        r_tbl.FontWeight = FontWeights.Bold
        r_tbl.FontSize = 15
        r_tbl.VerticalAlignment = VerticalAlignment.Center
        r_tbl.Text = My.Resources.Report_Str

        Dim r_pn = New StackPanel()
        r_pn.Children.Add(r_tbl)

        ' Create a WindowsFormsHost object to host UserControl
        Dim r_ehr = New WindowsFormsHost()

        ' Create entire user control
        UC_Report0 = New UC_ReportPage0()
        UC_Report0.Dock = DockStyle.Fill

        ' Add UserControl to WindowsFormsHost
        r_ehr.Child = UC_Report0

        ' Create a TabItem object
        Dim r_ti As New TabItem
        r_ti.Name = My.Resources.Report_Str

        ' Assign panel to header
        r_ti.Header = r_pn

        ' Assign WindowsFormsHost to Content
        r_ti.Content = r_ehr

        ' Add the TabItem object to the TabControl
        wpf_tc_submenu(0).tctcs.Items.Add(r_ti)


        ' This tab and the next share Report1_Str for header text and Name.
        r_tbl = New TextBlock()
        r_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        r_tbl.FontWeight = FontWeights.Bold
        r_tbl.FontSize = 15
        r_tbl.VerticalAlignment = VerticalAlignment.Center
        r_tbl.Text = My.Resources.Report1_Str
        r_pn = New StackPanel()
        r_pn.Children.Add(r_tbl)
        r_ehr = New WindowsFormsHost()
        UC_Report1 = New UC_ReportPage1()
        UC_Report1.Dock = DockStyle.Fill
        r_ehr.Child = UC_Report1
        r_ti = New TabItem
        r_ti.Name = My.Resources.Report1_Str
        r_ti.Header = r_pn
        r_ti.Content = r_ehr
        wpf_tc_submenu(0).tctcs.Items.Add(r_ti)

        r_tbl = New TextBlock()
        r_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        r_tbl.FontWeight = FontWeights.Bold
        r_tbl.FontSize = 15
        r_tbl.VerticalAlignment = VerticalAlignment.Center
        r_tbl.Text = My.Resources.Report1_Str
        r_pn = New StackPanel()
        r_pn.Children.Add(r_tbl)
        r_ehr = New WindowsFormsHost()
        UC_Report2 = New UC_ReportPage2()
        UC_Report2.Dock = DockStyle.Fill
        r_ehr.Child = UC_Report2
        r_ti = New TabItem
        r_ti.Name = My.Resources.Report1_Str
        r_ti.Header = r_pn
        r_ti.Content = r_ehr
        wpf_tc_submenu(0).tctcs.Items.Add(r_ti)

        'Add Options Tab


        wpf_tc_submenu(4) = New TC_TabControl_SubMenu()
        ' The order in which items are added sets the indices that License and its helpers use. 0
        ' is the licence page, 1 video and 2 depth. 3 and 4 start with empty hosts.
        wpf_tc_submenu(4).tctcs.Items.Clear()

        Dim o_tbl = New TextBlock()
        o_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        o_tbl.FontWeight = FontWeights.Bold
        o_tbl.FontSize = 15
        o_tbl.VerticalAlignment = VerticalAlignment.Center
        o_tbl.Text = My.Resources.Options_Str

        Dim o_pn = New StackPanel()
        o_pn.Children.Add(o_tbl)

        Dim o_ehr = New WindowsFormsHost()

        ' Create entire user control
        UC_OptionsLicense = New UC_OptionsLicensePage()
        UC_OptionsLicense.Dock = DockStyle.Fill

        ' Add UserControl to WindowsFormsHost
        o_ehr.Child = UC_OptionsLicense

        ' Create a TabItem object
        Dim o_ti = New TabItem
        o_ti.Name = My.Resources.LicenceOptions_Str

        ' Assign panel to header
        o_ti.Header = o_pn

        ' Assign WindowsFormsHost to Content
        o_ti.Content = o_ehr

        ' Add the TabItem object to the TabControl
        wpf_tc_submenu(4).tctcs.Items.Add(o_ti)


        o_tbl = New TextBlock()
        o_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        o_tbl.FontWeight = FontWeights.Bold
        o_tbl.FontSize = 15
        o_tbl.VerticalAlignment = VerticalAlignment.Center
        o_tbl.Text = My.Resources.Video_Str
        o_pn = New StackPanel()
        o_pn.Children.Add(o_tbl)
        o_ehr = New WindowsFormsHost()
        UC_OptionsVideo = New UC_OptionsVideoPage()
        UC_OptionsVideo.Dock = DockStyle.Fill
        o_ehr.Child = UC_OptionsVideo
        o_ti = New TabItem
        o_ti.Name = My.Resources.VideoOptions_Str
        o_ti.Header = o_pn
        o_ti.Content = o_ehr
        wpf_tc_submenu(4).tctcs.Items.Add(o_ti)

        o_tbl = New TextBlock()
        o_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        o_tbl.FontWeight = FontWeights.Bold
        o_tbl.FontSize = 15
        o_tbl.VerticalAlignment = VerticalAlignment.Center
        o_tbl.Text = My.Resources.Depth_Str
        o_pn = New StackPanel()
        o_pn.Children.Add(o_tbl)
        o_ehr = New WindowsFormsHost()
        UC_OptionsDepth = New UC_OptionsDepthPage()
        UC_OptionsDepth.Dock = DockStyle.Fill
        o_ehr.Child = UC_OptionsDepth
        o_ti = New TabItem
        o_ti.Name = My.Resources.DepthOptions_Str
        o_ti.Header = o_pn
        o_ti.Content = o_ehr
        wpf_tc_submenu(4).tctcs.Items.Add(o_ti)

        o_tbl = New TextBlock()
        o_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        o_tbl.FontWeight = FontWeights.Bold
        o_tbl.FontSize = 15
        o_tbl.VerticalAlignment = VerticalAlignment.Center
        o_tbl.Text = My.Resources.Multimedia_Str
        o_pn = New StackPanel()
        o_pn.Children.Add(o_tbl)
        ' This empty host at index 3 is the one UOptLdisGases replaces with the gas host.
        o_ehr = New WindowsFormsHost()
        o_ti = New TabItem
        o_ti.Name = My.Resources.MultimediaOptions_Str
        o_ti.Header = o_pn
        o_ti.Content = o_ehr
        wpf_tc_submenu(4).tctcs.Items.Add(o_ti)

        o_tbl = New TextBlock()
        o_tbl.FontFamily = New FontFamily(My.Resources.Font_Str)
        o_tbl.FontWeight = FontWeights.Bold
        o_tbl.FontSize = 15
        o_tbl.VerticalAlignment = VerticalAlignment.Center
        o_tbl.Text = My.Resources.GasOptions_Str
        o_pn = New StackPanel()
        o_pn.Children.Add(o_tbl)
        ' This empty host at index 4 is the one UOptLicsGPS replaces with the GPS host.
        o_ehr = New WindowsFormsHost()
        o_ti = New TabItem
        o_ti.Name = My.Resources.GasPeekOptions_Str
        o_ti.Header = o_pn
        o_ti.Content = o_ehr
        wpf_tc_submenu(4).tctcs.Items.Add(o_ti)


        ' Add the Submenus to Summary page
        wpf_tc_main.tctcm.Items(0).Content = wpf_tc_submenu(0) 'report
        ' Main tabs 0 and 4 receive the submenus, so TC_TabControl_Main must provide at least five
        ' items.
        wpf_tc_main.tctcm.Items(4).Content = wpf_tc_submenu(4) 'options


        'Add the TabControl to the Panel
        Panel1.Controls.Add(eh)


        WindowState = FormWindowState.Maximized

        WindowState = FormWindowState.Normal

    End Sub

End Class
