' Keeps the video devices, recording state and log files in step with the hardware and the user
' interface. Two timers drive most of it: the second timer blinks the on-screen display, checks
' each device and retries reconnection, and the minute timer refreshes the disk-space estimate.
' WndProc reacts to device-change messages; it sets CameraReconnectingDone so the second timer
' runs VideoReconnectionTreatment, or starts a polling timer (UsbDeviceCheck) that sends the same
' lost-device message back to this window. Plain-text logs and the report file are appended line
' by line, each line starting with the date, then DataSeparater, then the time.
Imports System.IO
Imports System.Windows.Threading

Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

    ' The pop-out window is the one made in Frm1_Main.vb (popupTabForm).
    Private ReadOnly Property FormVideo As Frm3_PopupTab
        Get
            Return popupTabForm
        End Get
    End Property
    ''' <summary>
    ''' Flipped on every tick of TimerSecond, so anything shown only while it is True blinks once
    ''' per two seconds.
    ''' </summary>
    Dim OSDON As Boolean
    ''' <summary>
    ''' One flag per device, set by WndProc when a device is lost; while set, each second tick calls
    ''' VideoReconnectionTreatment for that device, and a successful reconnection clears it.
    ''' </summary>
    Dim CameraReconnectingDone() As Boolean
    ''' <summary>
    ''' One flag per device, set on the first reconnection attempt after a loss, so the loss is
    ''' logged once and not on every retry.
    ''' </summary>
    Dim CameraReconnecting() As Boolean

    ''' <summary>
    ''' Log text is built as the first part, then the one-based device number, then the second part.
    ''' </summary>
    Dim Str_StopRecordWithCameraLostComment As String
    Dim Str_StopRecordWithCameraLostComment2 As String

    Dim Str_CameraReconnectComment3 As String
    Dim Str_CameraReconnectComment2 As String
    Dim Str_CameraLostComment As String
    Dim Str_CameraLostComment2 As String
    Dim Str_CameraReconnectComment As String
    Dim Str_VideoComment As String
    Dim Str_VideoComment2 As String

    ''' <summary>
    ''' Polls every two seconds for unidentified devices; it is Nothing whenever no polling is
    ''' running, and WndProc creates a new one only in that case.
    ''' </summary>
    Dim usbdevicechecktimer As DispatcherTimer

    ''' <summary>
    ''' Shows free and total space, in units of 10^9 bytes, for the drive holding the projects
    ''' folder, and how many hours of video fit in the free space.
    ''' </summary>
    Public Sub UpdateRecordingLeft()
        Dim d As Integer
        Dim p As Double

        'Select the drive with all projects
        Dim splitroot As String() = Split(data_projectpath.FolderAllProjects, DriveSeparator)
        Dim counter As Integer = 0
        splitroot(0) += DriveSeparator
        ' Where drives have no letter (Linux: one root "/"), the drive is the root of the folder's path.
        For Each item In My.Computer.FileSystem.Drives
            If item.Name = splitroot(0) Or item.Name = System.IO.Path.GetPathRoot(data_projectpath.FolderAllProjects) Then
                Exit For
            End If
            counter += 1
        Next
        Dim DriveFree As String = (My.Computer.FileSystem.Drives(counter).AvailableFreeSpace / 1000000000).ToString(NumberFormatString)
        Dim DriveTotal As String = (My.Computer.FileSystem.Drives(counter).TotalSize / 1000000000).ToString(NumberFormatString)
        UC_OptionsVideo.t_spaceleft.Text = DriveFree & UC_OptionsVideo.strspaceleft0 & DriveTotal & UC_OptionsVideo.strspaceleft1
        ' The estimate uses a bitrate in kilobits per second: a fixed table per quality level, or
        ' the device's own bitrate when it reports anything other than 1.
        If RecordUsingFFmpeg Then
            'Probably need to do the calculation better to account for some other variables
            Select Case UC_OptionsVideo.selectedQuality
                Case 0
                    d = 1600
                Case 1
                    d = 3200
                Case 2
                    d = 6400
            End Select
        Else
            If videodevice(0).Bitrate = 1 Then
                Select Case UC_OptionsVideo.selectedQuality
                    Case 0
                        d = 2500
                    Case 1
                        d = 5000
                    Case 2
                        d = 10000
                End Select
            Else
                d = videodevice(0).Bitrate
            End If
        End If
        ' Bytes per hour are kbit/s × 1000 × 3600 / 8. For example, at 3200 that gives
        ' 1,440,000,000 bytes per hour, so 100,000,000,000 free bytes show about 69.4 hours.
        p = (My.Computer.FileSystem.Drives(counter).AvailableFreeSpace / ((1000.0 * d * 3600) / 8))
        UC_OptionsVideo.t_videohoursleft.Text = p.ToString(NumberFormatString) & UC_OptionsVideo.strvideohoursleft
    End Sub

    ''' <summary>
    ''' Runs once per device each second. The record button's FlatStyle doubles as the wanted state:
    ''' Flat means recording was asked for, and Standard means stopped.
    ''' </summary>
    Private Sub VideoDeviceCheck(ByVal r As Integer)
        ' When a device reports that it exited, the button is set back to the stopped look and the
        ' flag is cleared, so this happens once per exit.
        If videodevice(r).HasExited Then
            ButtonDesign(UC_Video(r).b_rec, Color.Black, Color.Transparent, FlatStyle.Standard)
            videodevice(r).HasExited = False
        End If
        If videodevice(r).IsRecording Then
            If Not RecordUsingFFmpeg Then
                'Change recording to new file Durée máxima d’un enregistrement individuel (options video
                If Now.Subtract(videodevice(r).RecordingStartTime) > TimeSpan.FromMinutes(UC_OptionsVideo.n_maxrecordtime.Value) Then
                    RestartRecording(r)
                End If
            End If
            ' The recording indicator follows OSDON, so it blinks while recording.
            UC_SecPl.cam(r).t_rec.Visible = OSDON
            SetVideoHeader(r, CStr(wpf_tc_submenu(1).tc_tab.Items(r).header.Items(0).content), True, OSDON)
        Else 'not recording
            ' The button shows recording wanted but the device isn't recording, so recording is
            ' started again and the button is restyled to match.
            If UC_Video(r).b_rec.FlatStyle <> FlatStyle.Standard Then
                StartRecord(r)
                ButtonDesign(UC_Video(r).b_rec, Color.White, Color.Maroon, FlatStyle.Flat)
            End If
            UC_SecPl.cam(r).t_rec.Visible = False
            SetVideoHeader(r, CStr(wpf_tc_submenu(1).tc_tab.Items(r).header.Items(0).content), False, OSDON)
        End If
    End Sub

    ''' <summary>
    ''' Called every second while CameraReconnectingDone is set. Any exception ends that attempt
    ''' quietly, and the flag stays set so the next tick tries again.
    ''' </summary>
    Private Sub VideoReconnectionTreatment(ByVal r As Integer)
        Try
            If Not CameraReconnecting(r) Then
                LogStringComment(LogSourceVideo, Str_CameraLostComment & (r + 1).ToString & Str_CameraLostComment2)
                DataLogger.AddLog(Str_CameraLostComment & (r + 1).ToString & Str_CameraLostComment2)
                CameraReconnecting(r) = True
            End If
            Try
                ' A failing restart is ignored; the serial check below decides whether the device
                ' came back.
                videodevice(r).RestartDevice()
            Catch ex As Exception
            End Try
            ' Reconnection counts only when the device's serial matches the one in the license
            ' page for this slot. Otherwise both flags stay as they are and the attempt repeats
            ' next second.
            If videodevice(r).SerialNumber = UC_OptionsLicense.Serial(r).t_serial.Text Then
                InitSingleDevice(r)
                StartPreview()
                CameraReconnecting(r) = False
                CameraReconnectingDone(r) = False
                LogStringComment(LogSourceVideo, Str_CameraReconnectComment & (r + 1).ToString & Str_CameraReconnectComment2)
                DataLogger.AddLog(Str_CameraReconnectComment & (r + 1).ToString & Str_CameraReconnectComment2)
                ' WasRecording was set by WndProc when the device was lost mid-recording.
                ' Recording resumes only if VO_AutoRecordRestart is on, but the flag is cleared
                ' either way.
                If videodevice(r).WasRecording Then
                    If VO_AutoRecordRestart Then
                        StartRecord(r)
                        UC_Video(r).b_rec.FlatStyle = FlatStyle.Flat
                        UC_Video(r).b_rec.BackColor = Color.Maroon
                        UC_Video(r).b_rec.ForeColor = Color.White
                        LogStringComment(LogSourceVideo, Str_CameraReconnectComment3 & (r + 1).ToString)
                        DataLogger.AddLog(Str_CameraReconnectComment3 & (r + 1).ToString)
                    End If
                    videodevice(r).WasRecording = False
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the video view between the main window's video tab and the pop-out form. With one
    ''' device the single UC_Video(0) moves; with more, UC_VideoMulti moves, which lives in tab item
    ''' deviceqty, after the per-device tabs.
    ''' </summary>
    Public Sub popupVideo()
        If Not popupVideoPoped Then
            If deviceqty = 1 Then
                ' The tab's content is cleared before the control is added to the pop-out form, so
                ' the control leaves the WPF tab first.
                wpf_tc_submenu(1).tc_tab.Items(0).content = Nothing
                UC_Video(0).Dock = DockStyle.Fill
                FormVideo.Controls.Add(UC_Video(0))
            Else
                wpf_tc_submenu(1).tc_tab.Items(deviceqty).content = Nothing
                UC_VideoMulti.Dock = DockStyle.Fill
                FormVideo.Controls.Add(UC_VideoMulti)
                wpf_tc_submenu(1).tc_tab.SelectedIndex = deviceqty
            End If
            wpf_tc_main.TC_Tab.SelectedIndex = 4
            FormVideo.Size = Me.Size
            FormVideo.Show()
            ' The form is set to Normal, moved to the working area of the screen chosen in the
            ' video options, then maximized, so it maximizes on that screen.
            FormVideo.WindowState = FormWindowState.Normal
            FormVideo.Location = Screen.AllScreens(UC_OptionsVideo.cmb_screennbr.SelectedIndex).WorkingArea.Location
            FormVideo.WindowState = FormWindowState.Maximized
            popupVideoPoped = True
        Else
            ' Coming back, a new WindowsFormsHost is made each time to hold the control again
            ' inside the WPF tab.
            If deviceqty = 1 Then
                FormVideo.Controls.Remove(UC_Video(0))
                Dim ElementHost_VideoControl As New System.Windows.Forms.Integration.WindowsFormsHost
                UC_Video(0).Dock = DockStyle.Fill
                ElementHost_VideoControl.Child = UC_Video(0)
                wpf_tc_submenu(1).tc_tab.Items(0).content = ElementHost_VideoControl
            Else
                FormVideo.Controls.Remove(UC_VideoMulti)
                Dim ElementHost_VideoControl As New System.Windows.Forms.Integration.WindowsFormsHost
                UC_VideoMulti.Dock = DockStyle.Fill
                ElementHost_VideoControl.Child = UC_VideoMulti
                wpf_tc_submenu(1).tc_tab.Items(deviceqty).content = ElementHost_VideoControl
            End If
            wpf_tc_main.TC_Tab.Items(1).IsSelected = True

            ' The secondary panel's visibility is restored from its display flag, which the
            ' show/hide button sets.
            If UC_SecPl.display Then
                UC_SecPl.Visible = True
            Else
                UC_SecPl.Visible = False
            End If
            FormVideo.Hide()
            popupVideoPoped = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the secondary panel and hides the preview panel, then restores the main tab selection
    ''' saved before these changes.
    ''' </summary>
    Private Sub wpf_tc_submenu1_Links_Preview_w_0(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHideShow.Click
        Dim currentselectedindex As Integer = wpf_tc_main.TC_Tab.SelectedIndex
        UC_SecPl.display = True
        UC_SecPl.Visible = True
        UC_SecPl.tl_SeconPanel.Visible = True
        UC_SecPl.ResizeUC()
        pnl_VideoPreview.Visible = False
        wpf_tc_main.TC_Tab.SelectedIndex = currentselectedindex
    End Sub

    ''' <summary>
    ''' Handles page-change flags raised by the WPF tab controls. Each flag is cleared once handled,
    ''' and SetPreviewWindow runs once if either the main page or video submenu changed.
    ''' </summary>
    Private Sub wpf_tc_main_a_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerRefresh.Tick
        Dim pagechange As Boolean
        'Update dive timers
        For r As Integer = 0 To UC_Dive.Length - 1
            UC_Dive(r).DiveValuesUpdate()
        Next
        If wpf_tc_main.PageChanged Then
            pagechange = True
            ' On entering a page, its submenu goes back to the sub-tab last used on that page.
            If wpf_tc_submenu(wpf_tc_main.CurrentPage).tc_tab.SelectedIndex <> wpf_tc_main.SubLastPage(wpf_tc_main.CurrentPage) Then
                wpf_tc_submenu(wpf_tc_main.CurrentPage).tc_tab.SelectedIndex = wpf_tc_main.SubLastPage(wpf_tc_main.CurrentPage)
            End If
            ' Entering the video page from another page while the video is popped out calls
            ' popupVideo, which brings the video back into the main window.
            If wpf_tc_main.LastPage <> 1 AndAlso wpf_tc_main.CurrentPage = 1 AndAlso popupVideoPoped Then
                'If current page is video
                'Wait to update last page value before this is called
                popupVideo()
            End If
            wpf_tc_main.PageChanged = False
        End If
        If wpf_tc_submenu(1).PageChange Then
            pagechange = True
            wpf_tc_submenu(1).PageChange = False
        End If
        ' Leaving or switching a page in submenu 0 cancels a pending pre-dive change, detected by
        ' the button showing StrChangePreDive1.
        If wpf_tc_submenu(0).PageChange Then
            Try
                If UC_Report0.B_ChangePreDive0.Text = UC_Report0.StrChangePreDive1 Then
                    UC_Report0.CancelPreDiveChange()
                End If
            Catch ex As Exception
            End Try
            wpf_tc_submenu(0).PageChange = False
        End If
        If pagechange = True Then
            SetPreviewWindow()
        End If
    End Sub

    ''' <summary>
    ''' The work is split into separate Try blocks so a failure in device handling doesn't stop the
    ''' dive updates, alarms or date fields. An exception for one device skips the remaining devices
    ''' for that tick only.
    ''' </summary>
    Private Sub t_header_Tick(sender As Object, e As EventArgs) Handles TimerSecond.Tick
        'Toggle header display every second
        Try
            OSDON = Not OSDON
            For r As Integer = 0 To deviceqty - 1
                ApplyOSD(r)
                VideoDeviceCheck(r)
                If CameraReconnectingDone(r) Then
                    VideoReconnectionTreatment(r)
                End If
            Next
        Catch ex As Exception
        End Try
        Try
            CalcRelDepths()
            For r As Integer = 0 To UC_Dive.Length - 1
                UC_Dive(r).CurrentScheduleUpdate()
                UC_Dive(r).CheckWarnings()
            Next
        Catch ex As Exception
        End Try
        Try
            If Not UC_Data Is Nothing Then
                UC_Data.AlarmSub()
            End If
        Catch ex As Exception
        End Try
        UC_Report0.t_DateIncrement.Text = FormatDate(Date.Now)
        UC_Report0.TC_DateOfReport.Text = FormatDate(Date.Now)
    End Sub

    ''' <summary>
    ''' Called every second before the dive pages update their schedules and warnings. Nothing in
    ''' the program says what relative depths it should compute or where they go, so it does nothing.
    ''' </summary>
    Private Sub CalcRelDepths()
    End Sub

    ''' <summary>
    ''' Once a minute, disk space and recording hours are recomputed.
    ''' </summary>
    Private Sub t_UpdateSpaceAndTime_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerMinute.Tick
        UpdateRecordingLeft()
    End Sub

    ''' <summary>
    ''' The base handler runs first. basehandled keeps the Catch from passing the same message to
    ''' the base a second time when the failure came after it.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim usbcheckiscompatibilitymode As Boolean
        Dim basehandled As Boolean
        Try
            MyBase.WndProc(m)
            basehandled = True
            If m.Msg = &H219 Then 'WM_DEVICECHANGE
                ' Polling starts only when the first device isn't HD and at least one slot still
                ' holds Str_DefaultSerial, meaning no device has been identified there.
                If Not videodevice(0).isHD Then
                    'Check if current model is HD, no need if camera is already connected
                    For r As Integer = 0 To deviceqty - 1
                        If UC_OptionsLicense.Serial(r).t_serial.Text = Str_DefaultSerial Then
                            usbcheckiscompatibilitymode = True 'Detected device not connected
                        End If
                    Next
                End If
                ' The Is Nothing test stops repeated device-change messages from stacking up
                ' several polling timers.
                If usbcheckiscompatibilitymode AndAlso usbdevicechecktimer Is Nothing Then
                    'If compatibility mode detected, start a timer and check every second if a device was connected
                    usbdevicechecktimer = New System.Windows.Threading.DispatcherTimer
                    AddHandler usbdevicechecktimer.Tick, AddressOf UsbDeviceCheck
                    usbdevicechecktimer.Interval = New TimeSpan(0, 0, 2)
                    usbdevicechecktimer.Start()
                End If
            ElseIf m.Msg = &H8002 Then
                For r As Integer = 0 To deviceqty - 1
                    If videodevice(r).DeviceLost Then
                        If videodevice(r).IsRecording Then
                            ButtonDesign(UC_Video(r).b_rec, Color.Black, Color.Transparent, FlatStyle.Standard)
                            videodevice(r).IsRecording = False
                            videodevice(r).WasRecording = True
                            StopRecord(r)
                            LogStringComment(LogSourceVideo, Str_StopRecordWithCameraLostComment & (r + 1).ToString & Str_StopRecordWithCameraLostComment2)
                            DataLogger.AddLog(Str_StopRecordWithCameraLostComment & (r + 1).ToString & Str_StopRecordWithCameraLostComment2)
                            UC_SecPl.cam(r).t_rec.Visible = False
                            SetVideoHeader(r, CStr(wpf_tc_submenu(1).tc_tab.Items(r).header.Items(0).content), False, OSDON)
                        End If
                        CameraReconnectingDone(r) = True
                    End If
                Next r
            End If
        Catch
            If Not basehandled Then
                Try
                    MyBase.WndProc(m)
                Catch
                End Try
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each tick identifies every slot still holding the default serial: it initializes the device,
    ''' stores its serial and sends the lost-device message to this window. The polling stops on the
    ''' first tick that finds no such slot, so it always runs at least one tick after the last
    ''' identification.
    ''' </summary>
    Private Sub UsbDeviceCheck(sender As Object, e As EventArgs)
        'Usb device detection timer, to stop or run reconnect sub
        Dim DC_deviceidentified As Integer
        Try
            For r As Integer = 0 To deviceqty - 1
                If UC_OptionsLicense.Serial(r).t_serial.Text = Str_DefaultSerial Then
                    Win32_CMD.DisableCompatibilityMode(-1)
                    DC_deviceidentified += 1
                    InitSingleDevice(r)
                    UC_OptionsLicense.Serial(r).t_serial.Text = videodevice(r).SerialNumber
                    Win32_CMD.SendMessage(Me.Handle, &H8002UI, r)
                End If
            Next
            StartPreview()
            ' When all camera reconnected
            If DC_deviceidentified = 0 Then
                usbdevicechecktimer.Stop()
                usbdevicechecktimer = Nothing
            End If
        Catch
            Try
                usbdevicechecktimer.Stop()
            Catch ex As Exception
            End Try
            usbdevicechecktimer = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Appends one line to folderdata plus Source plus ".txt". Separators inside comment2 and
    ''' comment3 are replaced so each stays one field, but Comment1 is written as given. Write
    ''' failures are ignored.
    ''' </summary>
    Public Sub LogDataComment(ByVal Source As String, ByVal Comment1 As String, ByVal comment2 As String, ByVal comment3 As String)
        Dim filepath As String = folderdata & Source & ".txt"
        Dim Totalstring As String = Nothing
        Dim strstmp As String = ""
        Try
            strstmp = strstmp & Comment1 & DataSeparater & Replace(comment2, DataSeparater, DataSeparaterReplace) & DataSeparater & Replace(comment3, DataSeparater, DataSeparaterReplace)
        Catch ex As Exception
        End Try
        Totalstring = FormatDate(Date.Now) & DataSeparater & FormatTime(Date.Now, False) & LogTimeSeparator & strstmp & Environment.NewLine
        Try
            System.IO.File.AppendAllText(filepath, Totalstring, System.Text.Encoding.Default)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same line layout as LogDataComment, with the whole comment in one field and separators
    ''' inside it replaced.
    ''' </summary>
    Public Sub LogStringComment(ByVal Source As String, ByVal Comment As String)
        Dim filepath As String = folderdata & Source & ".txt"
        Dim Totalstring As String = Nothing
        Comment = Replace(Comment, DataSeparater, DataSeparaterReplace)
        Totalstring = FormatDate(Date.Now) & DataSeparater & FormatTime(Date.Now, False) & LogTimeSeparator & Comment & Environment.NewLine
        Try
            System.IO.File.AppendAllText(filepath, Totalstring, System.Text.Encoding.Default)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row for diver divernbr to the report file, writing the header first if the file
    ''' doesn't exist yet. Columns must stay in the same order as in LogReportHeader.
    ''' </summary>
    Public Sub LogReport(ByVal divernbr As Integer)
        Dim filepath As String = folderdata & data_Report.FilePath
        Dim strstmp As String
        If Not My.Computer.FileSystem.FileExists(filepath) Then 'If file not existing, add header
            LogReportHeader()
        End If
        strstmp = Nothing
        'diver table values
        strstmp = FormatDate(Date.Now) & DataSeparater & FormatTime(Date.Now, False)
        ' ReportDiverNumber follows the time with no separator before it, and the header does the
        ' same, so the columns still line up.
        strstmp = strstmp & ReportDiverNumber & (divernbr + 1).ToString
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.B_ApparentMode.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CB_Visibility.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CB_CurrentLevel.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CB_VerticalVis.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyPreDive.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyDive.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyPostDive.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyAllDives.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyAbortedDive.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyCancelledDive.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyIncidentDive.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report1.B_QtyOtherDive.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.companyname)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.contactname)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.phonenumber)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.email)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.address)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.city)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.country)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentClient.zipcode)
        ' Supervisor and assistant text has DataPageSeparatorsplitChar replaced after quoting.
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Supervisor).Replace(DataPageSeparatorsplitChar, DriveSeparator)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Assistant).Replace(DataPageSeparatorsplitChar, DriveSeparator)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Divers(divernbr).B_fullname.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Divers(divernbr).B_gsm.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Divers(divernbr).B_email.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Divers(divernbr).b_life.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Divers(divernbr).b_death.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Report0.CurrentTeam.Divers(divernbr).b_incident.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).Ts_StrDiveStarted)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).Ts_StrArrivedBottom)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).Ts_StrAscentStarted)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).Ts_StrArrivedSurface)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).Data_DiveTime.ToString(ReportTimeFormatFull))
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).b_airtemp.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).b_watermintemp.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).b_o2.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).b_co.Text)
        strstmp = strstmp & DataSeparater & ReportFXtoTXT(UC_Dive(divernbr).b_lel.Text)
        strstmp = strstmp & Environment.NewLine
        Try
            System.IO.File.AppendAllText(filepath, strstmp, System.Text.Encoding.Default)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the column titles in the same order LogReport writes values; a field added to one
    ''' must be added to the other at the same place.
    ''' </summary>
    Public Sub LogReportHeader()
        Dim reporttxtfile As String = folderdata & data_Report.FilePath
        Dim headertxt As String = Nothing
        headertxt = ReportDateTile
        headertxt = headertxt & DataSeparater & ReportTimeTitle
        headertxt = headertxt & ReportDiverNumber
        headertxt = headertxt & DataSeparater & ReportSiteValues
        headertxt = headertxt & DataSeparater & ReportVisibilityTitle
        headertxt = headertxt & DataSeparater & ReportCurrentTitle
        headertxt = headertxt & DataSeparater & ReportVerticalVisTitle
        headertxt = headertxt & DataSeparater & ReportSurveyPreDiveTitle
        headertxt = headertxt & DataSeparater & ReportSurveyDiveTitle
        headertxt = headertxt & DataSeparater & ReportSurveyPostDiveTitle
        headertxt = headertxt & DataSeparater & ReportSurveyAllTitle
        headertxt = headertxt & DataSeparater & ReportAbortTitle
        headertxt = headertxt & DataSeparater & ReportCancelTitle
        headertxt = headertxt & DataSeparater & ReportIncidentTitle
        headertxt = headertxt & DataSeparater & ReportSurveyOtherTitle
        headertxt = headertxt & DataSeparater & ReportClientCompanyNameTitle
        headertxt = headertxt & DataSeparater & ReportClientContactNameTitle
        headertxt = headertxt & DataSeparater & ReportClientPhoneTitle
        headertxt = headertxt & DataSeparater & ReportClientEmailTitle
        headertxt = headertxt & DataSeparater & ReportClientStreetTitle
        headertxt = headertxt & DataSeparater & ReportClientCityTitle
        headertxt = headertxt & DataSeparater & ReportClientCountryTitle
        headertxt = headertxt & DataSeparater & ReportClientZipTitle
        headertxt = headertxt & DataSeparater & ReportSuperVisorTitle
        headertxt = headertxt & DataSeparater & ReportAssistantTitle
        headertxt = headertxt & DataSeparater & ReportDiverFullname
        headertxt = headertxt & DataSeparater & ReportDiverGSM
        headertxt = headertxt & DataSeparater & ReportDiverEmail
        headertxt = headertxt & DataSeparater & ReportDiverLife
        headertxt = headertxt & DataSeparater & ReportDiverDeath
        headertxt = headertxt & DataSeparater & ReportDiverIncident
        headertxt = headertxt & DataSeparater & ReportDiveStarted
        headertxt = headertxt & DataSeparater & ReportArriveBottom
        headertxt = headertxt & DataSeparater & ReportStartAscent
        headertxt = headertxt & DataSeparater & ReportArriveSurface
        headertxt = headertxt & DataSeparater & ReportDiveTime
        headertxt = headertxt & DataSeparater & ReportAirTemp
        headertxt = headertxt & DataSeparater & ReportWaterTemp
        headertxt = headertxt & DataSeparater & ReportO2
        headertxt = headertxt & DataSeparater & ReportCO
        headertxt = headertxt & DataSeparater & ReportLEL
        headertxt = headertxt & Environment.NewLine
        Try
            System.IO.File.AppendAllText(reporttxtfile, headertxt, System.Text.Encoding.Default)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty field. A value containing the separator is wrapped in
    ''' ReportTXTQuote so it reads as one column.
    ''' </summary>
    Private Function ReportFXtoTXT(ByVal txt As String) As String
        If txt Is Nothing Then
            Return ""
        Else
            If txt.Contains(DataSeparater) Then
                txt = ReportTXTQuote & txt & ReportTXTQuote
            End If
            Return txt
        End If
    End Function

    ''' <summary>
    ''' Each line of the license file becomes one item in the feature list, and a trailing newline
    ''' adds an empty last item. A missing file leaves the list unchanged.
    ''' </summary>
    Private Sub PopulateLicenseFeaturesList()
        Dim filepath As String = folderdata & data_OptionsLicense.FilePath
        Try
            If File.Exists(filepath) Then
                Dim licensecontentlist As String() = Split(My.Computer.FileSystem.ReadAllText(filepath, System.Text.Encoding.Default), Environment.NewLine)
                For r As Integer = 0 To licensecontentlist.GetUpperBound(0)
                    DataLogger.lb_features.Items.Add(licensecontentlist(r))
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the x position where the text, measured in the default font at the given size and
    ''' weight, is centred between startpos and endpos. For example, 100 to 300 with text 50 wide
    ''' gives 200 − 25 = 175; the midpoint is rounded by CInt, so 0 to 5 gives a midpoint of 2.
    ''' </summary>
    Private Function GetFontHCenter(ByVal text As String, ByVal startpos As Integer, ByVal endpos As Integer, ByVal fontsize As Single, ByVal applyfontbold As Boolean) As Integer
        Dim graphicsObj As Graphics
        graphicsObj = Me.CreateGraphics()
        Dim sizeTakenByText As SizeF
        Dim drawFont As Font
        If applyfontbold Then
            drawFont = New Font(FontNameDefault, fontsize, FontStyle.Bold)
        Else
            drawFont = New Font(FontNameDefault, fontsize, FontStyle.Regular)
        End If
        sizeTakenByText = graphicsObj.MeasureString(text, drawFont)
        drawFont.Dispose()
        graphicsObj.Dispose()
        Return CInt(((endpos - startpos) / 2) + startpos) - sizeTakenByText.Width / 2
    End Function
End Class
