Imports NAudio.Wave

''' <summary>
''' The HD cameras' sound: captured from the PC audio input named by Source (the options page's
''' audio source), played on the PC while Listening, and written to OutputFile (WAV) while
''' Recording. Without an audio system (winmm) StartStream throws and nothing is captured.
''' </summary>
Public Class AudioStream
    Public Property Source As String
    Public Property OutputFile As String
    ''' <summary>
    ''' When set, captured sound is also played on the PC.
    ''' </summary>
    Public Property Listening As Boolean

    Private _capture As WaveInEvent
    Private _monitor As BufferedWaveProvider
    Private _player As WaveOutEvent
    Private _writer As WaveFileWriter
    Private ReadOnly _lock As New Object

    Public ReadOnly Property Started As Boolean
        Get
            Return _capture IsNot Nothing
        End Get
    End Property

    Public Property Recording As Boolean
        Get
            Return _writer IsNot Nothing
        End Get
        Set(value As Boolean)
            SyncLock _lock
                If value AndAlso _writer Is Nothing AndAlso _capture IsNot Nothing Then
                    IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(OutputFile))
                    _writer = New WaveFileWriter(OutputFile, _capture.WaveFormat)
                ElseIf Not value AndAlso _writer IsNot Nothing Then
                    _writer.Dispose()
                    _writer = Nothing
                End If
            End SyncLock
        End Set
    End Property

    ''' <summary>
    ''' Starts capturing from the input whose name is Source (the first input when none matches).
    ''' </summary>
    Public Sub StartStream()
        Dim device As Integer = 0
        For i As Integer = 0 To WaveIn.DeviceCount - 1
            If WaveIn.GetCapabilities(i).ProductName = Source Then device = i
        Next
        Dim capture As New WaveInEvent With {.DeviceNumber = device, .WaveFormat = New WaveFormat(48000, 2)}
        _monitor = New BufferedWaveProvider(capture.WaveFormat) With {.DiscardOnBufferOverflow = True}
        AddHandler capture.DataAvailable, AddressOf Captured
        capture.StartRecording()
        _capture = capture
        _player = New WaveOutEvent()
        _player.Init(_monitor)
        _player.Play()
    End Sub

    Public Sub StopStream()
        Recording = False
        If _capture IsNot Nothing Then
            _capture.StopRecording()
            _capture.Dispose()
            _capture = Nothing
        End If
        If _player IsNot Nothing Then
            _player.Dispose()
            _player = Nothing
        End If
    End Sub

    Private Sub Captured(sender As Object, e As WaveInEventArgs)
        If Listening Then _monitor.AddSamples(e.Buffer, 0, e.BytesRecorded)
        SyncLock _lock
            If _writer IsNot Nothing Then _writer.Write(e.Buffer, 0, e.BytesRecorded)
        End SyncLock
    End Sub
End Class
