Imports System.Diagnostics
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' The video area, through the first commit's code. These run here, on a machine with no capture
''' card and no mid2253 library (a card would make the no-device test fail), with Debian's ffmpeg.
''' Not tested here: the live preview, SDK recording, snapshots taken from the card and the device
''' lost/reconnect handling need the card; opening the cameras, starting the preview, applying the
''' OSD each second, the multi-video layouts, the secondary panel and the global options go through
''' the main window, whose tab host is WPF (not in Mono). They are followed through the code.
''' </summary>
Public Class VideoTests

    Private Shared Function Invoke(owner As Object, name As String, ParamArray args As Object()) As Object
        Return owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(owner, args)
    End Function

    ''' <summary>
    ''' SD cameras in slots 0 to n - 1, as Module_Video.GetDevices leaves them; returns camera 0.
    ''' </summary>
    Private Shared Function OneCamera(Optional n As Integer = 1) As V_yCam2253
        Module_Video.videodevice.Clear()
        For i = 0 To n - 1
            Dim cam As New V_yCam2253(n)
            cam.Address = i.ToString()
            Module_Video.videodevice.Add(cam)
        Next
        Module_Video.deviceqty = n
        Module_Video.VO_AudioPreviewON = New Boolean(n - 1) {}
        Module_Video.VO_AudioPreviewON(0) = True
        Module_Video.VD_cameraorder = Enumerable.Range(0, n).ToArray()
        Module_Video.isStreamEnabled = New Boolean(n - 1) {}
        Module_Video.OnlinePath = New String(n - 1) {}
        Module_Video.OSDmsg = New Boolean(n - 1, 4) {}
        Module_Video.OSDstr = New String(n - 1, 2) {}
        Return CType(Module_Video.videodevice(0), V_yCam2253)
    End Function

    <Fact>
    Public Sub NoCaptureDeviceReadsAsLostWithNoSerial()
        Dim cam = OneCamera()
        cam.InitializeDevice(VideoMode.PAL, VideoSize.p480, IntPtr.Zero, VideoRenderer.EVR)
        cam.StartPreview()
        Assert.True(cam.DeviceLost)
        Assert.Equal(TalneVik.Strings.NO_SERIAL_YCAM, cam.SerialNumber)
        Assert.False(cam.IsRecording)
    End Sub

    <Fact>
    Public Sub SnapshotFileIsShownInThePreview()
        Dim cam = OneCamera()
        ' A grey preview frame (NTSC, two cameras or fewer: 640x480) as the card delivers it.
        Dim frame(640 * 480 * 2 - 1) As Byte
        For i = 0 To frame.Length - 1 : frame(i) = 128 : Next
        ' The top-left pixel pair is red: U, Y, V, Y.
        frame(0) = 90 : frame(1) = 81 : frame(2) = 240 : frame(3) = 81
        Dim rgb(640 * 480 * 3) As Byte
        cam.UYVYtoRGB(rgb, frame, 480, 640)
        Dim file As String = Path.Combine(Path.GetTempPath(), "talnevik_snapshot.bmp")
        cam.SaveImageUncompressed(rgb, file, 480, 640)
        Using img As New Bitmap(file), preview As New Frm3_SnapshotPreview("Snapshot", "closes in", 3, img)
            Assert.Equal(New Size(640, 480), Ctl(Of PictureBox)(preview, "PictureBox1").Image.Size)
            Assert.Equal(Color.FromArgb(130, 130, 130), img.GetPixel(10, 10))
            Assert.Equal(Color.FromArgb(254, 0, 0), img.GetPixel(0, 0))
            Assert.Equal("3", Ctl(Of Label)(preview, "LabelSnapshotTime").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SnapshotWithoutCardGivesNoImage()
        ' The Snapshot button's Module_Video.TakeSnapshot also names the main window (WPF), so
        ' the camera is asked here as that method asks it.
        Dim cam = OneCamera()
        Assert.Null(cam.TakeSnapshot(Path.Combine(Path.GetTempPath(), "talnevik_nocard.bmp")))
    End Sub

    <Fact>
    Public Sub CommentAddedFromVideoPageAndEditedInDialog()
        OneCamera()
        Dim comments = AppForms.CommentsForm()
        comments.comments = Nothing
        Using page As New UC_VideoPage(0)
            Ctl(Of TextBox)(page, "TextBoxComments").Text = "gas switch at 12 m"
            Click(page, "ButtonAddComment")
        End Using
        Assert.EndsWith("gas switch at 12 m", comments.comments)
        comments.Show()
        Assert.Equal(comments.comments, Ctl(Of TextBox)(comments, "TextBoxComment0").Text)
        Ctl(Of TextBox)(comments, "TextBoxComment0").Text = "diver 1 back on deck"
        Click(comments, "ButtonApply")
        Assert.Equal("diver 1 back on deck", comments.comments)
    End Sub

    <Fact>
    Public Sub RecordingThroughFfmpegWritesSegmentsAndStops()
        Dim cam = OneCamera()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "talnevik_rec")
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        ' The command line as V_yCam2253.StartRecord builds it for the file Module_Video names.
        Dim file As String = dir & AppText.PathSeparator & "2024-05-10_10h00m00s_Cam1" & AppText.VideoFileExtension
        Dim ffmpeg As New V_zFFMPEGserialiser
        ffmpeg.InputAudioPath = "udp://" & cam.udpIP & ":10107"
        ffmpeg.InputVideoPath = "udp://" & cam.udpIP & ":10007"
        ffmpeg.FileOutputPath = Path.GetDirectoryName(file) & AppText.PathSeparator & file.Split("-")(file.Split("-").Count - 1)
        ffmpeg.FileOutputSlice = 2
        ffmpeg.OnlineOutputDestination = Module_Video.OnlinePath(0)
        Invoke(cam, "startRecordPipe", ffmpeg.GetArguments())
        ' Test sources in place of the card's stream: H.264 video and 48 kHz stereo PCM over UDP.
        Dim video = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -re -f lavfi -i testsrc=size=640x480:rate=30 -t 6 -c:v libx264 -g 30 -f h264 udp://127.0.0.1:10007") With {.UseShellExecute = False})
        Dim audio = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -re -f lavfi -i sine=sample_rate=48000 -t 6 -ac 2 -f s16le udp://127.0.0.1:10107") With {.UseShellExecute = False})
        video.WaitForExit(15000)
        audio.WaitForExit(15000)
        Dim running = Ctl(Of Process)(cam, "_ffmpegprocess")
        Invoke(cam, "stopRecordPipe")
        Assert.True(running.HasExited)
        Dim segments = Directory.GetFiles(dir, "10_10h00m00s_Cam1_*.mp4")
        Assert.True(segments.Length >= 2, String.Join(", ", segments))
        Assert.True(segments.All(Function(f) New FileInfo(f).Length > 0))
    End Sub

    <Fact>
    Public Sub RecordingWatchdogFollowsTheGrowingSlice()
        Dim cam = OneCamera()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "talnevik_watch")
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Dim file As String = dir & AppText.PathSeparator & "2024-05-10_10h00m00s_Cam1" & AppText.VideoFileExtension
        cam.StartRecord(file, False)
        Dim tick As New Button
        AddHandler tick.Click, Sub() Invoke(cam, "CheckRecordStatus")
        ' Slice 000 grows over two ticks, then slice 001 begins smaller: no REC_ABORTED box.
        For Each slice As String In {"000", "000", "001"}
            Using f As New FileStream(file.Replace("%03d", slice), FileMode.Append)
                f.Write(New Byte(999) {}, 0, 1000)
            End Using
            Assert.Equal(0, Click(tick))
        Next
        Assert.True(cam.IsRecording)
        ' A slice that stops growing still stops the recording.
        Assert.Equal(1, Click(tick))
        Assert.False(cam.IsRecording)
    End Sub

    <Fact>
    Public Sub DeviceVideoOptionsAreSavedAndReadBack()
        OneCamera()
        Module_Video.OSDmsg(0, 0) = True
        Module_Video.OSDstr(0, 2) = "Barge 7"
        Dim saved As String
        Using page As New UC_OptionsVideoPage()
            page.Init()
            Dim stream = page.StreamParams(0)
            Ctl(Of CheckBox)(stream, "CheckBoxEnableStream").Checked = True
            Ctl(Of ComboBox)(stream, "ComboBoxStreamSize").SelectedIndex = 2
            Ctl(Of TextBox)(stream, "TextBoxServerURL").Text = "rtmp://localhost/live"
            Ctl(Of TextBox)(stream, "TextBoxStreamName").Text = "cam1"
            Module_Video.VO_AudioPreviewON(0) = False
            saved = page.SaveIndividualVideoParameters(0)
        End Using
        OneCamera()
        Using page As New UC_OptionsVideoPage()
            page.Init()
            page.InitIndividualVideoParameters(saved, 0)
            Dim stream = page.StreamParams(0)
            Assert.True(page.ParamsRecoveredFromSave(1))
            Assert.True(Ctl(Of CheckBox)(stream, "CheckBoxEnableStream").Checked)
            Assert.Equal(2, Ctl(Of ComboBox)(stream, "ComboBoxStreamSize").SelectedIndex)
            Assert.Equal("rtmp://localhost/live/cam1", Ctl(Of TextBox)(stream, "TextBoxServer").Text)
            Assert.False(Module_Video.VO_AudioPreviewON(0))
            Assert.Equal("Barge 7", Module_Video.OSDstr(0, 2))
        End Using
        Using video As New UC_VideoPage(0)
            video.ApplyOSDSetting()
            Assert.Equal(FlatStyle.Flat, Ctl(Of Button)(video, "ButtonOsdDate").FlatStyle)
        End Using
    End Sub

    <Fact>
    Public Sub HDScanReportsTheNumbersFoundOnThisMachine()
        OneCamera(2)
        Using page As New UC_OptionsVideoPage()
            page.Init()
            Module_Video.InvokeObject = page
            ' The HD address prefix setting points at this machine, where every number answers.
            GetType(Module_Video).GetMethod("ScanHDCameras", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {New String() {"20", "21"}})
            Assert.Equal(100, Ctl(Of ProgressBar)(page, "ProgressBar2").Value)
            Assert.Equal(ObjGralLng.aZ, Ctl(Of Label)(page, "Lb_CamStatus").Text)
            ' A number that does not answer is listed apart from those found.
            Invoke(page, "FillHDparamaters", Nothing, New HDscanEventArgs(1, {True, False}, {"20", "21"}))
            Dim lists = Split(Ctl(Of Label)(page, "Lb_CamStatus").Text, ObjGralLng.bd)
            Assert.True(lists(0).StartsWith(ObjGralLng.aag) AndAlso lists(0).Contains("20") AndAlso Not lists(0).Contains("21"), lists(0))
            Assert.True(lists(1).StartsWith(ObjGralLng.aaH) AndAlso lists(1).Contains("21"), lists(1))
            Invoke(page, "FillHDparamaters", Nothing, New HDscanEventArgs(0, {False, False}, {"20", "21"}))
            Assert.Equal(ObjGralLng.Ba, Ctl(Of Label)(page, "Lb_CamStatus").Text)     ' none found
        End Using
    End Sub

    <Fact>
    Public Sub AudioPreviewStaysOffWhenTheAudioSystemFails()
        OneCamera()
        Module_Video.VO_AudioPreviewON(0) = False
        Using audio As New UC_OptionsVideo_Audio()
            audio.devID = 0
            Assert.Equal(1, Click(audio, "B_AudioPreview"))       ' under Mono the audio system (winmm) throws: told
            Assert.False(Module_Video.VO_AudioPreviewON(0))
            Assert.Equal(FlatStyle.Standard, Ctl(Of Button)(audio, "B_AudioPreview").FlatStyle)
        End Using
    End Sub
End Class
