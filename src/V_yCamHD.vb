' Drives a network camera with no driver of its own. Preview, recording and snapshots run through
' script functions in a local HTML page hosted in a WebBrowser. Picture, overlay and clock
' settings go to the camera as HTTP POST bodies, each built with a StringBuilder and sent on its
' own background thread. Audio goes through an AudioStream, and online streaming runs as a child
' process fed with FFmpeg arguments. InitializeDevice must run first: it creates the browser, the
' page load then fires pagefinished, and only after that can StartPreview, StartRecord, StopRecord
' and TakeSnapshot reach the page's scripts. Most public operations do nothing while DeviceLost is
' True, which is its starting value.
Imports System.Threading
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Windows.Threading
Imports TalneVik.ajd

Public Class V_yCamHD
    Implements Interface_Camera

    ''' <summary>
    ''' Created once, in InitializeDevice. Calls made before that hit Nothing, and the Try blocks in
    ''' the audio and recording methods swallow the error.
    ''' </summary>
    Private _audioSTream As AudioStream
    Dim _parent As Panel
    ''' <summary>
    ''' Starts as True. Until a caller sets DeviceLost to False, InitializeDevice sends no
    ''' configuration, and the preview, recording, snapshot, overlay and CloseDevice calls return
    ''' without doing anything.
    ''' </summary>
    Dim _deviceLost As Boolean = True
    Private _deviceID As Integer
    ''' <summary>
    ''' Created only on the first InitializeDevice call and reused after that. SetPreviewWindow
    ''' moves this same control between panels.
    ''' </summary>
    Private _webbro As WebBrowser

    Private Thrdb As Thread
    ''' <summary>
    ''' Set True only by pagefinished. InitializeDevice resets it before navigating, so the page's
    ''' scripts are not called until the document exists.
    ''' </summary>
    Private _documentloaded As Boolean
    ''' <summary>
    ''' Records a StartPreview request made before the page loaded. pagefinished checks it and
    ''' replays the preview, and StartPreview clears it once the preview actually starts.
    ''' </summary>
    Private _playingWebStream As Boolean
    ''' <summary>
    ''' Folder of the running executable joined with alo.aIc by plain concatenation. The HTML page
    ''' path and the output place passed to the page are both combined under it.
    ''' </summary>
    Private _address As String = Path.GetDirectoryName(Application.ExecutablePath) + alo.aIc
    ''' <summary>
    ''' Holds the camera's address, which the Address property reads and writes. Every request URL
    ''' puts it between alo.aIE and an endpoint suffix.
    ''' </summary>
    Private _user As String = alo.aID
    ''' <summary>
    ''' _userview and _pass are the credentials attached to every HTTP request. _user is not used
    ''' for credentials.
    ''' </summary>
    Private _userview As String = alo.aId
    Private _pass As String = alo.aDO
    ''' <summary>
    ''' Initial stream URL. The Address setter rebuilds it with alo.aIf and alo.aIG around the new
    ''' value, so the pieces after a change differ from the ones used here.
    ''' </summary>
    Private _webstreamurl As String = alo.aIE & _user & alo.aIe
    Private _livefeedurl As String = alo.aIF
    ''' <summary>
    ''' Inserted as text into the configuration body that setConfig0 builds.
    ''' </summary>
    Private _quality As Integer = 23
    ''' <summary>
    ''' The default size is p720, but the dimensions below stay at 1920x1080 until InitializeDevice
    ''' maps the size.
    ''' </summary>
    Private _videoSize As VideoSize = VideoSize.p720
    ''' <summary>
    ''' VideoRatio divides _width by _height. For example, 1920/1080 and 1280/720 both give about
    ''' 1.778, while p480 gives 720/480 = 1.5.
    ''' </summary>
    Private _height As Integer = 1080
    Private _width As Integer = 1920
    ''' <summary>
    ''' Thread to update Camera
    ''' </summary>
    Private _updatingCamera As Thread

    ''' <summary>
    ''' _isRecording is written by StartRecord and StopRecord from the page's reply, and by
    ''' StartStream and StopStream around the FFmpeg process.
    ''' </summary>
    Private _isRecording As Boolean
    Private _wasRecording As Boolean
    Private _recordingstarttime As DateTime

    ''' <summary>
    ''' threads to set setting
    ''' </summary>
    Private Thrd_name As Thread

    ''' <summary>
    ''' Holds the worker that sets the free-text overlay (setvidosd2). Each SetOSD call that changes
    ''' that slot replaces it.
    ''' </summary>
    Private Thrd1 As Thread

    ''' <summary>
    ''' Holds the worker that sets the date/time overlay (setvidosd_datetime).
    ''' </summary>
    Private Thrd2 As Thread
    ''' <summary>
    ''' Overlay positions computed by the current SetOSD call, indexed 0 = date/time, 1 = name and 2
    ''' = text. Each entry is one of 0, 32 or 64.
    ''' </summary>
    Private settingsintarray(2) As Integer
    ''' <summary>
    ''' Positions sent by the previous SetOSD call. Comparing them with settingsintarray decides
    ''' which slots need a new request.
    ''' </summary>
    Private settingsintarray2(2) As Integer

    Public Property DeviceID As Integer Implements Interface_Camera.DeviceID
        Get
            Return _deviceID
        End Get
        Set(value As Integer)
            _deviceID = value
        End Set
    End Property

    ''' <summary>
    ''' oldinf1, oldinf2 and oldinput remember the name, text and date flag from the last SetOSD
    ''' call. A slot is resent only when its value or its position differs from these.
    ''' </summary>
    Private oldinf1 As String
    Private oldinf2 As String
    Private oldinput As Boolean
    ''' <summary>
    ''' The getter returns the camera address. The setter also rebuilds _webstreamurl, so the next
    ''' preview or stream uses the new host.
    ''' </summary>
    Public Property Address As String Implements Interface_Camera.Address
        Get
            Return _user
        End Get
        Set(value As String)
            _user = value
            _webstreamurl = alo.aIf & _user & alo.aIG
        End Set
    End Property

    ''' <summary>
    ''' Scans every network interface and uses the first one whose Description contains alo.aIg. All
    ''' matches of alo.aIH in its MAC text are joined and passed through Int32 and back to text.
    ''' When no interface matches, alo.ap is returned.
    ''' </summary>
    Public ReadOnly Property SerialNumber As String Implements Interface_Camera.SerialNumber
        Get
            Dim networkInterfaces As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

            For Each networkInterface As System.Net.NetworkInformation.NetworkInterface In networkInterfaces
                If networkInterface.Description.Contains(alo.aIg) Then
                    Dim combinedAddress As String = alo.ap
                    Dim MAC As MatchCollection = Regex.Matches(networkInterface.GetPhysicalAddress.ToString, alo.aIH)
                    For Each Match As Match In MAC
                        combinedAddress += Match.ToString
                    Next
                    ' The Int32 round trip drops leading zeros, so "00123" becomes "123".
                    ' Convert.ToInt32 throws when the joined text is not a valid Int32, including
                    ' when the value exceeds 2147483647.
                    Return Convert.ToInt32(combinedAddress).ToString
                End If
            Next
            Return alo.ap
        End Get
    End Property

    Public ReadOnly Property isHD As Boolean Implements Interface_Camera.isHD
        Get
            ' Constant: this device always reports itself as HD.
            Return True
        End Get
    End Property

    Public ReadOnly Property VideoRatio As Double Implements Interface_Camera.VideoRatio
        Get
            ' Both fields are Integer, but VB's / operator divides as Double, so the ratio keeps
            ' its fraction: 720/480 = 1.5, not 1.
            Return _width / _height
        End Get
    End Property

    ''' <summary>
    ''' The getter always returns 8192 and the setter discards its value, so the bitrate cannot be
    ''' changed through this property.
    ''' </summary>
    Public Property Bitrate As Integer Implements Interface_Camera.Bitrate
        Get
            Return 8192
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Property Quality As Integer Implements Interface_Camera.Quality
        Get
            Return _quality
        End Get
        Set(value As Integer)
            ' Stores the value, then pushes the full configuration with the current size on a new
            ' thread. Unlike InitializeDevice, this happens even while DeviceLost is True.
            _quality = value
            ' Each set starts another thread and overwrites _updatingCamera. Rapid changes can
            ' therefore leave several requests in flight at once.
            _updatingCamera = New Thread(Sub() setConfig0(_videoSize))
            _updatingCamera.Start()
        End Set
    End Property

    Private _hasExited As Boolean
    Public Property HasExited As Boolean Implements Interface_Camera.HasExited
        Get
            Return _hasExited
        End Get
        Set(value As Boolean)
            _hasExited = value
        End Set
    End Property

    Public Property IsRecording As Boolean Implements Interface_Camera.IsRecording
        Get
            Return _isRecording
        End Get
        Set(value As Boolean)
            ' Only stores the flag; setting it does not start or stop anything on the camera.
            _isRecording = value
        End Set
    End Property

    Public Property WasRecording As Boolean Implements Interface_Camera.WasRecording
        Get
            Return _wasRecording
        End Get
        Set(value As Boolean)
            _wasRecording = value
        End Set
    End Property

    Public Property RecordingStartTime As Date Implements Interface_Camera.RecordingStartTime
        Get
            Return _recordingstarttime
        End Get
        Set(value As Date)
            _recordingstarttime = value
        End Set
    End Property

    Public Property DeviceLost As Boolean Implements Interface_Camera.DeviceLost
        Get
            Return _deviceLost
        End Get
        Set(value As Boolean)
            _deviceLost = value
        End Set
    End Property

    Public Sub InitializeDevice(mode As VideoMode, size As VideoSize, hNotifyApp As IntPtr, renderer As VideoRenderer) Implements Interface_Camera.InitializeDevice
        ' Reset on every initialisation; nothing else in this class sets it back to True.
        HasExited = False
        ' Path to the local HTML page whose scripts drive the camera.
        Dim htmlPath As String = IO.Path.Combine(_address, alo.aIh)
        If _webbro Is Nothing Then
            _webbro = New WebBrowser
            _webbro.ScrollBarsEnabled = False
            ' DocumentCompleted fires later on the UI message loop, not during Navigate.
            ' pagefinished therefore runs after this method has returned.
            AddHandler _webbro.DocumentCompleted, AddressOf pagefinished
            _documentloaded = False
            ' Navigation is asynchronous. StartPreview calls made before it completes are deferred
            ' through _playingWebStream.
            _webbro.Navigate(alo.aII & htmlPath)
        End If
        _videoSize = size
        ' Maps the size to pixel dimensions for VideoRatio. A size not listed here keeps the
        ' previous width and height.
        Select Case _videoSize
            Case VideoSize.p480 : _height = 480 : _width = 720
            Case VideoSize.p720 : _height = 720 : _width = 1280
            Case VideoSize.p1080 : _height = 1080 : _width = 1920
        End Select
        ' Configuration is sent only while the device is present. The worker reads _videoSize,
        ' which was set just above.
        If DeviceLost = False Then
            _updatingCamera = New Thread(Sub() setConfig0(_videoSize))
            _updatingCamera.Start()
        End If
        ' Guarding on Nothing keeps one stream, with its source and state, across repeated
        ' initialisations.
        If _audioSTream Is Nothing Then
            'Create new Audio Stream
            _audioSTream = New AudioStream
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the page raises DocumentCompleted. It hands the page its output folder and
    ''' the settings command, then marks the document ready. A StartPreview request that arrived
    ''' during loading is run from here.
    ''' </summary>
    Private Sub pagefinished(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        ' Project folder built by concatenation: FolderAllProjects, the separator alo.kV, then the
        ' project name from settings.
        Dim outputFileLocation = My.Settings.FolderAllProjects & alo.kV & My.Settings.strProjectName
        Dim outputPlace = Path.Combine(_address, alo.aIi)
        ' InvokeScript passes script arguments as an Object array, one element per argument.
        Dim parameter0(0) As Object
        parameter0(0) = outputPlace
        _webbro.Document.InvokeScript(alo.aIJ, parameter0)

        ' SetDeviceSettings already returns a one-element argument array, so it is passed straight
        ' through.
        _webbro.Document.InvokeScript(alo.aIj, SetDeviceSettings(outputFileLocation))
        _documentloaded = True
        If _playingWebStream = True Then
            StartPreview()
        End If

    End Sub

    ''' <summary>
    ''' Builds one command string from fixed pieces, inserting SaveLocation at five places between
    ''' them. It returns the string wrapped in a one-element array, ready to be InvokeScript's
    ''' single argument.
    ''' </summary>
    Private Function SetDeviceSettings(SaveLocation As String) As Object()
        Dim cmd As New StringBuilder(alo.aIK)
        cmd.Append(alo.aIk)
        cmd.Append(alo.aIL)
        cmd.Append(alo.aIl)
        cmd.Append(alo.aIM)
        cmd.Append(alo.aIm)
        cmd.Append(alo.aIN)
        cmd.Append(alo.aIn & SaveLocation & alo.aIO)
        cmd.Append(alo.aIo & SaveLocation & alo.aIP)
        cmd.Append(alo.aIp & SaveLocation & alo.aIQ)
        cmd.Append(alo.aIq & SaveLocation & alo.aIR)
        cmd.Append(alo.aIr & SaveLocation & alo.aIS)
        cmd.Append(alo.aIs)
        cmd.Append(alo.aIT)
        cmd.Append(alo.aIt)
        Return New Object() {cmd.ToString}
    End Function
    ''' <summary>
    ''' Stops the page's stream, then turns off all three overlays. It uses positions 0, 32 and 64,
    ''' the same values SetOSD uses.
    ''' </summary>
    Public Sub CloseDevice() Implements Interface_Camera.CloseDevice
        If DeviceLost = False Then
            Try
                ' Errors from the script call are ignored, for example when the document has not
                ' loaded yet. This lets the overlay reset below still run.
                _webbro.Document.InvokeScript(alo.aIU)
            Catch ex As Exception
            End Try
            'At this stage we will set all of the commands to false
            Thrd2 = New Thread(Sub() setvidosd_datetime(False, 0))
            Thrd2.Start()
            ' The three overlay requests run in parallel on separate threads and are not awaited.
            ' CloseDevice can return before the camera has applied them.
            Thrd_name = New Thread(Sub() setvidosd1(False, alo.ap, 32))
            Thrd_name.Start()
            Thrd1 = New Thread(Sub() setvidosd2(False, alo.ap, 64))
            Thrd1.Start()

        End If
    End Sub

    ''' <summary>
    ''' Builds the full video configuration body and POSTs it to the camera, with a five-second
    ''' timeout. Network and HTTP errors are swallowed, so a failed update leaves no trace. It runs
    ''' only on threads started by Quality and InitializeDevice.
    ''' </summary>
    Private Sub setConfig0(size As VideoSize)
        Try
            Dim confSet As New StringBuilder(alo.aIK)
            confSet.Append(alo.aIu)
            confSet.Append(alo.aIV)
            confSet.Append(alo.aIv)
            confSet.Append(alo.aIW)
            confSet.Append(alo.aIw)
            confSet.Append(alo.aIX)
            confSet.Append(alo.aIx)
            confSet.Append(alo.aIY)
            confSet.Append(alo.aIy)
            confSet.Append(alo.aIZ)
            confSet.Append(alo.aIz)
            confSet.Append(alo.aiA)
            confSet.Append(alo.aia)
            confSet.Append(alo.aiB)
            confSet.Append(alo.aIW)
            confSet.Append(alo.aib)
            confSet.Append(alo.aiC)
            confSet.Append(alo.aIW)
            confSet.Append(alo.aic)
            confSet.Append(alo.aiD)
            confSet.Append(alo.aid)
            confSet.Append(alo.aiE)
            confSet.Append(alo.aie)
            confSet.Append(alo.aIW)
            confSet.Append(alo.aiF)
            confSet.Append(alo.aif)
            confSet.Append(alo.aiG)
            ' Only p1080 selects alo.aih and alo.aij. p480 and p720 both send alo.aiH and alo.aiJ.
            confSet.Append(alo.aig & If(size = VideoSize.p1080, alo.aih, alo.aiH) & alo.aiI)
            confSet.Append(alo.aii & If(size = VideoSize.p1080, alo.aij, alo.aiJ) & alo.aiK)
            confSet.Append(alo.aik)
            confSet.Append(alo.aiL)
            ' Reads Quality through the property, so the value sent is the latest one set, even if
            ' it changed after this thread started.
            confSet.Append(alo.ail & Quality.ToString & alo.aiM)
            confSet.Append(alo.aim)
            confSet.Append(alo.aiN)
            confSet.Append(alo.ain)
            confSet.Append(alo.aiO)
            confSet.Append(alo.aio)
            confSet.Append(alo.aiP)
            confSet.Append(alo.aip)
            confSet.Append(alo.aiQ)
            confSet.Append(alo.aiq)
            ' ContentLength must equal the UTF-8 byte count, not the string length. Non-ASCII
            ' characters take more than one byte each.
            Dim m_byteData As Byte() = Encoding.UTF8.GetBytes(confSet.ToString)
            Dim m_HttpWebRequest = DirectCast(Net.WebRequest.Create(alo.aIE & _user & alo.aiR), Net.HttpWebRequest)
            m_HttpWebRequest.Timeout = 5000
            ' PreAuthenticate lets later requests to the same URI send the credentials without
            ' first waiting for a challenge.
            m_HttpWebRequest.PreAuthenticate = True
            m_HttpWebRequest.Credentials = New Net.NetworkCredential(_userview, _pass)
            m_HttpWebRequest.Method = alo.air
            m_HttpWebRequest.ContentType = alo.aiS
            m_HttpWebRequest.ContentLength = m_byteData.Length
            Try
                Using m_Stream As IO.Stream = m_HttpWebRequest.GetRequestStream()
                    m_Stream.Write(m_byteData, 0, m_byteData.Length)
                    m_Stream.Close()
                End Using
                ' The response body is not read. Getting the response only confirms the POST
                ' completed, and closing it releases the connection.
                Dim WResponse As Net.HttpWebResponse = DirectCast(m_HttpWebRequest.GetResponse, Net.HttpWebResponse)
                WResponse.Close()
            Catch ex As Exception
            End Try
            ' Abort releases the request whether the send succeeded or failed.
            m_HttpWebRequest.Abort()
            ' The identity check matters because a later Quality change may already have pointed
            ' _updatingCamera at a newer worker.
            If _updatingCamera Is Thread.CurrentThread Then
                _updatingCamera.Abort()
            End If
            _updatingCamera = Nothing

        Catch ex As Exception
            Try
                If _updatingCamera Is Thread.CurrentThread Then _updatingCamera.Abort()
            Catch ex1 As Exception
            End Try
            _updatingCamera = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Requires InitializeDevice first, since the browser must already exist. Moving to a new panel
    ''' clears every control from the old one, not only the browser.
    ''' </summary>
    Public Sub SetPreviewWindow(Display As Panel) Implements Interface_Camera.SetPreviewWindow
        If _parent Is Nothing Then
            _parent = Display
        Else
            _parent.Controls.Clear()
            _parent = Display
        End If
        _parent.Controls.Add(_webbro)
        ' Fill docking makes the page resize with the panel.
        _webbro.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Preview can start only once the page has loaded. Before that, the request is only
    ''' remembered, and pagefinished calls this method again. When loaded, it stops any running
    ''' stream, starts one with the web stream and live feed URLs, and syncs the camera clock.
    ''' </summary>
    Public Sub StartPreview() Implements Interface_Camera.StartPreview
        If DeviceLost = False Then
            If _documentloaded = False Then
                _playingWebStream = True
            Else
                Dim Params(1) As Object
                Params(0) = _webstreamurl
                Params(1) = _livefeedurl
                ' Stopping first means a repeated StartPreview restarts the stream instead of
                ' starting a second one.
                _webbro.Document.InvokeScript(alo.aIU)
                _webbro.Document.InvokeScript(alo.ais, Params)
                ' The clock is synced on a new thread each time preview starts, so the UI thread
                ' does not wait on the network.
                Thrdb = New Thread(AddressOf SetTime)
                Thrdb.Start()
                _playingWebStream = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the PC's current date and time, formatted by SharedSub, to the camera. It uses a
    ''' ten-second timeout and swallows every error, so a failed sync is silent.
    ''' </summary>
    Private Sub SetTime()
        Try
            Dim sb As New StringBuilder(alo.aIK)
            sb.Append(alo.aiT)
            sb.Append(alo.ait)
            Dim MyDateString As String = SharedSub.FormatDate(DateTime.Now)
            Dim Mystring2 As String = SharedSub.FormatTime(DateTime.Now, False)
            sb.Append(alo.aiU & MyDateString & alo.aiu & Mystring2 & alo.aiV)
            sb.Append(alo.aiv)
            sb.Append(alo.aiW)
            Dim url1 As String = alo.aIE & _user & alo.aiw
            Dim m_byteData As Byte() = Encoding.UTF8.GetBytes(sb.ToString)
            Dim m_HttpWebRequest = DirectCast(Net.WebRequest.Create(url1), Net.HttpWebRequest)
            m_HttpWebRequest.Timeout = 10000
            m_HttpWebRequest.PreAuthenticate = True
            m_HttpWebRequest.Credentials = New Net.NetworkCredential(_userview, _pass)
            m_HttpWebRequest.Method = alo.air
            m_HttpWebRequest.ContentType = alo.aiS
            m_HttpWebRequest.ContentLength = m_byteData.Length
            Try
                Using m_Stream As IO.Stream = m_HttpWebRequest.GetRequestStream()
                    m_Stream.Write(m_byteData, 0, m_byteData.Length)
                    m_Stream.Close()
                End Using
                Dim WResponse As Net.HttpWebResponse = DirectCast(m_HttpWebRequest.GetResponse, Net.HttpWebResponse)
                WResponse.Close()
            Catch ex As Exception
            End Try
            m_HttpWebRequest.Abort()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Tells the page to record under the given name. It then asks the page whether recording is
    ''' running and stores that answer, parsed as Boolean, in _isRecording. Audio is recorded in
    ''' parallel to a file in today's video folder.
    ''' </summary>
    Public Sub StartRecord(path As String, ffmpeg As Boolean) Implements Interface_Camera.StartRecord
        If DeviceLost = False Then
            Dim mypath(0) As Object
            mypath(0) = path
            _webbro.Document.InvokeScript(alo.aiX, mypath)
            ' The script's reply is turned to text and parsed with Convert.ToBoolean. _isRecording
            ' therefore reflects the page's state, not just the request.
            _isRecording = Convert.ToBoolean(_webbro.Document.InvokeScript(alo.aix, New Object() {alo.aiY}).ToString)
            Try
                ' Folder pattern: foldervideo, separator, today's date as formatted by SharedSub,
                ' separator. The audio file name is the recording name plus alo.aiy.
                Dim _folder As String = Module_Video.foldervideo & alo.kV & SharedSub.FormatDate(DateTime.Now) & alo.kV
                Dim strExt As String = alo.aiy
                _audioSTream.OutputFile = _folder + path + strExt
                _audioSTream.Recording = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirrors StartRecord: stops the page's recording, re-reads the page's recording state, and
    ''' stops the audio capture.
    ''' </summary>
    Public Sub StopRecord(ffmpeg As Boolean) Implements Interface_Camera.StopRecord
        If DeviceLost = False Then
            _webbro.Document.InvokeScript(alo.aiZ)
            _isRecording = Convert.ToBoolean(_webbro.Document.InvokeScript(alo.aix, New Object() {alo.aiY}).ToString)
            Try
                _audioSTream.Recording = False
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Asks the page to save a snapshot under the given name, then loads it from today's folder
    ''' under folderimage with the extension alo.nb. It returns Nothing when the device is lost or
    ''' the file cannot be loaded, for example if the page has not written it yet.
    ''' </summary>
    Public Function TakeSnapshot(path As String) As Image Implements Interface_Camera.TakeSnapshot
        If DeviceLost = False Then
            Dim mypath(0) As Object
            mypath(0) = path
            _webbro.Document.InvokeScript(alo.aiz, mypath)
            Try
                ' Image.FromFile keeps the file locked until the returned image is disposed.
                Return Image.FromFile(Module_Video.folderimage & alo.kV & SharedSub.FormatDate(DateTime.Now) & alo.kV & path & alo.nb)
            Catch ex As Exception
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Places up to three overlays in the fixed positions 0, 32 and 64. Date/time always takes 0.
    ''' With date on: name at 32 and text at 64, or text at 32 if the name equals alo.ap. With date
    ''' off: name at 0 and text at 32, or text at 0 if the name equals alo.ap. Only slots whose
    ''' value or position changed are sent.
    ''' </summary>
    Public Sub SetOSD(text1 As String, datetime As Boolean, name As String) Implements Interface_Camera.SetOSD
        If DeviceLost = False Then
            settingsintarray(0) = 0
            If datetime = True Then
                If name = alo.ap Then
                    settingsintarray(1) = 0
                    settingsintarray(2) = 32
                Else
                    settingsintarray(1) = 32
                    settingsintarray(2) = 64
                End If
            Else
                If name = alo.ap Then
                    settingsintarray(1) = 0
                    settingsintarray(2) = 0
                Else
                    settingsintarray(1) = 0
                    settingsintarray(2) = 32
                End If
            End If

            ' settingsintarray(0) is always 0, so in practice only a change of the date flag
            ' triggers this. oldinput starts False, so a first call with the date off sends
            ' nothing for the date slot.
            If datetime <> oldinput Or settingsintarray(0) <> settingsintarray2(0) Then
                'we will perform this one first then
                Thrd2 = New Thread(Sub() setvidosd_datetime(datetime, settingsintarray(0)))
                Thrd2.Start()
            End If
            'vidosd camera ID
            If name <> oldinf1 Or settingsintarray(1) <> settingsintarray2(1) Then
                ' A name equal to alo.ap turns the slot off instead of sending that text.
                If name = alo.ap Then
                    Thrd_name = New Thread(Sub() setvidosd1(False, alo.ap, settingsintarray(1)))
                    Thrd_name.Start()
                Else
                    Thrd_name = New Thread(Sub() setvidosd1(True, name, settingsintarray(1)))
                    Thrd_name.Start()
                End If
            End If
            ' The text slot follows the same rule: it is resent when the text or its position
            ' changed, and alo.ap switches it off.
            If text1 <> oldinf2 Or settingsintarray(2) <> settingsintarray2(2) Then
                If text1 = alo.ap Then
                    Thrd1 = New Thread(Sub() setvidosd2(False, alo.ap, settingsintarray(2)))
                    Thrd1.Start()
                Else
                    Thrd1 = New Thread(Sub() setvidosd2(True, text1, settingsintarray(2)))
                    Thrd1.Start()
                End If
            End If
            ' Saved after all threads are started. The next call then compares against what this
            ' call requested, not against what the camera confirmed.
            settingsintarray2(0) = settingsintarray(0)
            settingsintarray2(1) = settingsintarray(1)
            settingsintarray2(2) = settingsintarray(2)
            oldinf2 = text1
            oldinf1 = name
            oldinput = datetime
        End If
    End Sub


    ''' <summary>
    ''' Sets the free-text overlay. Enabled chooses between alo.aIW and alo.aiP, and the position
    ''' and text are inserted into the body as given. The body is POSTed with a five-second timeout,
    ''' and errors are swallowed.
    ''' </summary>
    Private Sub setvidosd2(Enabled As Boolean, name As String, index As Integer)
        Try
            Dim sb As New StringBuilder(alo.aIK)
            sb.Append(alo.aJA)
            sb.Append(alo.aJa)
            sb.Append(alo.aIV)
            If Enabled = True Then
                sb.Append(alo.aIW)
            Else
                sb.Append(alo.aiP)
            End If
            sb.Append(alo.aJB)
            ' The position and text go into the body without any escaping, exactly as passed in.
            sb.Append(alo.aJb & index.ToString & alo.aJC)
            sb.Append(alo.aJc & name & alo.aJD)
            sb.Append(alo.aJd)
            sb.Append(alo.aJE)
            Dim m_byteData As Byte() = Encoding.UTF8.GetBytes(sb.ToString)
            Dim m_HttpWebRequest = DirectCast(Net.WebRequest.Create(alo.aIE & _user & alo.aJe), Net.HttpWebRequest)
            m_HttpWebRequest.Timeout = 5000
            m_HttpWebRequest.PreAuthenticate = True
            m_HttpWebRequest.Credentials = New Net.NetworkCredential(_userview, _pass)
            m_HttpWebRequest.Method = alo.air
            m_HttpWebRequest.ContentType = alo.aiS
            m_HttpWebRequest.ContentLength = m_byteData.Length
            Try
                Using m_Stream As IO.Stream = m_HttpWebRequest.GetRequestStream()
                    m_Stream.Write(m_byteData, 0, m_byteData.Length)
                    m_Stream.Close()
                End Using
                Dim WResponse As Net.HttpWebResponse = DirectCast(m_HttpWebRequest.GetResponse, Net.HttpWebResponse)
                WResponse.Close()
            Catch ex As Exception
            End Try
            m_HttpWebRequest.Abort()
            If Thrd1 Is Thread.CurrentThread Then
                Thrd1.Abort()
            End If
            Thrd1 = Nothing

        Catch ex As Exception
            Try
                If Thrd1 Is Thread.CurrentThread Then
                    Thrd1.Abort()
                End If
            Catch ex1 As Exception

            End Try
            Thrd1 = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets the name overlay, using the same request pattern as setvidosd2 with a different body
    ''' and endpoint. Here the connection is not kept alive and no pre-authentication is requested.
    ''' </summary>
    Private Sub setvidosd1(Enabled As Boolean, name As String, index As Integer)
        Try

            Dim System_name As String = name

            Dim cmd As New StringBuilder(alo.aIK)
            cmd.Append(alo.aJF)
            If Enabled = True Then
                cmd.Append(alo.aIW)
            Else
                cmd.Append(alo.aiP)
            End If
            cmd.Append(alo.aJf)
            cmd.Append(alo.aJG & index.ToString & alo.aJg)
            cmd.Append(alo.aJH & System_name & alo.aJh)
            cmd.Append(alo.aJI)

            Dim m_byteData As Byte() = Encoding.UTF8.GetBytes(cmd.ToString)
            ' WebRequest.Create returns a WebRequest. Assigning it to an HttpWebRequest relies on
            ' VB's implicit narrowing conversion.
            Dim m_HttpWebRequest As Net.HttpWebRequest = Net.WebRequest.Create(alo.aIE & _user & alo.aJi)
            m_HttpWebRequest.KeepAlive = False
            m_HttpWebRequest.Timeout = 5000
            m_HttpWebRequest.Credentials = New Net.NetworkCredential(_userview, _pass)
            m_HttpWebRequest.Method = alo.air
            m_HttpWebRequest.ContentType = alo.aiS
            m_HttpWebRequest.ContentLength = m_byteData.Length
            Try
                ' This stream is closed explicitly rather than through Using. An exception from
                ' Write skips the Close and jumps to the Catch.
                Dim m_Stream As IO.Stream = m_HttpWebRequest.GetRequestStream()
                m_Stream.Write(m_byteData, 0, m_byteData.Length)
                m_Stream.Close()
                Dim WResponse As Net.HttpWebResponse = CType(m_HttpWebRequest.GetResponse(), Net.HttpWebResponse)
                WResponse.Close()
            Catch ex As Exception
            End Try
            m_HttpWebRequest.Abort()
            If Thrd_name IsNot Nothing Then
                Thrd_name.Abort()
            End If
            Thrd_name = Nothing


        Catch ex As Exception
            Try
                If Thrd_name IsNot Nothing Then
                    Thrd_name.Abort()
                End If
            Catch ex1 As Exception

            End Try
            Thrd_name = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Turns the date/time overlay on or off at the given position. It reuses the position pieces
    ''' alo.aJb and alo.aJC from the text overlay, with its own fixed pieces and endpoint.
    ''' </summary>
    Private Sub setvidosd_datetime(Enabled As Boolean, index As Integer)
        Try
            Dim cmd As New StringBuilder(alo.aIK)
            cmd.Append(alo.aJJ)
            If Enabled = True Then
                cmd.Append(alo.aIW)
            Else
                cmd.Append(alo.aiP)
            End If
            cmd.Append(alo.aJj)
            cmd.Append(alo.aJb & index.ToString & alo.aJC)
            cmd.Append(alo.aJK)
            cmd.Append(alo.aJk)
            cmd.Append(alo.aJL)
            cmd.Append(alo.aJl)
            cmd.Append(alo.aJM)

            Dim m_byteData As Byte() = Encoding.UTF8.GetBytes(cmd.ToString)
            Dim m_HttpWebRequest = DirectCast(Net.WebRequest.Create(alo.aIE & _user & alo.aJm), Net.HttpWebRequest)
            m_HttpWebRequest.Timeout = 5000
            m_HttpWebRequest.PreAuthenticate = True
            m_HttpWebRequest.Credentials = New Net.NetworkCredential(_userview, _pass)
            m_HttpWebRequest.Method = alo.air
            m_HttpWebRequest.ContentType = alo.aiS
            m_HttpWebRequest.ContentLength = m_byteData.Length
            Try
                Using m_Stream As IO.Stream = m_HttpWebRequest.GetRequestStream()
                    m_Stream.Write(m_byteData, 0, m_byteData.Length)
                    m_Stream.Close()
                End Using
                Dim WResponse As Net.HttpWebResponse = DirectCast(m_HttpWebRequest.GetResponse, Net.HttpWebResponse)
                WResponse.Close()
            Catch ex As Exception
            End Try
            m_HttpWebRequest.Abort()
            If Thrd2 IsNot Nothing Then
                Thrd2.Abort()
            End If
            Thrd2 = Nothing

        Catch ex As Exception
            Try
                If Thrd2 IsNot Nothing Then
                    Thrd2.Abort()
                End If
            Catch ex1 As Exception
            End Try
            Thrd2 = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Rescales the level from 0–255 to 0–100, rounding with CInt: 255 gives 100, and 128 gives
    ''' 50.196, which rounds to 50. The value is not sent immediately; a shared timer waits for
    ''' changes to stop.
    ''' </summary>
    Public Sub SetSaturation(level As Integer) Implements Interface_Camera.SetSaturation
        _savturation = CInt(level / 2.55)
        ' The first call creates the timer. Later calls only reset the countdown, so a slider
        ' being dragged produces one request instead of one per step.
        If _delay Is Nothing Then
            _delay_count = 2
            _delay = New DispatcherTimer
            AddHandler _delay.Tick, AddressOf delay_Tick
            ' DispatcherTimer ticks on the dispatcher of the thread that created it. The setters
            ' therefore need to be called from a thread with a running dispatcher, such as the UI
            ' thread.
            _delay.Interval = New TimeSpan(0, 0, 0, 0, 500)
            _delay.Start()
        Else
            _delay_count = 2
        End If
    End Sub

    Public Sub SetContrast(level As Integer) Implements Interface_Camera.SetContrast
        ' Same 0–255 to 0–100 scaling and debounce as SetSaturation. For example, 51 gives 20.
        _contrast = CInt(level / 2.55)
        If _delay Is Nothing Then
            _delay_count = 2
            _delay = New DispatcherTimer
            AddHandler _delay.Tick, AddressOf delay_Tick
            _delay.Interval = New TimeSpan(0, 0, 0, 0, 500)
            _delay.Start()
        Else
            _delay_count = 2
        End If
    End Sub

    Public Sub SetBrightness(level As Integer) Implements Interface_Camera.SetBrightness
        ' Same scaling and debounce. For example, 204/2.55 gives 80.
        _brightness = CInt(level / 2.55)
        If _delay Is Nothing Then
            _delay_count = 2
            _delay = New DispatcherTimer
            AddHandler _delay.Tick, AddressOf delay_Tick
            _delay.Interval = New TimeSpan(0, 0, 0, 0, 500)
            _delay.Start()
        Else
            _delay_count = 2
        End If
    End Sub


    Public Sub SetHUE(level As Integer) Implements Interface_Camera.SetHUE
        ' Hue is shifted rather than scaled. For example, level 10 becomes 60, and level -50
        ' becomes 0.
        I_Hue = level + 50
        If _delay Is Nothing Then
            _delay_count = 2
            _delay = New DispatcherTimer
            AddHandler _delay.Tick, AddressOf delay_Tick
            _delay.Interval = New TimeSpan(0, 0, 0, 0, 500)
            _delay.Start()
        Else
            _delay_count = 2
        End If
    End Sub

    ''' <summary>
    ''' Countdown shared by the four setters. Each setter sets it to 2, and the timer ticks every
    ''' 500 ms. Ticks at 0.5 s and 1.0 s bring it to 0, and the tick at 1.5 s sends the settings, so
    ''' sending happens about 1.5 s after the last change.
    ''' </summary>
    Private _delay_count As Integer = 1
    Private _delay As DispatcherTimer
    Private _updatingImage As Thread
    ''' <summary>
    ''' After the countdown, sends the stored picture values once and discards the timer. Saturation
    ''' crossing to or from 0 flips _bw_mode and selects the larger mode-change request; otherwise
    ''' the plain update is sent.
    ''' </summary>
    Private Sub delay_Tick(sender As Object, e As EventArgs)
        Try
            If _delay_count > 0 Then
                _delay_count -= 1
            Else
                ' While the device is lost the timer is not stopped. It keeps ticking and retries
                ' every 500 ms until the device returns.
                If DeviceLost = False Then
                    If _savturation = 0 And _bw_mode = False Then
                        _bw_mode = True
                        _updatingImage = New Thread(Sub() SetConfig2(True))
                    ElseIf _savturation <> 0 And _bw_mode = True Then
                        _bw_mode = False
                        _updatingImage = New Thread(Sub() SetConfig2(True))
                    Else
                        _updatingImage = New Thread(Sub() SetConfig2(False))
                    End If
                    _updatingImage.Start()
                    _delay.Stop()
                    ' Setting the timer to Nothing makes the next setter call create a fresh
                    ' timer.
                    _delay = Nothing
                End If
            End If
        Catch ex As Exception
            ' On any error the timer is stopped and dropped, so a failing tick does not repeat.
            Try
                _delay.Stop()
            Catch ex1 As Exception
            End Try
            _delay = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' These three hold the 0–100 values produced by the setters. I_Hue holds the shifted hue.
    ''' </summary>
    Private _contrast As Integer
    Private _savturation As Integer
    Private _brightness As Integer
    ''' <summary>
    ''' When modeChanged is True, it sends brightness, contrast and saturation, plus a piece chosen
    ''' by whether saturation is 0, to one endpoint. Otherwise it sends those three values and the
    ''' hue to another endpoint. Hue is not part of the mode-change body. It uses a ten-second
    ''' timeout and swallows errors.
    ''' </summary>
    Private Sub SetConfig2(modeChanged As Boolean)
        Try
            Dim confSet As New StringBuilder(alo.aIK)
            Dim addusers As String
            If modeChanged = True Then
                confSet.Append(alo.aJN)
                confSet.Append(alo.aIV)
                confSet.Append(alo.aJn)
                confSet.Append(alo.aJO)
                confSet.Append(alo.aJo)
                confSet.Append(alo.aJP & _brightness.ToString & alo.aJp)
                confSet.Append(alo.aJQ & _contrast.ToString & alo.aJq)
                confSet.Append(alo.aJR & _savturation.ToString & alo.aJr)
                confSet.Append(alo.aJS)
                ' Saturation 0 selects alo.aJs and any other value selects alo.aJT. This is the
                ' same test delay_Tick uses to flip _bw_mode.
                If _savturation = 0 Then
                    confSet.Append(alo.aJs)
                Else
                    confSet.Append(alo.aJT)
                End If
                confSet.Append(alo.aJt)
                confSet.Append(alo.aJU)
                addusers = alo.aIE & _user & alo.aJu
            Else
                confSet.Append(alo.aJV)
                confSet.Append(alo.aJP & _brightness.ToString & alo.aJp)
                confSet.Append(alo.aJQ & _contrast.ToString & alo.aJq)
                confSet.Append(alo.aJR & _savturation.ToString & alo.aJr)
                confSet.Append(alo.aJv & I_Hue.ToString & alo.aJW)
                confSet.Append(alo.aJw)
                addusers = alo.aIE & _user & alo.aJX
            End If
            Dim m_byteData As Byte() = Encoding.UTF8.GetBytes(confSet.ToString)
            Dim m_HttpWebRequest = DirectCast(Net.WebRequest.Create(addusers), Net.HttpWebRequest)
            m_HttpWebRequest.Timeout = 10000
            m_HttpWebRequest.PreAuthenticate = True
            m_HttpWebRequest.Credentials = New Net.NetworkCredential(_userview, _pass)
            m_HttpWebRequest.Method = alo.air
            m_HttpWebRequest.ContentType = alo.aiS
            m_HttpWebRequest.ContentLength = m_byteData.Length
            Try
                Using m_Stream As IO.Stream = m_HttpWebRequest.GetRequestStream()
                    m_Stream.Write(m_byteData, 0, m_byteData.Length)
                    m_Stream.Close()
                End Using
                Dim WResponse As Net.HttpWebResponse = DirectCast(m_HttpWebRequest.GetResponse, Net.HttpWebResponse)
                WResponse.Close()
            Catch ex As Exception
            End Try
            m_HttpWebRequest.Abort()
            If _updatingImage IsNot Nothing Then
                _updatingImage.Abort()
            End If
            _updatingImage = Nothing

        Catch ex As Exception
            Try
                If _updatingImage IsNot Nothing Then _updatingImage.Abort()
            Catch ex1 As Exception
            End Try
            _updatingImage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' True after the last request was sent with saturation 0. It starts False, so the first time
    ''' saturation reaches 0 a mode-change request is sent.
    ''' </summary>
    Private _bw_mode As Boolean
    Private I_Hue As Integer

    ''' <summary>
    ''' Starts the stream on the first call. Later calls restart it only if the device differs, so
    ''' repeating the same device does nothing. Listening is switched off after every start. Any
    ''' error is swallowed, including when the stream does not exist yet.
    ''' </summary>
    Public Sub SetAudioSource(audiodevice As String) Implements Interface_Camera.SetAudioSource
        Try
            If _audioSTream.Started = False Then
                _audioSTream.Source = audiodevice
                _audioSTream.StartStream()
                _audioSTream.Listening = False
            Else
                If audiodevice <> _audioSTream.Source Then
                    _audioSTream.StopStream()
                    _audioSTream.Source = audiodevice
                    _audioSTream.StartStream()
                    _audioSTream.Listening = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub StartAudioPreview() Implements Interface_Camera.StartAudioPreview
        Try
            ' Errors are ignored here too, so calling this before InitializeDevice has no effect.
            _audioSTream.Listening = True
        Catch ex As Exception
        End Try
    End Sub

    Public Sub StopAudioPreview() Implements Interface_Camera.StopAudioPreview
        Try
            _audioSTream.Listening = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FFmpeg reads the camera's web stream and sends it to the online destination for this device
    ''' at 25 fps. _isRecording is set only when FFmpeg started, because Start_FFMPEG passes its
    ''' errors on.
    ''' </summary>
    Public Sub StartStream(path As String) Implements Interface_Camera.StartStream
        Try
            ' The serialiser turns these properties into FFmpeg command-line arguments. The input
            ' is the camera's web stream, and alo.ap is set as the file output path.
            Dim serial As New V_zFFMPEGserialiser
            serial.InputVideoPath = _webstreamurl

            serial.FileOutputPath = alo.ap
            serial.FileOutputFrameRate = 25
            serial.OnlineOutputDestination = Module_Video.OnlinePath(_deviceID)
            serial.OnlineOutputFrameRate = 25

            ' Fills the output size, bitrate and audio rate from the chosen online format.
            SetOnlineSettings(serial)


            ' Stored in a field because Start_FFMPEG reads its arguments from there.
            _streamArguments = serial.GetArguments
            Start_FFMPEG()
            _isRecording = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cleared by Stop_FFMPEG after the process ends.
    ''' </summary>
    Private _streamArguments As String

    ''' <summary>
    ''' _isRecording is cleared even when stopping FFmpeg fails, because the inner Try swallows that
    ''' error.
    ''' </summary>
    Public Sub StopStream() Implements Interface_Camera.StopStream
        Try
            Try
                Stop_FFMPEG()
            Catch ex As Exception
            End Try
            _isRecording = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Holds the running FFmpeg process; it is Nothing when no stream is active.
    ''' </summary>
    Private _FFMPEG As Process
    ''' <summary>
    ''' Launches the executable alo.aJx from the application folder, hidden, with standard input
    ''' redirected so Stop_FFMPEG can send it a command. Exceptions are rethrown to StartStream.
    ''' </summary>
    Private Sub Start_FFMPEG()
        Try
            _FFMPEG = New Process
            _FFMPEG.StartInfo.FileName = Path.Combine(Application.StartupPath, alo.aJx)
            ' Input redirection and CreateNoWindow both require UseShellExecute to be False.
            _FFMPEG.StartInfo.UseShellExecute = False
            _FFMPEG.StartInfo.RedirectStandardInput = True
            _FFMPEG.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            _FFMPEG.StartInfo.ErrorDialog = False
            _FFMPEG.StartInfo.Arguments = _streamArguments


            'WE WANT TO HIDE THE FFMPEG PROGRAM!! 
            _FFMPEG.StartInfo.CreateNoWindow = True
            ' Start returns as soon as the process launches. Later FFmpeg failures do not reach
            ' StartStream.
            _FFMPEG.Start()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' With no process it returns True at once. Otherwise it writes alo.aJY to FFmpeg's input,
    ''' waits up to five seconds for it to exit, and kills it if it has not. Without an explicit
    ''' return the function yields Nothing, and StopStream ignores the result.
    ''' </summary>
    Private Function Stop_FFMPEG()
        Try
            If _FFMPEG Is Nothing Then Return True
            Dim stdinx As StreamWriter = _FFMPEG.StandardInput
            stdinx.WriteLine(alo.aJY)
            ' Flush pushes the line through the redirected pipe at once instead of leaving it
            ' buffered.
            stdinx.Flush()

            If Not _FFMPEG.WaitForExit(5000) Then
                _FFMPEG.Kill()
            End If

            ' Clearing the field and the arguments makes a later Stop_FFMPEG return immediately.
            _FFMPEG = Nothing
            _streamArguments = alo.ap
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sets the online output from a table. 240p is 426x240 at 700, 360p is 640x360 at 1000, 480p
    ''' is 854x480 at 2000, 720p is 1280x720 at 4000, and 1080p is 1920x1080 at 6000. The two lowest
    ''' use 22050 Hz audio, the rest 44100 Hz. An unlisted format leaves the serialiser's own
    ''' values.
    ''' </summary>
    Private Sub SetOnlineSettings(ByRef serial As V_zFFMPEGserialiser)
        Select Case Module_Video.OnlineFormat
            Case OnlineQuality.q240p
                serial.OnlineOutputWidth = 426
                serial.OnlineOutputHeight = 240
                serial.OnlineOutputVBR = 700
                serial.OnlineOutputSoundFreq = 22050
            Case OnlineQuality.q360p
                serial.OnlineOutputWidth = 640
                serial.OnlineOutputHeight = 360
                serial.OnlineOutputVBR = 1000
                serial.OnlineOutputSoundFreq = 22050
            Case OnlineQuality.q480p
                serial.OnlineOutputWidth = 854
                serial.OnlineOutputHeight = 480
                serial.OnlineOutputVBR = 2000
                serial.OnlineOutputSoundFreq = 44100
            Case OnlineQuality.q720p
                serial.OnlineOutputWidth = 1280
                serial.OnlineOutputHeight = 720
                serial.OnlineOutputVBR = 4000
                serial.OnlineOutputSoundFreq = 44100
            Case OnlineQuality.q1080p
                serial.OnlineOutputWidth = 1920
                serial.OnlineOutputHeight = 1080
                serial.OnlineOutputVBR = 6000
                serial.OnlineOutputSoundFreq = 44100
        End Select
    End Sub

    ''' <summary>
    ''' Intentionally empty: restarting needs no action for this device.
    ''' </summary>
    Public Sub RestartDevice() Implements Interface_Camera.RestartDevice
        'additional code is not required here

    End Sub
End Class
