Imports A

''' <summary>
''' The SD encoder interface V_yCam2253 drives: each call hands on to the mid2253 function of the
''' same job (A/Mid2253.vb), with the device number as the library's handle and the stream index
''' (0 preview, 1 recording) where the library takes one. Return codes are the library's own.
''' Without the library or the card every call throws; V_yCam2253 makes each call inside Try, so
''' the camera then reads as lost and shows no picture.
''' </summary>
Public NotInheritable Class YCamSdk

    Public Enum RendererType
        Standard = eS2253_PreviewType.Type0
        Vmr9 = eS2253_PreviewType.Type1
        Vmr7 = eS2253_PreviewType.Type2
    End Enum
    Public Enum VideoEncoder
        [Default] = eS2253_H264Profile.Main
    End Enum
    Public Enum StreamMode
        [Default] = eS2253_OutputMode.Mode0
    End Enum
    Public Enum RecordFormat
        [Default] = eS2253_RecordMode.Mode0
    End Enum
    Public Enum OsdType
        Text = eS2253_OsdType.Type1
    End Enum

    ''' <summary>
    ''' One OSD slot, sent as S2253_OsdInfo (the fields in this order, then the text).
    ''' </summary>
    Public Structure OsdInfo
        Public Index As Integer
        Public Enabled As Integer
        Public Visible As Integer
        Public Opaque As Integer
        Public FontScale As Integer
        Public Color As Integer
        Public X As Integer
        Public Y As Integer
        Public Text As String
    End Structure

    ''' <summary>
    ''' The encoder clock, sent as S2253_Clock: seconds since 1970.
    ''' </summary>
    Public Structure DateTimeInfo
        Public Seconds As UInt32
        Public Reserved As Integer
    End Structure

    ''' <summary>
    ''' Receives the encoded video (stream 1) or the PCM audio: buffer, byte count, device, stream.
    ''' </summary>
    Public Delegate Function DataCallback(buf As IntPtr, size As Integer, devid As Integer, stream As Integer) As Integer

    ''' <summary>
    ''' The library keeps only a function pointer, so the delegates handed to it are kept here for
    ''' as long as they are registered.
    ''' </summary>
    Private Shared ReadOnly Callbacks As New Dictionary(Of String, S2253_Callback)

    Private Sub New()
    End Sub

    Public Shared Function GetSerialNumber(ByRef serial As Integer, dev As Integer) As Integer
        Return S2253_GetSerialNumber(serial, dev)
    End Function
    Public Shared Function GetBitrate(ByRef kbps As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_GetBitrate(kbps, stream, dev)
    End Function
    Public Shared Function SetBitrate(kbps As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_SetBitrate(kbps, stream, dev)
    End Function
    Public Shared Function GetQuality(ByRef packetQP As Integer, ByRef frameQP As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_GetFixedQP(packetQP, frameQP, stream, dev)
    End Function
    Public Shared Function SetQuality(packetQP As Integer, frameQP As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_SetFixedQP(packetQP, frameQP, stream, dev)
    End Function
    ''' <summary>
    ''' Non-zero when the device has been removed.
    ''' </summary>
    Public Shared Function GetDeviceLost(dev As Integer) As Integer
        Return S2253_TestDeviceRemoval(dev)
    End Function
    Public Shared Function TestDevice(ByRef result As Integer, dev As Integer) As Integer
        Return S2253_GetHVLock(result, dev)
    End Function
    Public Shared Function SetDateTime(dt As DateTimeInfo, dev As Integer) As Integer
        Dim clock As New S2253_Clock With {.ClockTime = dt.Seconds, .Reserved = CUInt(dt.Reserved)}
        Return S2253_SetClock(clock, dev)
    End Function
    ''' <summary>
    ''' 1 PAL, 2 NTSC.
    ''' </summary>
    Public Shared Function SetVideoStandard(standard As Integer, dev As Integer) As Integer
        Return S2253_SetVidSys(standard, dev)
    End Function
    Public Shared Function SetResolution(width As Integer, height As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_SetImageSize(width, height, stream, dev)
    End Function
    Public Shared Function SetRenderer(type As RendererType, dev As Integer, stream As Integer) As Integer
        Return S2253_SetPreviewType(type, stream, dev)
    End Function
    Public Shared Function SetAudioMode(mode As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_SetAudioEncoding(mode, stream, dev)
    End Function
    Public Shared Function SetCompression(quality As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_SetJpegQuality(quality, stream, dev)
    End Function
    Public Shared Function SetDeinterlace(enable As Boolean, dev As Integer, stream As Integer) As Integer
        Return S2253_SetInterpolateMode(If(enable, 1, 0), dev)
    End Function
    Public Shared Function SetEncodeMode(mode As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_SetStreamType(mode, stream, dev)
    End Function
    Public Shared Function SetVideoEncoder(encoder As VideoEncoder, dev As Integer, stream As Integer) As Integer
        Return S2253_SetH264Profile(encoder, stream, dev)
    End Function
    Public Shared Function SetStreamMode(mode As StreamMode, dev As Integer, stream As Integer) As Integer
        Return S2253_SetOutputMode(mode, dev)
    End Function
    Public Shared Function SetRecordFormat(format As RecordFormat, dev As Integer, stream As Integer) As Integer
        Return S2253_SetRecordMode(format, stream, dev)
    End Function
    ''' <summary>
    ''' Turning notification off clears the window; turning it on takes effect with SetNotifyWindow.
    ''' </summary>
    Public Shared Function EnableNotify(enable As Integer, dev As Integer) As Integer
        If enable = 0 Then Return S2253_SetNotify(IntPtr.Zero, 0, dev)
        Return 0
    End Function
    Public Shared Function SetNotifyWindow(hwnd As IntPtr, message As Integer, dev As Integer) As Integer
        Return S2253_SetNotify(hwnd, CUInt(message), dev)
    End Function
    Public Shared Function SetOsd(type As OsdType, osd As OsdInfo, dev As Integer, stream As Integer) As Integer
        Dim info As New S2253_OsdInfo With {.Param1 = osd.Index, .Param2 = osd.Enabled, .Param3 = osd.Visible,
            .Param4 = osd.Opaque, .Param5 = osd.FontScale, .Param6 = osd.Color, .Param7 = osd.X, .Param8 = osd.Y,
            .Text = osd.Text}
        Return S2253_SetOsd(CType(type, eS2253_OsdType), info, stream, dev)
    End Function
    Public Shared Function SetAudioCapture(lowGain As Boolean, gain As Integer, dev As Integer) As Integer
        Return S2253_SetAudioGain(lowGain, gain, dev)
    End Function
    Public Shared Function SetAudioCallback(callback As DataCallback, dev As Integer) As Integer
        Dim cb As New S2253_Callback(AddressOf callback.Invoke)
        Callbacks(dev & "a") = cb
        Return S2253_RegisterAudioCallback(cb, dev)
    End Function
    Public Shared Function StartAudio(dev As Integer) As Integer
        Return S2253_StartAudioCallback(dev)
    End Function
    Public Shared Function SetVideoCallback(callback As DataCallback, dev As Integer, stream As Integer) As Integer
        Dim cb As New S2253_Callback(AddressOf callback.Invoke)
        Callbacks(dev & "v" & stream) = cb
        Return S2253_RegisterCallback(cb, stream, dev)
    End Function
    Public Shared Function StartCallbackRecording(dev As Integer, stream As Integer) As Integer
        Return S2253_StartCallback(stream, dev)
    End Function
    ''' <summary>
    ''' length is handed on as the library's name length argument.
    ''' </summary>
    Public Shared Function StartFileRecording(path As String, length As Integer, dev As Integer, stream As Integer) As Integer
        Return S2253_StartRecord(path, length, stream, dev)
    End Function
    Public Shared Function StopRecording(dev As Integer, stream As Integer) As Integer
        Return S2253_StopStream(stream, dev)
    End Function
    ''' <summary>
    ''' Takes one raw (UYVY) frame of the stream into buf and gives its length; 0 when it succeeded.
    ''' quality concerns compressed samples only.
    ''' </summary>
    Public Shared Function GetSnapshot(buf As IntPtr, bufSize As Integer, ByRef length As Integer, quality As Integer, dev As Integer, stream As Integer) As Integer
        Dim result As Integer = S2253_StartSnapshot(stream, dev)
        If result <> 0 Then Return result
        Dim got As UInt32 = 0
        result = S2253_GetSample(buf, CUInt(bufSize), got, stream, 0, dev)
        length = CInt(got)
        Return result
    End Function
    Public Shared Function SetPreviewHandle(hwnd As IntPtr, dev As Integer, stream As Integer) As Integer
        Return S2253_SetStreamWindow(hwnd, stream, dev)
    End Function
    Public Shared Function SetPreviewRect(rect As Rectangle, dev As Integer, stream As Integer) As Integer
        Return S2253_SetStreamWindowPosition(rect, stream, dev)
    End Function
    Public Shared Function SetOverlayRegion(hwnd As IntPtr, dev As Integer, stream As Integer) As Integer
        Return S2253_RepaintWindow(hwnd, stream, dev)
    End Function
    Public Shared Function StartPreview(dev As Integer, stream As Integer) As Integer
        Return S2253_StartPreview(stream, dev)
    End Function
    Public Shared Function StopPreview(dev As Integer) As Integer
        Return S2253_StopStream(0, dev)
    End Function
    ''' <summary>
    ''' type: 1 contrast, 2 brightness, 4 saturation, 8 hue; level 0 to 255.
    ''' </summary>
    Public Shared Function SetVideoProperty(type As Integer, level As Integer, dev As Integer) As Integer
        Return S2253_SetLevel(type, level, dev)
    End Function
    Public Shared Function CloseDevice(dev As Integer) As Integer
        Return S2253_Close(dev)
    End Function
    ''' <summary>
    ''' Opens the driver again for the device given (-1 for all).
    ''' </summary>
    Public Shared Function Reinitialize(dev As Integer) As Integer
        Return S2253_Open(dev)
    End Function
End Class
