
''' <summary>
''' Defines the members a camera device implements: identity and state properties, device setup from
''' a video mode, size, renderer and notification window handle, then recording, snapshot, overlay,
''' video and audio preview, image quality and streaming operations.
''' </summary>
Public Interface Interface_Camera
    Property DeviceID As Integer
    Property Address As String

    ReadOnly Property SerialNumber As String
    ReadOnly Property isHD As Boolean
    ReadOnly Property VideoRatio As Double


    Property Bitrate As Integer
    Property Quality As Integer
    Property HasExited As Boolean
    Property IsRecording As Boolean
    ''' <summary>
    ''' WasRecording is a separate writable flag from IsRecording, so any holder of the interface
    ''' can set either one independently.
    ''' </summary>
    Property WasRecording As Boolean
    Property RecordingStartTime As Date

    Property DeviceLost As Boolean

    ''' <summary>
    ''' The window handle is passed alongside the mode, size and renderer choices, while closing and
    ''' restarting take no arguments.
    ''' </summary>
    Sub InitializeDevice(mode As VideoMode, size As VideoSize, hNotifyApp As IntPtr, renderer As VideoRenderer)
    Sub CloseDevice()
    Sub RestartDevice()

    ' Recording
    Sub StartRecord(path As String, ffmpeg As Boolean)
    ''' <summary>
    ''' StopRecord carries the same ffmpeg flag parameter as StartRecord.
    ''' </summary>
    Sub StopRecord(ffmpeg As Boolean)

    ' Snapshot
    Function TakeSnapshot(path As String) As Image

    '' OSD
    Sub SetOSD(text1 As String, datetime As Boolean, name As String)

    ' Video Preview
    Sub SetPreviewWindow(Display As Panel)
    Sub StartPreview()
    ' Audio Preview
    Sub SetAudioSource(audiodevice As String)
    Sub StartAudioPreview()
    Sub StopAudioPreview()

    'Quality
    Sub SetSaturation(level As Integer)
    Sub SetContrast(level As Integer)
    Sub SetBrightness(level As Integer)
    Sub SetHUE(level As Integer)

    'Streaming
    Sub StartStream(path As String)
    Sub StopStream()


End Interface
