' Controls one channel of a YCamSdk capture device, selected by an integer address, behind
' Interface_Camera. InitializeDevice must run first: it sets the camera clock, sizes stream 0 for
' preview and stream 1 for recording, writes the overlay, picks the UDP ports, stores the video
' callback and starts the audio callback that feeds local playback. Recording either lets the SDK
' write the file itself or, for ffmpeg and streaming, has the SDK callbacks send raw packets over
' UDP to a launched ffmpeg process reading those ports. A 30-second timer then watches the output
' slices and stops recording through Module_Video when they stop growing.
Imports System.IO
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Windows.Threading
Imports NAudio.Wave
Imports Native

Public Class V_yCam2253
    Implements Interface_Camera, IComparable(Of Interface_Camera)

    ''' <summary>
    ''' Starting length of the audio copy buffer, which holds 4097 bytes because VB array bounds are
    ''' inclusive; fifteen times this value, 61440 bytes, is the local playback buffer.
    ''' </summary>
    Private Const Audio_Buffer_Max_size As Integer = 4096

    'Video
    Public WithEvents PreviewWnd As Panel
    Public Property DeviceID As Integer Implements Interface_Camera.DeviceID
    Private _Address As Integer
    ''' <summary>
    ''' Stored as an integer and parsed on set, so a non-numeric string throws FormatException; the
    ''' same number selects the device in every SDK call and offsets the UDP ports.
    ''' </summary>
    Public Property Address As String Implements Interface_Camera.Address
        Get
            Return _Address.ToString()
        End Get
        Set(value As String)
            _Address = Integer.Parse(value)
        End Set
    End Property
    Public ReadOnly Property SerialNumber As String Implements Interface_Camera.SerialNumber
        Get
            Dim id As UInteger = 0
            Dim sResult As String
            Try
                ' If GetSerialNumber throws, id stays 0 and the string "0" is what gets compared
                ' with Strings.NO_SERIAL. Every read of this property is a new SDK call.
                Dim iId As Integer = id
                YCamSdk.GetSerialNumber(iId, _Address)
                id = iId
            Catch ex As Exception
            End Try
            sResult = id.ToString()
            If sResult = Strings.NO_SERIAL Then
                sResult = Strings.NO_SERIAL_YCAM
            End If
            Return sResult
        End Get
    End Property
    Private VideoMode As VideoMode = VideoMode.NTSC
    Const NOTIFY_CALLBACK_MESSAGE As Integer = 32770
    Private NameOSD As YCamSdk.OsdInfo
    ''' <summary>
    ''' NTSC gives 640/480, about 1.333, and PAL gives 704/576, about 1.222; VB's / on two Integers
    ''' yields a Double, so nothing is truncated.
    ''' </summary>
    Public ReadOnly Property VideoRatio As Double Implements Interface_Camera.VideoRatio
        Get
            If VideoMode = VideoMode.NTSC Then
                Return NTSCVideoWidth / NTSCVideoHeight
            Else
                Return PALVideoWidth / PALVideoHeight
            End If
        End Get
    End Property
    Public ReadOnly Property isHD As Boolean Implements Interface_Camera.isHD
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Preview sizes apply to stream 0 and are overwritten by the constructor; video sizes apply to
    ''' stream 1 and never change.
    ''' </summary>
    Private NTSCPreviewHeight As Integer = 240
    Private NTSCPreviewWidth As Integer = 320
    Private NTSCVideoHeight As Integer = 480
    Private NTSCVideoWidth As Integer = 640

    Private PALPreviewHeight As Integer = 288
    Private PALPreviewWidth As Integer = 352
    Private PALVideoHeight As Integer = 576
    Private PALVideoWidth As Integer = 704

    'Recording
    Dim waveProvider As BufferedWaveProvider
    Dim wavePlayer As WaveOut
    ''' <summary>
    ''' Getter and setter both address stream 1, the recording stream; when the SDK call throws, the
    ''' getter returns the default 1 and the setter has no effect.
    ''' </summary>
    Public Property Bitrate As Integer Implements Interface_Camera.Bitrate
        Get
            Dim iBitrate As Integer = 1
            Try
                YCamSdk.GetBitrate(iBitrate, _Address, 1)
            Catch ex As Exception

            End Try
            Return iBitrate
        End Get
        Set(value As Integer)
            Try
                YCamSdk.SetBitrate(value, _Address, 1)
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Falls back to 23 if the SDK throws; the same variable is passed for both quality arguments,
    ''' on get and on set alike.
    ''' </summary>
    Public Property Quality As Integer Implements Interface_Camera.Quality
        Get
            Dim qual As Integer = 23
            Try
                YCamSdk.GetQuality(qual, qual, _Address, 1)
            Catch ex As Exception

            End Try
            Return qual
        End Get
        Set(value As Integer)
            Try
                YCamSdk.SetQuality(value, value, _Address, 1)
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property HasExited As Boolean Implements Interface_Camera.HasExited
    Public Property IsRecording As Boolean = False Implements Interface_Camera.IsRecording
    Public Property WasRecording As Boolean Implements Interface_Camera.WasRecording
    Public Property RecordingStartTime As Date Implements Interface_Camera.RecordingStartTime
    Private _RecordingFile As String
    Private _LastFileSize As Long
    Private _RecordingSlice As Integer
    ''' <summary>
    ''' bLost starts at 1, so an SDK failure reports the device as lost; the Integer is converted to
    ''' Boolean, any non-zero value meaning True. Assignments are ignored.
    ''' </summary>
    Public Property DeviceLost As Boolean Implements Interface_Camera.DeviceLost
        Get
            Dim bLost As Integer = 1
            Try
                bLost = YCamSdk.GetDeviceLost(_Address)     ' find out if it's lost!
            Catch ex As Exception
            End Try
            Return bLost
        End Get
        Set(value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Created in StartRecord; a DispatcherTimer ticks on the dispatcher of the thread that created
    ''' it, so CheckRecordStatus runs on that thread.
    ''' </summary>
    Private _RecordMonitor As System.Windows.Threading.DispatcherTimer

    ''' <summary>
    ''' A divers value above 2 keeps the preview at a quarter of the video area (320x240 NTSC,
    ''' 352x288 PAL); 2 or less makes the preview as large as the recorded video.
    ''' </summary>
    Public Sub New(divers As Integer)
        If divers > 2 Then
            NTSCPreviewHeight = 240
            NTSCPreviewWidth = 320
            PALPreviewHeight = 288
            PALPreviewWidth = 352
        Else
            NTSCPreviewHeight = 480
            NTSCPreviewWidth = 640
            PALPreviewHeight = 576
            PALPreviewWidth = 704
        End If
    End Sub

    Public Sub InitializeDevice(ByVal mode As VideoMode, ByVal size As VideoSize, hNotifyApp As IntPtr, renderer As VideoRenderer) Implements Interface_Camera.InitializeDevice
        HasExited = False
        ' All steps share one Try, so any SDK exception silently skips every later step: a failing
        ' SetDateTime, for example, leaves the ports, the video callback and the audio player
        ' unset, and the audio preview methods then do nothing.
        Try
            ' Seconds since 1 January 1970 are counted from local time, not UTC, before being sent
            ' as the camera clock.
            Dim BaseDate As New Date(1970, 1, 1)
            Dim TotalSecond As TimeSpan = Date.Now - BaseDate
            Dim intSecond As UInt32 = Convert.ToUInt32(TotalSecond.TotalSeconds)
            Dim dt As New YCamSdk.DateTimeInfo() With {
                .Seconds = intSecond,
                .Reserved = 0
            }
            YCamSdk.SetDateTime(dt, _Address)
            VideoMode = mode
            ' Stream 0 gets the preview size and stream 1 the recording size, matching the preview
            ' calls on stream 0 and the recording calls on stream 1.
            If VideoMode = VideoMode.NTSC Then
                YCamSdk.SetVideoStandard(2, _Address)
                YCamSdk.SetResolution(NTSCPreviewWidth, NTSCPreviewHeight, _Address, 0)
                YCamSdk.SetResolution(NTSCVideoWidth, NTSCVideoHeight, _Address, 1)
            Else
                YCamSdk.SetVideoStandard(1, _Address)
                YCamSdk.SetResolution(PALPreviewWidth, PALPreviewHeight, _Address, 0)
                YCamSdk.SetResolution(PALVideoWidth, PALVideoHeight, _Address, 1)
            End If
            If renderer = VideoRenderer.VMR7 Then
                YCamSdk.SetRenderer(YCamSdk.RendererType.Vmr7, _Address, 0)
            Else
                If renderer = VideoRenderer.VMR9 Then
                    YCamSdk.SetRenderer(YCamSdk.RendererType.Vmr9, _Address, 0)
                Else
                    YCamSdk.SetRenderer(YCamSdk.RendererType.Standard, _Address, 0)
                End If
            End If

            YCamSdk.SetAudioMode(3, _Address, 0)
            YCamSdk.SetCompression(90, _Address, 0)
            YCamSdk.SetDeinterlace(True, _Address, 0)
            YCamSdk.SetAudioMode(1, _Address, 1)  'sound internal off

            YCamSdk.SetEncodeMode(1, _Address, 1)
            YCamSdk.SetVideoEncoder(YCamSdk.VideoEncoder.Default, _Address, 1)
            YCamSdk.SetStreamMode(YCamSdk.StreamMode.Default, _Address, 1)
            YCamSdk.SetRecordFormat(YCamSdk.RecordFormat.Default, _Address, 1)

            YCamSdk.EnableNotify(1, _Address)
            YCamSdk.SetNotifyWindow(hNotifyApp, NOTIFY_CALLBACK_MESSAGE, _Address)

            ' The OsdInfo is kept in a field so SetOSD can later change only its text and
            ' position; here the date-time text goes into OSD slots 0 to 3 on streams 0 to 3,
            ' sixteen SetOsd calls.
            NameOSD = New YCamSdk.OsdInfo()
            NameOSD.Enabled = 1
            NameOSD.Visible = 1
            NameOSD.Opaque = 1
            NameOSD.FontScale = 2
            NameOSD.Color = 0
            NameOSD.X = 0
            NameOSD.Y = 0
            NameOSD.Text = Strings.DATE_TIME
            For osdIndex As Integer = 0 To 3
                For streamIndex As Integer = 0 To 3
                    NameOSD.Index = osdIndex
                    YCamSdk.SetOsd(YCamSdk.OsdType.Text, NameOSD, _Address, streamIndex)
                Next
            Next

            ' Each address gets its own port pair on udpIP: address 3, for example, uses 10003 for
            ' video and 10103 for audio. StartRecord and StartStream parse these strings back into
            ' integers.
            udpVideoPort = (10000 + _Address).ToString
            udpAudioPort = (10100 + _Address).ToString

            ' The delegates live in fields so they stay reachable as long as this object while
            ' native code may call them; only the audio one is registered here, the video one in
            ' StartRecord and StartStream.
            ycVideoCallBack = AddressOf cbVideo

            ' Local monitoring plays 48 kHz stereo 16-bit samples, 192000 bytes per second, so the
            ' 61440-byte buffer holds about 0.32 s; with overflow discarding on, samples that do
            ' not fit are dropped instead of AddSamples throwing.
            Dim wavFormat = New WaveFormat(48000, 2)
            waveProvider = New BufferedWaveProvider(wavFormat)
            waveProvider.BufferLength = Audio_Buffer_Max_size * 15
            waveProvider.DiscardOnBufferOverflow = True

            wavePlayer = New WaveOut()
            wavePlayer.Init(waveProvider)

            ycAudioCallBack = AddressOf cbAudio
            YCamSdk.SetAudioCapture(False, 40, _Address)
            YCamSdk.SetAudioCallback(ycAudioCallBack, _Address)


            YCamSdk.StartAudio(_Address)
        Catch e As Exception
        End Try

    End Sub
    ''' <summary>
    ''' When recording, the UDP and ffmpeg teardown of StopStream runs whichever mode started it;
    ''' the preview is stopped before the device is closed.
    ''' </summary>
    Public Sub CloseDevice() Implements Interface_Camera.CloseDevice
        ' Disconnect and release the device
        If IsRecording Then
            StopStream()
        End If
        Try
            YCamSdk.StopPreview(_Address)
            YCamSdk.CloseDevice(_Address)
        Catch ex As Exception
        End Try

    End Sub
    Public Sub RestartDevice() Implements Interface_Camera.RestartDevice
        Try
            YCamSdk.CloseDevice(_Address)
            YCamSdk.Reinitialize(-1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Evaluated once, when the instance is built, so later values of NetworkManager.SetupIP do not
    ''' reach this camera.
    ''' </summary>
    Public udpIP As String = NetworkManager.SetupIP
    Public udpAudioPort, udpVideoPort As String
    Public udpAudioClient, udpVideoClient As UdpClient

    Public Sub StartRecord(path As String, ffmpeg As Boolean) Implements Interface_Camera.StartRecord
        HasExited = False
        If ffmpeg Then
            Try

                YCamSdk.SetAudioMode(1, _Address, 1)
                YCamSdk.SetStreamMode(YCamSdk.StreamMode.Default, _Address, 1)

                ' Old clients are closed before new ones are made, so a repeated start does not
                ' leave an open socket; both must be connected before StartCallbackRecording,
                ' because cbVideo sends through udpVideoClient for every packet.
                If udpVideoClient IsNot Nothing Then udpVideoClient.Close()
                If udpAudioClient IsNot Nothing Then udpAudioClient.Close()

                udpVideoClient = New UdpClient()
                udpAudioClient = New UdpClient()

                udpVideoClient.Connect(udpIP, Integer.Parse(udpVideoPort))
                udpAudioClient.Connect(udpIP, Integer.Parse(udpAudioPort))

                YCamSdk.SetVideoCallback(ycVideoCallBack, _Address, 1)
                YCamSdk.StartCallbackRecording(_Address, 1)
                Dim fmpegmoduleserialiser As New V_zFFMPEGserialiser
                fmpegmoduleserialiser.InputAudioPath = "udp://" & udpIP & ":" & udpAudioPort
                fmpegmoduleserialiser.InputVideoPath = "udp://" & udpIP & ":" & udpVideoPort
                ' Only the text after the last '-' is kept, placed in the same folder:
                ' "C:\rec\cam1-out%03d.mp4" becomes "C:\rec", AppText.PathSeparator and
                ' "out%03d.mp4".
                fmpegmoduleserialiser.FileOutputPath = System.IO.Path.GetDirectoryName(path) & AppText.PathSeparator & path.Split("-")(path.Split("-").Count - 1)
                path = fmpegmoduleserialiser.FileOutputPath ' the file ffmpeg writes, watched below
                fmpegmoduleserialiser.FileOutputFrameRate = 30
                fmpegmoduleserialiser.FileOutputSlice = Slice
                fmpegmoduleserialiser.OnlineOutputDestination = OnlinePath(_Address)
                fmpegmoduleserialiser.OnlineOutputFrameRate = 30
                getyCamonlineFormat(fmpegmoduleserialiser)
                Dim arguments As String = fmpegmoduleserialiser.GetArguments
                startRecordPipe(arguments)
                ' Set only if every step above succeeded; in the file-recording branch below,
                ' IsRecording is set before the SDK calls and stays True if they throw.
                IsRecording = True
            Catch ex As Exception

            End Try
        Else
            Try
                IsRecording = True
                YCamSdk.SetStreamMode(YCamSdk.StreamMode.Default, _Address, 1)
                YCamSdk.SetRecordFormat(YCamSdk.RecordFormat.Default, _Address, 1)
                YCamSdk.SetCompression(97, _Address, 1)
                YCamSdk.StartFileRecording(path, 0, _Address, 1)
            Catch ex As Exception

            End Try
        End If
        ' The monitor starts in both modes and watches the slices of path (%03d numbers them).
        _RecordingFile = path
        ' Resetting the size and slice makes the first tick compare against zero, so the first
        ' check passes once any bytes exist in slice 000, or in path itself when it has no %03d.
        _LastFileSize = 0
        _RecordingSlice = 0
        If _RecordMonitor IsNot Nothing Then
            _RecordMonitor.Stop()
        End If
        ' Any previous timer is stopped before being replaced, because a running DispatcherTimer
        ' keeps ticking, and would keep calling CheckRecordStatus, even after the field no longer
        ' points to it.
        _RecordMonitor = New DispatcherTimer(DispatcherPriority.Normal)
        AddHandler _RecordMonitor.Tick, Sub(sender As Object, e As EventArgs)
                                            CheckRecordStatus()
                                        End Sub
        _RecordMonitor.Interval = New TimeSpan(0, 0, 30)
        _RecordMonitor.Start()
    End Sub
    ''' <summary>
    ''' The ffmpeg branch repeats StopStream's teardown. In both branches IsRecording is cleared
    ''' first, then the monitor is stopped and its file cleared, so no later tick reports an aborted
    ''' recording.
    ''' </summary>
    Public Sub StopRecord(ffmpeg As Boolean) Implements Interface_Camera.StopRecord
        If ffmpeg Then
            Try
                IsRecording = False
                Try
                    stopRecordPipe()
                Catch ex As Exception

                End Try
                YCamSdk.StopRecording(_Address, 1) ' dvr_video_rec_stop

                If udpVideoClient IsNot Nothing Then udpVideoClient.Close()
                If udpAudioClient IsNot Nothing Then udpAudioClient.Close()

                YCamSdk.SetAudioMode(1, _Address, 1)  'sound internal off
                YCamSdk.SetStreamMode(YCamSdk.StreamMode.Default, _Address, 1)
            Catch ex As Exception
            End Try
        Else


            Try
                IsRecording = False
                YCamSdk.StopRecording(_Address, 1) ' dvr_video_rec_stop
            Catch ex As Exception
            End Try
        End If
        If _RecordMonitor IsNot Nothing Then
            _RecordMonitor.Stop()
        End If
        _RecordingFile = String.Empty
        _LastFileSize = 0
    End Sub

    ''' <summary>
    ''' Runs every 30 seconds while recording. With slice 0 and files out001 and out002 present, the
    ''' While loop moves to slice 2 in one tick. The current slice must be larger than at the
    ''' previous tick; a missing file or an unchanged size sets HasExited, stops recording through
    ''' Module_Video and shows Strings.REC_ABORTED. Without %03d the path itself is the only file
    ''' checked.
    ''' </summary>
    Private Sub CheckRecordStatus()
        ' The newest slice written is the one watched; a new slice starts from size 0.
        While _RecordingFile.Contains("%03d") AndAlso File.Exists(_RecordingFile.Replace("%03d", (_RecordingSlice + 1).ToString("000")))
            _RecordingSlice += 1
            _LastFileSize = 0
        End While
        Dim current As String = _RecordingFile.Replace("%03d", _RecordingSlice.ToString("000"))
        If File.Exists(current) Then
            Dim fi As New FileInfo(current)
            If fi.Length > _LastFileSize Then
                _LastFileSize = fi.Length
                Return
            End If
        End If
        HasExited = True
        Module_Video.StopRecord(DeviceID)
        MessageBox.Show(Strings.REC_ABORTED)
    End Sub

    ''' <summary>
    ''' Pulls one frame from stream 0 into a 1769472-byte buffer (576 x 1024 x 3), pinned so the GC
    ''' cannot move it while native code writes into it; the pin is released right after the call.
    ''' </summary>
    Public Function TakeSnapshot(path As String) As System.Drawing.Image Implements Interface_Camera.TakeSnapshot
        Dim pixels As Integer = (576 * 1024 * 3)
        Dim Bytes(pixels - 1) As Byte
        Dim pin As GCHandle = GCHandle.Alloc(Bytes, GCHandleType.Pinned)
        Dim addr As IntPtr = pin.AddrOfPinnedObject()
        Dim size As New Integer()
        ' Without the card the SDK call throws: result stays non-zero and Nothing comes back.
        Dim result As Integer = -1
        Try
            result = YCamSdk.GetSnapshot(addr, pixels, size, 100, _Address, 0)
        Catch ex As Exception
        End Try

        pin.Free()

        ' Only an SDK result of 0 produces an image: the frame is read as UYVY at the preview size
        ' of the current mode, written to path as a BMP, then read back.
        If result = 0 Then

            Dim outBytes(2097152) As Byte
            If VideoMode = VideoMode.NTSC Then
                UYVYtoRGB(outBytes, Bytes, NTSCPreviewHeight, NTSCPreviewWidth)
                SaveImageUncompressed(outBytes, path, NTSCPreviewHeight, NTSCPreviewWidth)
            Else
                UYVYtoRGB(outBytes, Bytes, PALPreviewHeight, PALPreviewWidth)
                SaveImageUncompressed(outBytes, path, PALPreviewHeight, PALPreviewWidth)
            End If

            ' Image.FromStream needs its stream open for the life of the image, so a Bitmap copy
            ' is returned, made before Return leaves the block, and the file is released when
            ' Using closes the stream.
            Using fs = New FileStream(path, FileMode.Open)
                Dim bmp = Image.FromStream(fs)

                Return New Bitmap(bmp)

            End Using

        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Each inner pass reads 4 bytes (Cb, Y, Cr, Y) and writes two 3-byte pixels sharing that
    ''' chroma pair; lCol steps by 4 over width*2 bytes, so a 320-wide row takes 160 passes, reads
    ''' 640 bytes and writes 960. inBuf needs width*height*2 bytes and outBuf width*height*3.
    ''' </summary>
    Public Sub UYVYtoRGB(ByRef outBuf() As Byte, ByRef inBuf() As Byte, ByVal height As Integer, ByVal width As Integer)
        Dim Y As Integer, Cr As Integer, Cb As Integer
        Dim R As Byte, G As Byte, B As Byte
        Dim InIndex As Integer = 0
        Dim OutIndex As Integer = 0

        For lRow As Integer = 0 To height - 1
            For lCol As Integer = 0 To width * 2 - 1 Step 4
                Cb = inBuf(InIndex)
                InIndex += 1
                Y = inBuf(InIndex)
                InIndex += 1
                Cr = inBuf(InIndex)
                InIndex += 1

                YUVtoRGPpixels(Y, Cr, Cb, R, G, B)

                ' set RGB, in the B, G, R order of a BMP pixel
                outBuf(OutIndex) = B
                OutIndex += 1

                outBuf(OutIndex) = G
                OutIndex += 1

                outBuf(OutIndex) = R
                OutIndex += 1

                Y = inBuf(InIndex) ' get next Y in pair
                InIndex += 1

                YUVtoRGPpixels(Y, Cr, Cb, R, G, B) ' convert second point

                ' set RGB, in the B, G, R order of a BMP pixel
                outBuf(OutIndex) = B
                OutIndex += 1

                outBuf(OutIndex) = G
                OutIndex += 1

                outBuf(OutIndex) = R
                OutIndex += 1

            Next

        Next

    End Sub
    ''' <summary>
    ''' Uses 16.16 fixed point: luma is offset by 16 and chroma by 128, and 76309/65536, about
    ''' 1.164, scales luma. With Cr = Cb = 128, Y = 16 gives 0 on every channel and Y = 235 gives
    ''' (76309*219)&gt;&gt;16 = 254. Clamping to 0..255 comes first, because CType to Byte throws
    ''' OverflowException outside that range.
    ''' </summary>
    Public Sub YUVtoRGPpixels(ByVal Y As Integer, ByVal Cr As Integer, ByVal Cb As Integer, ByRef pR As Byte, ByRef pG As Byte, ByRef pB As Byte)
        Dim R As Integer, G As Integer, B As Integer

        Y -= 16
        Cr -= 128
        Cb -= 128

        R = (76309 * Y + 104597 * Cr) >> 16
        G = (76309 * Y - (53279 * Cr) - (25675 * Cb)) >> 16
        B = (76309 * Y + 132201 * Cb) >> 16

        If R > 255 Then R = 255
        If G > 255 Then G = 255
        If B > 255 Then B = 255
        If R < 0 Then R = 0
        If G < 0 Then G = 0
        If B < 0 Then B = 0

        pR = CType(R, Byte)
        pG = CType(G, Byte)
        pB = CType(B, Byte)

    End Sub
    ''' <summary>
    ''' Writes a 54-byte header, a 14-byte file header then a 40-byte info header, with 24 bits per
    ''' pixel since scanBytes = (width*3)/width = 3, followed by the pixel rows. No row padding is
    ''' written; the row lengths used here, 960, 1056, 1920 and 2112 bytes, are already multiples of
    ''' four. If File.Create fails nothing is written, and TakeSnapshot's FileMode.Open then throws
    ''' when no file exists at path.
    ''' </summary>
    Public Sub SaveImageUncompressed(ByRef image() As Byte, ByVal filename As String, ByVal height As Integer, ByVal width As Integer)
        Dim oFile As FileStream
        Dim temp As Integer
        Dim length As Integer
        Dim scanBytes As Integer
        Dim linebytes As Integer

        length = width * 3
        linebytes = height

        scanBytes = length / width

        ' Open the file
        Try
            oFile = File.Create(filename)
        Catch ex As Exception
            Exit Sub
        End Try

        temp = 19778
        oFile.Write(BitConverter.GetBytes(temp), 0, 2)
        temp = (length * linebytes) / scanBytes + 54
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        temp = 0
        oFile.Write(BitConverter.GetBytes(temp), 0, 2)
        oFile.Write(BitConverter.GetBytes(temp), 0, 2)
        temp = 54
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        temp = 40
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        oFile.Write(BitConverter.GetBytes(width), 0, 4)
        oFile.Write(BitConverter.GetBytes(height), 0, 4)
        temp = 1
        oFile.Write(BitConverter.GetBytes(temp), 0, 2)
        temp = scanBytes * 8
        oFile.Write(BitConverter.GetBytes(temp), 0, 2)
        temp = 0
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        temp = (length * linebytes) / scanBytes
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        ' The same value fills both resolution fields.
        temp = 2835
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        temp = 0
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)
        oFile.Write(BitConverter.GetBytes(temp), 0, 4)

        ' Rows go out last to first because a BMP with positive height stores the bottom row
        ' first, while outBuf holds the top row first.
        For j = height - 1 To 0 Step -1
            oFile.Write(image, j * length, length)
        Next

        oFile.Close()

    End Sub

    ''' <summary>
    ''' The text goes to slot 0 of stream 0 and slots 1 and 2 of stream 1. Strings.NO_NAME moves the
    ''' first two to (100, 200); slot 2 sits at (100, 200) only for Strings.DATE_TIME and otherwise
    ''' at (50, 25). Changes to NameOSD persist into later calls.
    ''' </summary>
    Public Sub SetOSD(text1 As String, datetime As Boolean, name As String) Implements Interface_Camera.SetOSD
        Try
            NameOSD.Text = text1
            If text1 = Strings.NO_NAME Then
                NameOSD.X = 100
                NameOSD.Y = 200
            Else
                NameOSD.X = 0
                NameOSD.Y = 0
            End If
            NameOSD.Index = 0
            YCamSdk.SetOsd(YCamSdk.OsdType.Text, NameOSD, _Address, 0)
            NameOSD.Index = 1 ' ne sert plus dans cette version?
            YCamSdk.SetOsd(YCamSdk.OsdType.Text, NameOSD, _Address, 1)
            If text1 = Strings.DATE_TIME Then
                NameOSD.X = 100
                NameOSD.Y = 200
            Else
                NameOSD.X = 50
                NameOSD.Y = 25
            End If
            NameOSD.Index = 2
            YCamSdk.SetOsd(YCamSdk.OsdType.Text, NameOSD, _Address, 1)
        Catch e As Exception
        End Try
    End Sub
    ''' <summary>
    ''' PreviewWnd is WithEvents, so assigning it hooks the Paint handler to the new panel; the
    ''' direct call sizes the preview rectangle at once instead of waiting for the first paint.
    ''' </summary>
    Public Sub SetPreviewWindow(Display As Panel) Implements Interface_Camera.SetPreviewWindow
        Try
            Me.PreviewWnd = Display
            YCamSdk.SetPreviewHandle(PreviewWnd.Handle, _Address, 0)
            PreviewWnd_Paint(Nothing, Nothing)
        Catch e As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Stretches stream 0 over the panel's current size on every paint, so a resized panel is
    ''' followed once it repaints.
    ''' </summary>
    Private Sub PreviewWnd_Paint(sender As Object, e As PaintEventArgs) Handles PreviewWnd.Paint
        Try
            YCamSdk.SetPreviewRect(New Rectangle(0, 0, PreviewWnd.Width, PreviewWnd.Height), _Address, 0)
            YCamSdk.SetOverlayRegion(IntPtr.Zero, _Address, 0)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The preview starts unless the serial number matches an entry of StolenEncoders; the loop
    ''' does not stop at a match and reads SerialNumber, one SDK call, once per entry.
    ''' </summary>
    Public Sub StartPreview() Implements Interface_Camera.StartPreview
        Try
            Dim skip As Boolean = False
            For x = 0 To StolenEncoders.Length - 1
                If Me.SerialNumber = StolenEncoders(x) Then
                    skip = True
                End If
            Next
            If skip = False Then
                YCamSdk.StartPreview(_Address, 0)
            End If
        Catch e As Exception
        End Try
    End Sub

    Public Sub SetAudioSource(audiodevice As String) Implements Interface_Camera.SetAudioSource
    End Sub
    ''' <summary>
    ''' wavePlayer exists only if InitializeDevice got past its audio setup; cbAudio keeps queueing
    ''' samples whether or not playback runs, and samples that do not fit are discarded.
    ''' </summary>
    Public Sub StartAudioPreview() Implements Interface_Camera.StartAudioPreview
        Try
            If wavePlayer IsNot Nothing Then
                wavePlayer.Play()
            End If
        Catch e As Exception
        End Try
    End Sub
    Public Sub StopAudioPreview() Implements Interface_Camera.StopAudioPreview
        Try
            If wavePlayer IsNot Nothing Then
                wavePlayer.Stop()
            End If

        Catch e As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each picture setter passes its own SDK property code together with level; failures are
    ''' swallowed, so the caller gets no sign that a level was refused.
    ''' </summary>
    Public Sub SetSaturation(level As Integer) Implements Interface_Camera.SetSaturation
        Try
            YCamSdk.SetVideoProperty(4, level, _Address)
        Catch e As Exception
        End Try
    End Sub
    Public Sub SetContrast(level As Integer) Implements Interface_Camera.SetContrast
        Try
            YCamSdk.SetVideoProperty(1, level, _Address)
        Catch e As Exception
        End Try
    End Sub
    Public Sub SetBrightness(level As Integer) Implements Interface_Camera.SetBrightness
        Try
            YCamSdk.SetVideoProperty(2, level, _Address)
        Catch e As Exception
        End Try
    End Sub
    Public Sub SetHUE(level As Integer) Implements Interface_Camera.SetHUE
        Try
            YCamSdk.SetVideoProperty(8, level, _Address)
        Catch e As Exception
        End Try
    End Sub

    ''' <summary>
    ''' No return type is declared, so the result is an Object holding the SDK's test value, or 0
    ''' when the call throws.
    ''' </summary>
    Public Function TestCamera()
        Dim TestResult As New Integer()
        Try
            YCamSdk.TestDevice(TestResult, _Address)
            Return TestResult
        Catch e As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same pipeline as the ffmpeg branch of StartRecord, but no growth monitor starts, so an ended
    ''' ffmpeg is noticed only through _ffmpegprocess_Exited.
    ''' </summary>
    Public Sub StartStream(path As String) Implements Interface_Camera.StartStream
        HasExited = False
        Try

            YCamSdk.SetAudioMode(1, _Address, 1)
            YCamSdk.SetStreamMode(YCamSdk.StreamMode.Default, _Address, 1)

            If udpAudioClient IsNot Nothing Then udpAudioClient.Close()
            If udpVideoClient IsNot Nothing Then udpVideoClient.Close()

            udpAudioClient = New UdpClient()
            udpVideoClient = New UdpClient()

            udpAudioClient.Connect(udpIP, Integer.Parse(udpAudioPort))
            udpVideoClient.Connect(udpIP, Integer.Parse(udpVideoPort))

            YCamSdk.SetVideoCallback(ycVideoCallBack, _Address, 1)
            YCamSdk.StartCallbackRecording(_Address, 1)

            Dim fmpegmoduleserialiser As New V_zFFMPEGserialiser
            fmpegmoduleserialiser.InputAudioPath = "udp://" & udpIP & ":" & udpAudioPort
            fmpegmoduleserialiser.InputVideoPath = "udp://" & udpIP & ":" & udpVideoPort
            fmpegmoduleserialiser.FileOutputPath = System.IO.Path.GetDirectoryName(path) & AppText.PathSeparator & path.Split("-")(path.Split("-").Count - 1)
            fmpegmoduleserialiser.FileOutputFrameRate = 30
            fmpegmoduleserialiser.FileOutputSlice = Slice
            fmpegmoduleserialiser.OnlineOutputDestination = OnlinePath(_Address)
            fmpegmoduleserialiser.OnlineOutputFrameRate = 30
            getyCamonlineFormat(fmpegmoduleserialiser)
            Dim arguments As String = fmpegmoduleserialiser.GetArguments
            startRecordPipe(arguments)
            IsRecording = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' ffmpeg is asked to quit before the SDK stops callback recording and the UDP clients close;
    ''' IsRecording is cleared first, so it stays False even if a later step throws.
    ''' </summary>
    Public Sub StopStream() Implements Interface_Camera.StopStream
        Try
            IsRecording = False
            Try
                stopRecordPipe()
            Catch ex As Exception

            End Try
            YCamSdk.StopRecording(_Address, 1) ' dvr_video_rec_stop

            If udpVideoClient IsNot Nothing Then udpVideoClient.Close()
            If udpAudioClient IsNot Nothing Then udpAudioClient.Close()

            YCamSdk.SetAudioMode(1, _Address, 1)  'sound internal off
            YCamSdk.SetStreamMode(YCamSdk.StreamMode.Default, _Address, 1)

        Catch ex As Exception
        End Try
    End Sub

    Private ycAudioCallBack As YCamSdk.DataCallback
    Private ycVideoCallBack As YCamSdk.DataCallback
    Private audiobuffer(Audio_Buffer_Max_size) As Byte

    ''' <summary>
    ''' Packets above 65536 bytes return -1 without being copied. Otherwise the buffer grows to
    ''' size+1 bytes when needed, the native data is copied in, sent to the audio UDP port when a
    ''' client exists (raising its send buffer to the packet size), and queued for local playback. A
    ''' 6000-byte packet, for example, replaces the 4097-byte buffer with a 6001-byte one.
    ''' </summary>
    Public Function cbAudio(ByVal merged As IntPtr, ByVal size As Integer, ByVal devid As Integer, ByVal strmidx As Integer) As Integer
        If size > 65536 Then
            Return -1
        End If

        If size > audiobuffer.Length Then
            audiobuffer = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            audiobuffer = New Byte(size) {}
        End If

        Marshal.Copy(merged, audiobuffer, 0, size)
        If udpAudioClient IsNot Nothing AndAlso udpAudioClient.Client IsNot Nothing Then
            If size > udpAudioClient.Client.SendBufferSize Then udpAudioClient.Client.SendBufferSize = size
            udpAudioClient.Send(audiobuffer, size)

            System.GC.KeepAlive(udpAudioClient)
        End If
        If waveProvider IsNot Nothing Then

            waveProvider.AddSamples(audiobuffer, 0, size)

        End If

        System.GC.KeepAlive(ycAudioCallBack)


        Return 0


    End Function

    Private videobuffer() As Byte = New Byte(1024) {}
    ''' <summary>
    ''' Video packets have no size cap: the buffer starts at 1025 bytes and grows to size+1 as
    ''' needed. Any exception, such as udpVideoClient being Nothing, is swallowed and the packet
    ''' dropped, and 0 is still returned.
    ''' </summary>
    Public Function cbVideo(ByVal merged As IntPtr, ByVal size As Integer, ByVal devid As Integer, ByVal strmidx As Integer) As Integer

        Try


            If size > videobuffer.Length Then
                videobuffer = Nothing
                GC.Collect()
                GC.WaitForPendingFinalizers()
                videobuffer = New Byte(size) {}
            End If
            Marshal.Copy(merged, videobuffer, 0, size)
            If size > udpVideoClient.Client.SendBufferSize Then udpVideoClient.Client.SendBufferSize = size
            udpVideoClient.Send(videobuffer, size)
            System.GC.KeepAlive(udpVideoClient)
            System.GC.KeepAlive(ycVideoCallBack)
        Catch ex As Exception

        End Try


        Return 0

    End Function


    ''' <summary>
    ''' Starts ffmpeg from the application folder with stdin redirected, so stopRecordPipe can send
    ''' the quit command, and with stderr delivered line by line to _ffmpegprocess_FFMPEGError.
    ''' EnableRaisingEvents makes Exited fire when ffmpeg ends. A start failure is swallowed, and
    ''' both callers then still set IsRecording.
    ''' </summary>
    Private Sub startRecordPipe(ByVal arguments As String)
        Try
            _ffmpegprocess = New Process
            _ffmpegprocess.StartInfo.FileName = Path.Combine(Application.StartupPath(), Strings.FFMPEG_PATH)
            _ffmpegprocess.StartInfo.UseShellExecute = False
            _ffmpegprocess.StartInfo.RedirectStandardInput = True
            _ffmpegprocess.StartInfo.RedirectStandardError = True
            _ffmpegprocess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            _ffmpegprocess.StartInfo.ErrorDialog = False
            _ffmpegprocess.StartInfo.Arguments = arguments
            _ffmpegprocess.StartInfo.CreateNoWindow = True
            _ffmpegprocess.EnableRaisingEvents = True
            AddHandler _ffmpegprocess.ErrorDataReceived, AddressOf _ffmpegprocess_FFMPEGError
            _ffmpegprocess.Start()
            _ffmpegprocess.BeginErrorReadLine()

            Native.Jobs.Interop.ProcessJobs.AddProcess(_ffmpegprocess.Handle)
            Do
            Loop While _ffmpegprocess.StandardError.Peek <> -1
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Lines are lowercased before the match, so Strings.FFMPEG_ERROR_CLOSING can only match if it
    ''' is lowercase itself; a match stops the growth timer so that CheckRecordStatus no longer
    ''' reports an abort.
    ''' </summary>
    Private Sub _ffmpegprocess_FFMPEGError(sender As Object, e As DataReceivedEventArgs)
        If e IsNot Nothing AndAlso e.Data IsNot Nothing AndAlso e.Data.ToLower().Contains(Strings.FFMPEG_ERROR_CLOSING) Then
            If _RecordMonitor IsNot Nothing Then
                _RecordMonitor.Stop()
            End If
        End If
    End Sub


    Private WithEvents _ffmpegprocess As Process
    ''' <summary>
    ''' Sends Strings.FFMPEG_CMD_EXIT on stdin, waits up to 5000 ms, kills the process if it is
    ''' still running, then drops the reference. Returns True only when no process existed,
    ''' otherwise Nothing; callers ignore the value.
    ''' </summary>
    Private Function stopRecordPipe()
        Try
            If _ffmpegprocess Is Nothing Then
                Return True
            Else
                Dim sw As StreamWriter = _ffmpegprocess.StandardInput
                sw.WriteLine(Strings.FFMPEG_CMD_EXIT)
                sw.Flush()
                If Not _ffmpegprocess.WaitForExit(5000) Then
                    _ffmpegprocess.Kill()
                End If
                _ffmpegprocess = Nothing
                Return Nothing
            End If
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Raised on a thread-pool thread whenever ffmpeg ends, whether asked to quit or not, since
    ''' EnableRaisingEvents is set in startRecordPipe.
    ''' </summary>
    Private Sub _ffmpegprocess_Exited(sender As Object, e As EventArgs) Handles _ffmpegprocess.Exited
        HasExited = True
        Module_Video.StopRecord(DeviceID)
    End Sub

    ''' <summary>
    ''' Maps OnlineFormat to the online output size, video bitrate and sound rate; Low, for example,
    ''' gives 640x360 at 1000 with 22050 Hz. A value outside the five cases leaves the serialiser's
    ''' own settings untouched.
    ''' </summary>
    Private Sub getyCamonlineFormat(ByRef fmpegmoduleserialiser As V_zFFMPEGserialiser)
        Select Case OnlineFormat
            Case OnlineTransmitFormat.UltraLow
                fmpegmoduleserialiser.OnlineOutputWidth = 426
                fmpegmoduleserialiser.OnlineOutputHeight = 240
                fmpegmoduleserialiser.OnlineOutputVBR = 700
                fmpegmoduleserialiser.OnlineOutputSoundFreq = 22050
            Case OnlineTransmitFormat.Low
                fmpegmoduleserialiser.OnlineOutputWidth = 640
                fmpegmoduleserialiser.OnlineOutputHeight = 360
                fmpegmoduleserialiser.OnlineOutputVBR = 1000
                fmpegmoduleserialiser.OnlineOutputSoundFreq = 22050
            Case OnlineTransmitFormat.Batter
                fmpegmoduleserialiser.OnlineOutputWidth = 854
                fmpegmoduleserialiser.OnlineOutputHeight = 480
                fmpegmoduleserialiser.OnlineOutputVBR = 2000
                fmpegmoduleserialiser.OnlineOutputSoundFreq = 44100
            Case OnlineTransmitFormat.Higher
                fmpegmoduleserialiser.OnlineOutputWidth = 1280
                fmpegmoduleserialiser.OnlineOutputHeight = 720
                fmpegmoduleserialiser.OnlineOutputVBR = 4000
                fmpegmoduleserialiser.OnlineOutputSoundFreq = 44100
            Case OnlineTransmitFormat.Highest
                fmpegmoduleserialiser.OnlineOutputWidth = 1920
                fmpegmoduleserialiser.OnlineOutputHeight = 1080
                fmpegmoduleserialiser.OnlineOutputVBR = 6000
                fmpegmoduleserialiser.OnlineOutputSoundFreq = 44100
        End Select

    End Sub

    ''' <summary>
    ''' Orders cameras by DeviceID alone; passing Nothing as other raises NullReferenceException.
    ''' </summary>
    Public Function CompareTo(other As Interface_Camera) As Integer Implements IComparable(Of Interface_Camera).CompareTo
        If Me.DeviceID = other.DeviceID Then
            Return 0
        ElseIf Me.DeviceID < other.DeviceID Then
            Return -1
        Else
            Return 1
        End If
    End Function
End Class
