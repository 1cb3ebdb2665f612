' Holds the shared camera list and video settings, and drives every camera through setup, preview,
' recording, snapshots and on-screen text. GetDevices must run first: it fills videodevice with HD
' or SD camera objects according to SystemType and sizes every per-device array to deviceqty.
' After that, InitDevices and StartPreview bring the cameras up. StartRecord and StopRecord switch
' between recording and streaming according to isStreamEnabled. For HD systems, ScanForHD pings
' camera addresses on a background thread and raises HDcamScanned back on the thread of the
' InvokeObject set by OpenDevices. The handler then readdresses, reinitialises and restarts
' preview on the cameras.
Imports System.Threading
Imports System.Math
Public Module Module_Video
    'Devices
    Public videodevice As New List(Of Interface_Camera)
    ''' <summary>
    ''' Copied from CamQty in GetDevices. It bounds every device loop and every per-device array.
    ''' </summary>
    Public deviceqty As Integer 'Devices quantity
    Public VO_isNTSC As Boolean 'Video mode
    Public VO_isBnW As Boolean 'Is video B&W
    Public VO_renderer As Integer = 0 'renderer type
    ''' <summary>
    ''' Starts with one True element. The ReDim Preserve in GetDevices keeps element 0 and adds
    ''' False for the other cameras.
    ''' </summary>
    Public VO_AudioPreviewON() As Boolean = {True} 'Audio preview is on
    Public VO_AutoRecordRestart As Boolean 'Enable or disable Videorecording autorecord
    ''' <summary>
    ''' Entry a holds the numeric Address of the SD camera that ReorderDevices should give DeviceID
    ''' a.
    ''' </summary>
    Public VD_cameraorder() As Integer 'Order cameras
    ''' <summary>
    ''' Set once the no-audio message has been shown, so later inits do not show it again.
    ''' </summary>
    Public AdvisedBadAudio As Boolean = False 'advise user that no audio is present
    'Stream
    Public isStreamEnabled() As Boolean
    Public OnlinePath() As String
    Public Slice As Integer
    Public OnlineFormat As Integer = 2
    'Snapshot
    Public SnapshotDisplayTime As Integer = 3
    Public SnapshotLabel As String = AppText.DefaultSnapshotLabel
    'OSD
    Public OSDmsg(,) As Boolean 'OSD is on
    Public OSDstr(,) As String 'OSD string
    'Video Pages
    Public StolenEncoders() As String = {AppText.StolenEncoder1, AppText.StolenEncoder2, AppText.StolenEncoder3}
    'Folders
    Public RecordUsingFFmpeg As Boolean = False 'Use FFMPEG to record video
    ''' <summary>
    ''' Built from the project form when the module is first used. A project renamed later is not
    ''' reflected unless this field is reassigned.
    ''' </summary>
    Public foldervideo As String = My.Forms.Frm1_Project.FolderAllProjects & AppText.PathSeparator & My.Forms.Frm1_Project.strProjectName & AppText.VideoFolderName 'Folder where to record video data
    Public folderimage As String = My.Forms.Frm1_Project.FolderAllProjects & AppText.PathSeparator & My.Forms.Frm1_Project.strProjectName & AppText.ImageFolderName 'Folder where to record image data
    'HDEvents
    Public Event RecordingEvent As EventHandler

    'Stream
    Public Sub OpenDevices(Invoke As Object)

        ' SystemType 1 opens nothing here. Any other value opens all SD devices through
        ' Module_2253.
        Select Case My.Forms.Frm1_Project.SystemType
            Case 1 'HD
            Case Else 'SD
                Module_2253.OpenDevices(-1)
        End Select
        ' HDcamScannedRaiseEvent reads InvokeRequired on this object, so it must be set before a
        ' scan finishes.
        InvokeObject = Invoke
    End Sub
    'Get info
    Public Sub GetDevices()
        ' The code appends to videodevice and then indexes it by c, so it expects the list to
        ' start empty.
        deviceqty = My.Forms.Frm1_Project.CamQty
        Dim c As Integer
        If My.Forms.Frm1_Project.SystemType = 1 Then 'HD
            For c = 0 To deviceqty - 1
                Dim HDobj As New V_yCamHD
                videodevice.Add(HDobj)
                ' A temporary HD address: camera 0 gets the prefix plus "100", and camera 2 gets
                ' the prefix plus "102". ScanForHDEventHandler later replaces it with the scanned
                ' address.
                videodevice(c).Address = AppText.HDAddressPrefix & (100 + c).ToString 'placeholder
            Next
        Else 'SD
            For c = 0 To deviceqty - 1
                Dim SDobj As New V_yCam2253(deviceqty)
                videodevice.Add(SDobj)
                ' An SD camera's Address is its index as text ("0", "1", ...). ReorderDevices
                ' matches this against VD_cameraorder.
                videodevice(c).Address = c.ToString 'placeholder
            Next
        End If
        ' Only the audio preview array uses Preserve, so the user's flag for camera 0 survives
        ' while the other arrays start blank.
        ReDim Preserve VO_AudioPreviewON(deviceqty - 1)
        ReDim VD_cameraorder(deviceqty - 1)
        ReDim isStreamEnabled(deviceqty - 1)
        ReDim OnlinePath(deviceqty - 1)
        ReDim OSDmsg(deviceqty - 1, 4)
        ReDim OSDstr(deviceqty - 1, 2)

        For a As Integer = 0 To deviceqty - 1
            ' Starts with identity order, so each camera keeps its position until VD_cameraorder
            ' is changed.
            VD_cameraorder(a) = a
        Next
    End Sub
    'reorder devices
    Public Sub ReorderDevices()
        ' Only device 0 is checked, because every device in one system is of the same kind.
        If videodevice(0).isHD = False Then
            Try
                If deviceqty > 1 Then
                    For a As Integer = 0 To deviceqty - 1
                        For b = 0 To deviceqty - 1
                            ' Example: if VD_cameraorder(0) is 2, the camera whose Address is "2"
                            ' gets DeviceID 0.
                            If videodevice(b).Address = VD_cameraorder(a).ToString Then
                                videodevice(b).DeviceID = a
                                Exit For
                            End If
                        Next
                    Next
                    ' After sorting, list position equals DeviceID, which every devID index
                    ' elsewhere relies on. A camera with no match keeps its old DeviceID.
                    videodevice.Sort(Function(x As Interface_Camera, y As Interface_Camera) x.DeviceID.CompareTo(y.DeviceID))
                End If
            Catch ex As Exception
                ' On any failure, each camera's DeviceID is set to its current list position.
                For a As Integer = 0 To deviceqty - 1
                    videodevice(a).DeviceID = a
                Next
            End Try
        End If
    End Sub
    'Device init
    Public Sub InitDevices()
        For c = 0 To deviceqty - 1
            InitSingleDevice(c)
        Next
    End Sub
    ''' <summary>
    ''' Picks mode, size and renderer from the global settings, initialises the device on the main
    ''' form's window, then applies saturation and audio preview.
    ''' </summary>
    Public Sub InitSingleDevice(devID As Integer)
        Dim VideoMode As VideoMode
        Dim VideoSize As VideoSize
        Dim VideoRenderer As VideoRenderer

        If videodevice(devID).isHD = False Then
            ' SD is always 480p. VO_isNTSC picks only NTSC or PAL.
            VideoSize = VideoSize.p480

            If VO_isNTSC Then
                VideoMode = VideoMode.NTSC
            Else
                VideoMode = VideoMode.PAL
            End If
            ' VO_renderer 1 selects VMR9, 2 selects VMR7, and any other value, including the
            ' default 0, selects EVR.
            If VO_renderer = 1 Then
                VideoRenderer = VideoRenderer.VMR9
            ElseIf VO_renderer = 2 Then
                VideoRenderer = VideoRenderer.VMR7
            Else
                VideoRenderer = VideoRenderer.EVR
            End If

            videodevice(devID).InitializeDevice(VideoMode, VideoSize, My.Forms.Frm2_Main.Handle, VideoRenderer)
        Else
            VideoMode = VideoMode.H264
            VideoRenderer = VideoRenderer.EVR
            ' For HD, the NTSC flag chooses 720p and PAL chooses 1080p. Mode and renderer are
            ' fixed.
            If VO_isNTSC Then
                VideoSize = VideoSize.p720
            Else
                VideoSize = VideoSize.p1080
            End If

            videodevice(devID).InitializeDevice(VideoMode, VideoSize, My.Forms.Frm2_Main.Handle, VideoRenderer)

            Try
                ' When nothing is selected, SelectedItem is Nothing and ToString throws. The empty
                ' Catch lets initialisation continue without an audio source.
                videodevice(devID).SetAudioSource(My.Forms.Frm2_Main.UC_OptionsVideo.AudioControlHD.CB_AudioSource.SelectedItem.ToString)
            Catch ex As Exception
            End Try
        End If

        If VO_isBnW Then
            ' Saturation 0 gives black and white; 128 is used for colour.
            videodevice(devID).SetSaturation(0)
        Else
            videodevice(devID).SetSaturation(128)
        End If
        If VO_AudioPreviewON(devID) Then
            ' Nothing compared with an Integer means 0, so this test means at least one audio
            ' output device exists.
            If NAudio.Wave.WaveOut.DeviceCount <> Nothing Then
                videodevice(devID).StartAudioPreview()
            Else
                If AdvisedBadAudio = False Then
                    AdvisedBadAudio = True
                    ' The message box is shown on its own thread so device initialisation is not
                    ' blocked waiting for the user.
                    Dim t2 = New Threading.Thread(Sub() MessageBox.Show(AppText.NoAudioDeviceMessage))
                    t2.Start()
                End If
            End If
        End If
    End Sub
    'Device restart
    Public Sub RestartDevices()
        For c = 0 To deviceqty - 1
            ' Recording is stopped before each restart so no recording is left running on a
            ' restarted device.
            StopRecord(c)
            videodevice(c).RestartDevice()
        Next

        InitDevices()
        StartPreview()
    End Sub
    Public Sub RestartDevice(devID As Integer)
        StopRecord(devID)
        videodevice(devID).RestartDevice()
        InitSingleDevice(devID)
        ' The preview window is set before preview starts on the reinitialised device.
        My.Forms.Frm2_Main.SetPreviewWindow()
        videodevice(devID).StartPreview()
    End Sub
    'Device close
    Public Sub CloseDevices()
        For c = 0 To deviceqty - 1
            videodevice(c).CloseDevice()
        Next
    End Sub
    Public Sub StartPreview()
        My.Forms.Frm2_Main.SetPreviewWindow()
        For c = 0 To deviceqty - 1
            videodevice(c).StartPreview()
        Next

    End Sub
    Public Sub StartRecord(devID As Integer)
        My.Computer.FileSystem.CreateDirectory(foldervideo)
        ' The file name is the date, a separator, the time, a separator and the 1-based camera
        ' number, so device 0 ends in "1". A restart creates a new name.
        Dim RecTitle As String = FormatDate(Now) & AppText.TitleDateTimeSeparator & FormatTime(Now, True) & AppText.TitleCameraSeparator & (devID + 1).ToString 'Name of the recording
        Dim RecTitleExt As String = AppText.VideoFileExtension

        ' With streaming on, an HD camera also records under the bare title, while an SD camera
        ' only streams to the full path. Without streaming, HD gets the title and SD gets the full
        ' path with extension.
        If isStreamEnabled(devID) Then
            If videodevice(devID).isHD Then
                videodevice(devID).StartRecord(RecTitle, RecordUsingFFmpeg)
            End If
            videodevice(devID).StartStream(foldervideo & AppText.PathSeparator & RecTitle & RecTitleExt)
        Else
            If videodevice(devID).isHD Then
                videodevice(devID).StartRecord(RecTitle, RecordUsingFFmpeg)
            Else
                videodevice(devID).StartRecord(foldervideo & AppText.PathSeparator & RecTitle & RecTitleExt, RecordUsingFFmpeg)
            End If
        End If
        ' The start time is stamped after the start call. RecordingEvent is raised with
        ' My.Application as sender.
        videodevice(devID).RecordingStartTime = Now
        RaiseEvent RecordingEvent(My.Application, Nothing)
    End Sub
    Public Sub StopRecord(devID As Integer)
        ' Mirrors StartRecord's branches, so each device stops whatever StartRecord started for
        ' it.
        If isStreamEnabled(devID) = False Then
            videodevice(devID).StopRecord(RecordUsingFFmpeg)
        Else
            If videodevice(devID).isHD Then
                videodevice(devID).StopRecord(RecordUsingFFmpeg)
            End If
            videodevice(devID).StopStream()
        End If
        RaiseEvent RecordingEvent(My.Application, Nothing)
    End Sub
    Public Sub RestartRecording(devID As Integer)
        StopRecord(devID)
        StartRecord(devID)
    End Sub
    Public Sub TakeSnapshot(devID As Byte)
        My.Computer.FileSystem.CreateDirectory(folderimage)
        Dim FileTitle As String = FormatDate(Now) & AppText.TitleDateTimeSeparator & FormatTime(Now, True) & AppText.TitleCameraSeparator & (devID + 1).ToString 'Name of the photo
        Dim FileTitleExt As String = AppText.ImageFileExtension
        Dim theImage As System.Drawing.Image
        Dim TheText As String
        If videodevice(devID).isHD Then
            ' HD cameras receive only the title. SD cameras receive the full folder path and
            ' extension.
            theImage = videodevice(devID).TakeSnapshot(FileTitle)
            TheText = folderimage & AppText.PathSeparator & FormatDate(Now) & AppText.PathSeparator & FileTitle & AppText.ImageFileExtension
        Else
            theImage = videodevice(devID).TakeSnapshot(folderimage & AppText.PathSeparator & FileTitle & FileTitleExt)
            TheText = folderimage & AppText.PathSeparator & FileTitle & FileTitleExt
        End If
        ' The preview form opens only when the device returned an image.
        If theImage IsNot Nothing Then
            Dim translation As String
            ' The caption follows the language combo text, and any unlisted language falls back to
            ' the default caption.
            Select Case My.Forms.Frm2_Main.UC_OptionsLicense.CB_Language.Text
                Case AppText.Language1
                    translation = AppText.SnapshotCaption1
                Case AppText.Language2
                    translation = AppText.SnapshotCaption2
                Case Else
                    translation = AppText.SnapshotCaptionDefault
            End Select
            ' The preview form gets the caption, SnapshotLabel and SnapshotDisplayTime (3 by
            ' default).
            Dim a As New Frm3_SnapshotPreview(translation, SnapshotLabel, SnapshotDisplayTime, theImage)
            a.Show()
        End If
    End Sub
    'OSD
    Public Sub ApplyOSD(devID As Integer)
        ' SD puts everything into messageText joined by OSDSeparator. HD turns flag 0 into the
        ' colour flag, puts strings 0 and 1 and the dive fields into messageTextTCdive, and puts
        ' the free text into messageText.
        Dim messageText As String = AppText.EmptyText
        Dim messageTextColour As Boolean = False
        Dim messageTextTCdive As String = AppText.EmptyText
        If videodevice(devID).isHD = False Then
            If OSDmsg(devID, 0) Then
                messageText = messageText & FormatDate(Now) & AppText.OSDSeparator & FormatTime(Now, False) & AppText.OSDSeparator
            End If
            If OSDmsg(devID, 1) Then
                messageText = messageText & OSDstr(devID, 0) & AppText.OSDSeparator
            End If
            If OSDmsg(devID, 2) Then
                messageText = messageText & OSDstr(devID, 1) & AppText.OSDSeparator
            End If
            If OSDmsg(devID, 3) Then
                Try
                    ' Page index 0 uses this camera's own dive panel. Otherwise the selected page
                    ' name is looked up in pagesnametcdive, and the dive panel at the matching
                    ' index is used.
                    If My.Forms.Frm2_Main.UC_Video(devID).CB_Page.SelectedIndex = 0 Then
                        messageText = messageText & My.Forms.Frm2_Main.UC_Dive(devID).TB_DiveA.Text & AppText.OSDDiveSeparator & My.Forms.Frm2_Main.UC_Dive(devID).TB_DiveB.Text & AppText.OSDSeparator
                    Else
                        For i = 0 To My.Forms.Frm2_Main.pagesnametcdive.Length - 1
                            If My.Forms.Frm2_Main.UC_Video(devID).CB_Page.SelectedItem = My.Forms.Frm2_Main.pagesnametcdive(i) Then
                                ' Example: if the selected page equals pagesnametcdive(2), the
                                ' text comes from UC_Dive(2). Only the first match is used.
                                messageText = messageText & My.Forms.Frm2_Main.UC_Dive(i).TB_DiveA.Text & AppText.OSDDiveSeparator & My.Forms.Frm2_Main.UC_Dive(i).TB_DiveB.Text & AppText.OSDSeparator
                                Exit For
                            End If
                        Next
                    End If

                Catch ex As Exception
                End Try
            End If
            If OSDmsg(devID, 4) Then
                Dim str As String
                If OSDstr(devID, 2).Contains(AppText.OSDLineBreakToken) Then
                    ' Each line-break token becomes the SD separator, so multi-line text is shown
                    ' on one line.
                    str = OSDstr(devID, 2).Replace(AppText.OSDLineBreakToken, AppText.OSDSeparator)
                Else
                    str = OSDstr(devID, 2)
                End If
                messageText = messageText & str
            End If
        Else
            If OSDmsg(devID, 0) Then
                messageTextColour = True
            End If
            ' On HD, empty strings are skipped so no empty separators are added.
            If OSDmsg(devID, 1) AndAlso OSDstr(devID, 0) <> AppText.EmptyText Then
                messageTextTCdive = messageTextTCdive & OSDstr(devID, 0) & AppText.OSDSeparatorHD
            End If
            If OSDmsg(devID, 2) AndAlso OSDstr(devID, 1) <> AppText.EmptyText Then
                messageTextTCdive = messageTextTCdive & OSDstr(devID, 1) & AppText.OSDSeparatorHD
            End If
            If OSDmsg(devID, 3) Then
                Try
                    If My.Forms.Frm2_Main.UC_Video(devID).CB_Page.SelectedIndex = 0 Then
                        messageTextTCdive = messageTextTCdive & My.Forms.Frm2_Main.UC_Dive(devID).TB_DiveA.Text & AppText.OSDDiveSeparator & My.Forms.Frm2_Main.UC_Dive(devID).TB_DiveB.Text & AppText.OSDSeparator
                    Else
                        For i = 0 To My.Forms.Frm2_Main.pagesnametcdive.Length - 1
                            If My.Forms.Frm2_Main.UC_Video(devID).CB_Page.SelectedItem = My.Forms.Frm2_Main.pagesnametcdive(i) Then
                                messageTextTCdive = messageTextTCdive & My.Forms.Frm2_Main.UC_Dive(i).TB_DiveA.Text & AppText.OSDDiveSeparator & My.Forms.Frm2_Main.UC_Dive(i).TB_DiveB.Text & AppText.OSDSeparator
                                Exit For
                            End If
                        Next
                    End If
                Catch ex As Exception
                End Try
            End If
            If OSDmsg(devID, 4) Then
                Dim str As String
                If OSDstr(devID, 2).Contains(AppText.OSDLineBreakToken) Then
                    ' On HD, line-break tokens become OSDSeparatorHD.
                    str = OSDstr(devID, 2).Replace(AppText.OSDLineBreakToken, AppText.OSDSeparatorHD)
                Else
                    str = OSDstr(devID, 2)
                End If
                messageText = messageText & str
            End If
        End If
        ' All three values are always passed. For SD the colour flag stays False and the HD text
        ' stays empty.
        videodevice(devID).SetOSD(messageText, messageTextColour, messageTextTCdive)
    End Sub
    'Video Quality
    Public Sub SetVideoQuality(index As Integer)
        ' The same index applies to every camera. Index 0 gives SD bitrate 2500 or HD quality 29,
        ' index 2 gives 10000 or 17, and any other index gives 5000 or 23.
        For c = 0 To deviceqty - 1
            Dim QCase As Integer = index
            Select Case QCase
                Case 0 'low
                    If videodevice(c).isHD = False Then
                        videodevice(c).Bitrate = 2500
                    Else
                        videodevice(c).Quality = 29
                    End If
                Case 2 'high
                    If videodevice(c).isHD = False Then
                        videodevice(c).Bitrate = 10000
                    Else
                        videodevice(c).Quality = 17
                    End If
                Case Else 'medium
                    If videodevice(c).isHD = False Then
                        videodevice(c).Bitrate = 5000
                    Else
                        videodevice(c).Quality = 23
                    End If
            End Select
        Next
    End Sub
    'HD
    Public Event HDcamScanned As HDscanEventHandler

    Public Sub ScanForHD(CamIP() As String)
        ' HDisScanning blocks overlapping scans. Only ScanForHDEventHandler clears it.
        If HDisScanning = False Then
            HDisScanning = True
            ' Removing before adding keeps exactly one handler attached across repeated scans.
            RemoveHandler HDcamScanned, AddressOf ScanForHDEventHandler
            AddHandler HDcamScanned, AddressOf ScanForHDEventHandler
            ' Any earlier scan thread is aborted before a new one starts.
            If thScanHD IsNot Nothing Then thScanHD.Abort() : thScanHD = Nothing
            thScanHD = New Thread(Sub() ScanHDCameras(CamIP))
            thScanHD.Start()
        End If
    End Sub

    ''' <summary>
    ''' Pings the prefix plus CamIP(i) for each device index, so CamIP needs at least deviceqty
    ''' entries.
    ''' </summary>
    Private Sub ScanHDCameras(CamIP() As String)
        'scan for cameras in the network
        Dim confirmedcameras As Integer = 0

        ' Entry i becomes True only when the ping to camera i succeeds. A PingException leaves it
        ' False.
        Dim DoubleCheckBackupAddress As Boolean() = New Boolean(deviceqty - 1) {}
        For i = 0 To deviceqty - 1

            Dim thePing As Net.NetworkInformation.Ping
            thePing = New Net.NetworkInformation.Ping
            Dim y = System.Net.IPAddress.Parse(AppText.HDAddressPrefix & CamIP(i))
            Try
                If thePing.Send(y).Status = Net.NetworkInformation.IPStatus.Success Then
                    confirmedcameras += 1
                    DoubleCheckBackupAddress(i) = True
                End If
            Catch ex As Net.NetworkInformation.PingException
            Finally
                thePing.Dispose()
            End Try
        Next
        'end scanning, now initiate logic
        HDcamScannedRaiseEvent(New HDscanEventArgs(confirmedcameras, DoubleCheckBackupAddress, CamIP))

    End Sub

    Public InvokeObject As Object
    Delegate Sub EventCallback(args As HDscanEventArgs)
    Public Sub HDcamScannedRaiseEvent(args As HDscanEventArgs)
        ' When called from the scan thread, the method re-invokes itself on the InvokeObject's
        ' thread and returns. The event, and so the handler's form updates, then run on that
        ' thread.
        If InvokeObject.InvokeRequired Then
            Dim EventFunction As New EventCallback(AddressOf HDcamScannedRaiseEvent)
            InvokeObject.Invoke(EventFunction, New Object() {args})
            Exit Sub
        End If
        RaiseEvent HDcamScanned(InvokeObject, args)
    End Sub

    Private thScanHD As Thread
    Private HDisScanning As Boolean
    Private Sub ScanForHDEventHandler(sender As Object, e As HDscanEventArgs)
        For i = 0 To deviceqty - 1
            ' A camera that is still active but whose address changed is closed. Example: old
            ' suffix "100" and scanned suffix "105" closes device i before it is readdressed.
            If videodevice(i).Address <> AppText.HDAddressPrefix & e.CamIP(i) AndAlso videodevice(i).DeviceLost = False Then
                videodevice(i).CloseDevice()
            End If

            If e.HDfound(i) = False Then
                ' DeviceLost simply mirrors the ping result for that index.
                videodevice(i).DeviceLost = True
            Else
                videodevice(i).DeviceLost = False
            End If
            videodevice(i).Address = AppText.HDAddressPrefix & e.CamIP(i)
            My.Forms.Frm2_Main.UC_OptionsLicense.Serial(i).TB_Serial.Text = videodevice(i).SerialNumber
        Next
        ' After all cameras are readdressed, every device is reinitialised and previewed, and only
        ' then is scanning allowed again.
        InitDevices()
        StartPreview()
        HDisScanning = False
    End Sub
End Module
