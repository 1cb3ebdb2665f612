Imports TalneVik
Imports System.Runtime.InteropServices

Namespace Global.A
''' <summary>
''' Every member of a Module is shared and can be reached without qualification wherever the A
''' namespace is imported. This is how callers use the wrappers without creating an instance or
''' holding state; no fields exist here, so all per-device context lives in the native library and
''' is selected by the handle argument.
''' </summary>
Module Mid2253

    ' Video Input
    Public Const eS2253_INPUT_SVIDEO% = 1
    Public Const eS2253_INPUT_COMPOSITE% = 2
    Public Const eS2253_INPUT_YC2COMPOSITE% = 4
    Public Const eS2253_INPUT_COMPONENT% = 8

    ' File Format
    Public Const eS2253_FILE_AVI% = 1
    Public Const eS2253_FILE_ASF% = 2
    Public Const eS2253_FILE_MP4% = 4

    ''' <summary>
    ''' Unlike the groups above, the audio values are consecutive rather than single bits, and
    ''' STEREO is 0. A mask test with And can never detect STEREO, so these must be compared for
    ''' equality.
    ''' </summary>
    Public Const eS2253_AUDIO_STEREO% = 0
    Public Const eS2253_AUDIO_LEFT% = 1
    Public Const eS2253_AUDIO_RIGHT% = 2

    ''' <summary>
    ''' Five powers of two from 1 to 16, so any combination fits in 0 to 31; for example MODE_2 Or
    ''' MODE_8 = 10, and (10 And 4) = 0 shows MODE_4 is absent.
    ''' </summary>
    Public Const eS2253_MODE_1% = 1
    Public Const eS2253_MODE_2% = 2
    Public Const eS2253_MODE_4% = 4
    Public Const eS2253_MODE_8% = 8
    Public Const eS2253_MODE_16% = 16

    '/***************************
    ' * Device Open/Close
    ' ***************************/
    '/************************************************************************/
    '/* function:    S2253_Open
    '/* description: start driver
    '/* arguments:   int device #
    '/* returns:     integer, 0 = ok, otherwise == error
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_Open")>
    Public Function S2253_Open_x86(p0 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_Close
    '/* description: shutdown driver
    '/* arguments:   int device #
    '/* returns:     integer, 0 = ok, otherwise == error
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_Close")>
    Public Function S2253_Close_x86(p0 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_GetNumDevices
    '/* description: get the number of devices present for possible opening
    '/* arguments:   addr of the integer into which the number of devices
    '/*              will be written
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetNumDevices")>
    Public Function S2253_GetNumDevices_x86(ByRef p0 As Integer) As Integer
    End Function

    '/*******************************
    ' * Video Source Configuration 
    ' *******************************/
    '/************************************************************************/
    '/* function: S2253_SetVidSys
    '/* description: specify the video input system to be used
    '/* arguments: eS2253_VideoInput vidIn - the input used
    '/*            int iHandle - device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_SetVidSys")>
    Public Function S2253_SetVidSys_x86(p0 As Integer, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function: S2253_GetVidSys
    '/* description: find out which video input system is being used
    '/* arguments: eS2253_VideoInput *pvidIn - the input being used
    '/*            int iHandle 				   device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetVidSys")>
    Public Function S2253_GetVidSys_x86(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function

    '/*******************************
    ' * Recording Status
    ' *******************************/

    '/************************************************************************/
    '/* function:    S2253_GetStatus
    '/* description: get current driver and hardware status
    '/* arguments:   pointer to structure to be filled in, device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetStatus")>
    Public Function S2253_GetStatus_x86(<Out()> ByRef p0 As S2253_Status, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/*******************************
    ' * Recording Format Configuration
    ' *******************************/
    '/************************************************************************/
    '/* function:    S2253_SetRecordMode
    '/* description: set ASF, AVI, or both
    '/* arguments:   int fileformat - FILE_AVI and/or FILE_ASF
    '/*              int iHandle 				 device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_SetRecordMode")>
    Public Function S2253_SetRecordMode_x86(p0 As eS2253_RecordMode, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_GetRecordMode
    '/* description: get currently configured record mode(s)
    '/* arguments:   addr of integer, device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetRecordMode")>
    Public Function S2253_GetRecordMode_x86(ByRef p0 As eS2253_RecordMode, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetMp4Mode
    '/* description: set MP4 mode
    '/* arguments:   S_2253_Mp4Type type
    '/*              int iHandle 		device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_SetMp4Mode")>
    Public Function S2253_SetMp4Mode_x86(p0 As eS2253_Mp4Type, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_GetMp4Mode
    '/* description: get MP4 mode
    '/* arguments:   Addr of S_2253_Mp4Type type
    '/*              int iHandle 		device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetMp4Mode")>
    Public Function S2253_GetMp4Mode_x86(ByRef p0 As eS2253_Mp4Type, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetAudioEncoding
    '/* description: specify the audio format to be recorded
    '/* arguments:   S_2253_AudioCodec mode - MPEG2/3, AC3, LPCM
    '/* 				int iHandle 		  device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_SetAudioEncoding")>
    Public Function S2253_SetAudioEncoding_x86(p0 As eS2253_AudioCodec, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_GetAudioEncoding
    '/* description: find out the audio format being used for recording
    '/* arguments:   addr of S_2253_AudioCodec, device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetAudioEncoding")>
    Public Function S2253_GetAudioEncoding_x86(ByRef p0 As eS2253_AudioCodec, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetAudioBitrate
    '/* description: specify the audio bitrate to be recorded
    '/* arguments: S_2253_AudioBitrate rate - bitrates values 96, 128, 192, 224 or 256
    '/* 				int iHandle	device #
    '/* returns:   S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetAudioBitrate")>
    Public Function S2253_SetAudioBitrate_x86(p0 As eS2253_AudioBitrate, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function: S2253_GetAudioBitrate
    '/* description: get the audio bitrate being recorded
    '/* arguments: addr of integer, device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetAudioBitrate")>
    Public Function S2253_GetAudioBitrate_x86(ByRef p0 As eS2253_AudioBitrate, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/*******************************
    ' * Capture Operations
    ' *******************************/
    '/************************************************************************/
    '/* function:    S2253_StartRecord
    '/* description: begin the capture
    '/* arguments:   char *baseFilename - base filename from app
    '/*              int  iLen - length of the name
    '/*              int iStreamType - the stream type(s) for record
    '/* 				int iHandle	device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_StartRecord")>
    Public Function S2253_StartRecord_x86(p0 As String, p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetLevel
    '/* description: adust the volume, contrast, brightness or saturation
    '/* arguments:   int type - type of property to be set
    '/*              byte value - value to be used
    '/*              int iHandle: device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_SetLevel")>
    Public Function S2253_SetLevel_x86(p0 As Integer, p1 As Byte, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_GetLevel
    '/* description: retrieve the value of any of the above properties
    '/* arguments:   int type - type of property the application is interested in
    '/*              byte *pvalue - current setting of the property
    '/*              int Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetLevel")>
    Public Function S2253_GetLevel_x86(p0 As Integer, ByRef p1 As Byte, p2 As Integer) As Integer
    End Function

    '/*******************************
    ' * Viewfinder/Preview Operations
    ' *******************************/
    '/************************************************************************/
    '/* function:    S2253_StartPreview
    '/* description: begin just viewing the video input - not recording it
    '/* arguments:   int iVmr9 - enable Vmr9 renderer
    '/*              int iHandle Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_StartPreview")>
    Public Function S2253_StartPreview_x86(p0 As Integer, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_StartAudioPreview
    '/* description: begin the audio viewfinder/preview operation
    '/* arguments:   Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_StartAudioPreview")>
    Public Function S2253_StartAudioPreview_x86(p0 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_StopAudioPreview
    '/* description: end the audio viewfinder/preview operation
    '/* arguments:   Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_StopAudioPreview")>
    Public Function S2253_StopAudioPreview_x86(p0 As Integer) As Integer
    End Function

    '/*******************************
    ' * Stop ALL Streams
    ' *******************************/
    '/************************************************************************/
    '/* function:    S2253_StopStream
    '/* description: stop recording and/or previewing
    '/* arguments:   int iStreamType, int iHandle: Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_StopStream")>
    Public Function S2253_StopStream_x86(p0 As Integer, p1 As Integer) As Integer
    End Function

    '/*******************************
    ' * Capture Size
    ' *******************************/
    '/************************************************************************/
    '/* function:    S2253_SetImageSize
    '/* description: specify the frame size of the video
    '/* arguments: int wd, int ht - the desired size
    '/*            int iStreamType - MPEG, DV, MJPEG stream
    '/*            int iHandle - device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_SetImageSize")>
    Public Function S2253_SetImageSize_x86(p0 As Integer, p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_GetImageSize
    '/* description: find out the size of the image being captured
    '/* arguments: addr of Size value, int iStreamType - MPEG, DV, or MJPEG stream, device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetImageSize")>
    Public Function S2253_GetImageSize_x86(ByRef p0 As Integer, ByRef p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetStreamType
    '/* description: Set the stream type for preview.
    '/* arguments: eS2253_StreamType Type - The eS2253_StreamType stream types.
    '/*            int iHandle - Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetStreamType")>
    Public Function S2253_SetStreamType_x86(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    '/************************************************************************/
    '/* function:    S2253_GetStreamType
    '/* description: Get the stream type to find out which type is previewing.
    '/* arguments: eS2253_StreamType* Type - The previewing eS2253_StreamType stream types.
    '/*            int iHandle - Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetStreamType")>
    Public Function S2253_GetStreamType_x86(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetOsd
    '/* description: Set OSD to capture
    '/* arguments: OSD Info, eS2253_OsdType. Type - The eS2253_OsdType OSD type.
    '						  eS2253_EventID. EventID - The eS2253_EventID interrupt event ID.
    '						  int. iHandle - Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetOsd")>
    Public Function S2253_SetOsd_x86(p0 As eS2253_OsdType, ByRef p1 As S2253_OsdInfo, p2 As Integer, p3 As Integer) As Integer
    End Function
    '/************************************************************************/
    '/* function:    S2253_SetOsd
    '/* description: Set OSD to capture
    '/* arguments: OSD Info, eS2253_OsdType. Type - The eS2253_OsdType OSD type.
    '						  eS2253_EventID. EventID - The eS2253_EventID interrupt event ID.
    '						  int. iHandle - Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetOsd")>
    Public Function S2253_SetOsd_x86(p0 As eS2253_OsdType, ByRef p1 As S2253_OsdContentPtr, p2 As Integer, p3 As Integer) As Integer
    End Function
    '/************************************************************************/
    '/* function:    S2253_SetClock
    '/* description: Set clock information to capture. 
    '/* arguments: ClockInfo: the clock information.
    '/*				 iHandle:	Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetClock")>
    Public Function S2253_SetClock_x86(ByRef p0 As S2253_Clock, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetBitrate
    '/* description: Set the video bitrate for MPEG2.
    '/* arguments: uint32_t uiBitrate: The bitrate unit format is in bps
    '/*				int iStreamType: Now just support S2253_STREAM_MPG which is the value of eS2253_StreamType
    '/*				int iHandle:	Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetBitrate")>
    Public Function S2253_SetBitrate_x86(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    '/************************************************************************/
    '/* function:    S2253_GetBitrate
    '/* description: Get the video bitrate for MPEG2.
    '/* arguments: uint32_t *uiBitrate: The bitrate unit format is in bps
    '/*				int iStreamType: Now just suport S2253_STREAM_MPG which is the value of eS2253_StreamType
    '/*				int iHandle:	Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetBitrate")>
    Public Function S2253_GetBitrate_x86(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Follows the same argument order as the other per-stream setters below: the value first, then
    ''' the stream type, then the device handle. The public wrapper that reaches this export is
    ''' named S2253_SetJpegQuality rather than S2253_SetJpegQ.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetJpegQ")>
    Public Function S2253_SetJpegQ_x86(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Because p0 is ByRef, the marshaler passes the address of an Integer, and whatever the native
    ''' side writes there is copied back into the caller's variable after the call returns.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetJpegQ")>
    Public Function S2253_GetJpegQ_x86(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' The GOP value travels as a plain 32-bit Integer, with the stream type choosing which encoder
    ''' stream it applies to and the last argument selecting the device.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetGOPSize")>
    Public Function S2253_SetGOPSize_x86(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' The output is written through the ByRef Integer. The public wrapper S2253_GetGOPSize calls
    ''' its parameter quality, but the value it receives is whatever this export writes.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetGOPSize")>
    Public Function S2253_GetGOPSize_x86(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Takes only a mode value and the device handle. It has no stream-type argument, unlike the
    ''' JPEG-quality and GOP-size setters around it.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetInterpolateMode")>
    Public Function S2253_SetInterpolateMode_x86(p0 As Integer, p1 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Reads back the mode through the ByRef Integer; the device handle is the only other argument.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetInterpolateMode")>
    Public Function S2253_GetInterpolateMode_x86(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Takes a stream type and the device handle. S2253_EnableSnapshot carries a Boolean plus the
    ''' same two arguments and is the other snapshot-related export here.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_StartSnapshot")>
    Public Function S2253_StartSnapshot_x86(p0 As Integer, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function: S2253_GetSample
    '/* description: get a audio/vidoe sample(s)
    '/* arguments: void *pbuf, uint32_t uisize, uint32_t *puiLength
    '									int iStreamType, int iDataType, int iHandle 				   
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/

    <DllImport("mid2253.dll", EntryPoint:="S2253_GetSample", SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function S2253_GetSample_x86(p0 As IntPtr, p1 As UInt32, ByRef p2 As UInt32, p3 As Integer, p4 As Integer, p5 As Integer) As Integer
    End Function

    ''' <summary>
    ''' A Boolean parameter with no MarshalAs attribute is marshaled as a 4-byte Win32 BOOL, so True
    ''' arrives as 1 and False as 0, not as a one-byte value.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_EnableSnapshot")>
    Public Function S2253_EnableSnapshot_x86(p0 As Boolean, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The serial number is declared here as an unsigned 32-bit value passed by reference. The
    ''' public wrapper binds an Integer to it instead, so Visual Basic converts through a temporary
    ''' in both directions.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetSerialNumber")>
    Public Function S2253_GetSerialNumber_x86(ByRef p0 As UInt32, p1 As Integer) As Integer
    End Function

    '/*******************************
    ' * Previewing
    ' *******************************/
    '/************************************************************************/
    '/* function: S2253_SetStreamWindow
    '/* description: Set the window handle of stream to device
    '/* arguments: HWND hParent: handle of parent window
    '/*            int iHandle: Device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetStreamWindow")>
    Public Function S2253_SetStreamWindow_x86(p0 As IntPtr, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function: S2253_SetStreamWindowPosition
    '/* description: Set the window position of stream to device
    '/* arguments: Rectangle: Position and sizes
    '/*            int iHandle: Device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetStreamWindowPosition")>
    Public Function S2253_SetStreamWindowPosition_x86(p0 As Rectangle, p1 As Integer, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Has the same shape as S2253_SetStreamWindow: a window handle as IntPtr, which is 4 bytes in
    ''' a 32-bit process and 8 in a 64-bit one, then a type value and the device handle.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_RepaintWindow")>
    Public Function S2253_RepaintWindow_x86(p0 As IntPtr, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/*******************************
    ' * GPIO
    ' *******************************/
    '/************************************************************************/
    '/* function:    S2253_GetGpioInput
    '/* description: Get GPIO input level
    '/* arguments:   uint32_t *puiInput - 0 = Off, 1= On
    '/*              int Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetGpioInput")>
    Public Function S2253_GetGpioInput_x86(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetGpioInput
    '/* description: set GPIO state
    '/* arguments:   uint32_t uiOutput - 0 = Off, 1= On
    '/*              int Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetGpioInput")>
    Public Function S2253_SetGpioInput_x86(p0 As Integer, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_GetGpioOutput
    '/* description: Get GPIO output level
    '/* arguments:   uint32_t *puiOutput - 0 = Off, 1= On
    '/*              int Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetGpioOutput")>
    Public Function S2253_GetGpioOutput_x86(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_WaitGpioInput
    '/* description: Wait GPIO input state to become to the same as uiValue, or timeout
    '/* arguments:   eS2253_GpioIoState type - 
    '/*              int iWaitMs - WiatMS is the timeout, if iWaitMs is set zero,
    '/*				  application will be trapped by driver until GPIO LOW->HIGH. 
    '/*				    If iWaitMs is set to value other than zero, driver will return immediately
    '/*                   after timeout.
    '/*				int iHandle - device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_WaitGpioInput")>
    Public Function S2253_WaitGpioInput_x86(p0 As eS2253_GpioState, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/*******************************
    ' * AV input
    ' *******************************/
    '/************************************************************************/
    '/* function:    S2253_SetAudioInput
    '/* arguments: S_2253_AudioInput audioInput
    '/* 			uint32_t iHandle 		device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetAudioInput")>
    Public Function S2253_SetAudioInput_x86(p0 As eS2253_AudioInput, p1 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetAudioGain
    '/* arguments: bool bLowGain - low gain or not
    '/* 			uint32_t iHandle 		device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetAudioGain")>
    Public Function S2253_SetAudioGain_x86(p0 As Boolean, p1 As Integer, p2 As Integer) As Integer
    End Function
    '/************************************************************************/
    '/* function:    S2253_GetAudioGain
    '/* arguments: bool *bLowGain - low gain or not
    '/* 			uint32_t iHandle 		device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetAudioGain")>
    Public Function S2253_GetAudioGain_x86(ByRef p0 As Boolean, ByRef p1 As Integer, p2 As Integer) As Integer
    End Function

    '/*******************************
    ' * FlipImage
    ' *******************************/
    '/************************************************************************/
    '/* function: S2253_FlipImage
    '/* description: Set image flip
    '/* arguments: bool bHorizontal, bool bVertical
    '/*            int iStreamType, int iHandle: Device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_FlipImage")>
    Public Function S2253_FlipImage_x86(p0 As Boolean, p1 As Boolean, p2 As Integer, p3 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetIDR
    '/* description: Set force IDR
    '/* arguments: int iIDRCount: count of IDR, iStreamType int iHandle Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetIDR")>
    Public Function S2253_SetIDR_x86(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_LowLatencyPreview
    '/* description: begin low latency previewing
    '/* arguments:   bool bEnable -
    '/*              int iHandle Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_LowLatencyPreview")>
    Public Function S2253_LowLatencyPreview_x86(p0 As Boolean, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_StartDecode
    '/* description: begin the low latency previewing
    '/* arguments:   HWND hParent -
    '/*              int iHandle Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_StartDecode")>
    Public Function S2253_StartDecode_x86(p0 As IntPtr, p1 As Integer, p2 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_StopDecode
    '/* description: stop the low latency previewing
    '/* arguments:   Device #
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_StopDecode")>
    Public Function S2253_StopDecode_x86(p0 As Integer) As Integer
    End Function

    '/*******************************
    ' * Notifications
    ' *******************************/
    '/************************************************************************/
    '/* function: S2253_SetNotify
    '/* description: Set interrupt event to device
    '/* arguments: HANDLE hEvent: interrupt event handle
    '/*            uint32_t uiEvent: Interrupt event
    '/*            int iHandle: Device #
    '/* returns: S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetNotify")>
    Public Function S2253_SetNotify_x86(p0 As IntPtr, p1 As UInt32, p2 As Integer) As Integer
    End Function

    '/*******************************
    ' * Device-removal test
    ' *******************************/
    '/***************************************************************************/
    '/* function:    S2253_TestDeviceRemoval
    '/* description: Test if device was removed.
    '/* arguments:   iHandle - Device Handle
    '/* returns:     S2253_NO_ERROR, or S2253_E_REMOVE 
    '/***************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_TestDeviceRemoval")>
    Public Function S2253_TestDeviceRemoval_x86(p0 As Integer) As Integer
    End Function

    '/*******************************
    ' * Decode-done test
    ' *******************************/
    '/***************************************************************************/
    '/* function:    S2253_TestDecodeDone
    '/* description: Test if decoded on device stopped.
    '/* arguments:   iHandle - Device Handle
    '/* returns:     S2253_NO_ERROR, or S2253_E_DECODE_DONE
    '/***************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_TestDecodeDone")>
    Public Function S2253_TestDecodeDone_x86(p0 As Integer) As Integer
    End Function

    '/************************************************************************/
    '/* function:    S2253_SetOverlay
    '/* description: Set image overlay in the recording video
    '/* arguments:   iHandle - Device Handle
    '/* returns:     S2253_NO_ERROR, or S2253_ErrorCode
    '/************************************************************************/
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetOverlay")>
    Public Function S2253_SetOverlay_x86(ByRef p0 As S2253_Overlay, p1 As IntPtr, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Enum parameters marshal as their underlying Integer, so eS2253_OutputMode.Mode3 reaches the
    ''' native side as 3. Any Integer converted to the enum is passed through unchecked.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetOutputMode")>
    Public Function S2253_SetOutputMode_x86(p0 As eS2253_OutputMode, p1 As Integer) As Integer
    End Function

    ''' <summary>
    ''' The enum selects which parameter the native side reports, and the result lands in the ByRef
    ''' Integer. Only Param0 is named, but other values converted with CType pass through unchanged.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetParam")>
    Public Function S2253_GetParam_x86(p0 As eS2253_ParamType, ByRef p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function

    ''' <summary>
    ''' With no CharSet given, DllImport marshals the String as a null-terminated ANSI copy made for
    ''' the duration of the call. p1 is a separate length the caller supplies, and nothing here
    ''' derives it from the string, so the caller must keep the two consistent.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetUserData")>
    Public Function S2253_SetUserData_x86(p0 As String, p1 As Integer, p2 As Integer, p3 As Integer, p4 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Takes a stream type and the device handle. The routine that receives data is supplied
    ''' separately through S2253_RegisterCallback, which carries the same stream-type and handle
    ''' pair.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_StartCallback")>
    Public Function S2253_StartCallback_x86(p0 As Integer, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The delegate is turned into a native function pointer for this call. The managed delegate
    ''' must stay referenced somewhere for as long as the native side may invoke it; otherwise the
    ''' garbage collector can reclaim it and later invocations would target freed memory.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_RegisterCallback")>
    Public Function S2253_RegisterCallback_x86(p0 As S2253_Callback, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Reads a single Integer back by reference; the device handle is the only other argument.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetHVLock")>
    Public Function S2253_GetHVLock_x86(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Takes the preview type as its underlying Integer, followed by a second Integer and the
    ''' device handle.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetPreviewType")>
    Public Function S2253_SetPreviewType_x86(p0 As eS2253_PreviewType, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The ByRef enum receives the native value; a number with no named eS2253_PreviewType member
    ''' still arrives and is stored as is.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetPreviewType")>
    Public Function S2253_GetPreviewType_x86(ByRef p0 As eS2253_PreviewType, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The structure is four Integers in sequence, 16 bytes, which the native side fills through
    ''' the address passed by reference.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetFeatures")>
    Public Function S2253_GetFeatures_x86(ByRef p0 As S2253_Features, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Has the S2253P prefix, unlike every other export here. Its flag is an Integer rather than a
    ''' Boolean, so it is sent as the exact number given instead of being converted to a BOOL.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253P_EnableGPS")>
    Public Function S2253P_EnableGPS_x86(p0 As Integer, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The aspect ratio is passed by reference, so the native side receives the address of a 4-byte
    ''' enum value rather than the value itself, and any value it writes there is copied back to the
    ''' caller.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetMpegAspectRatio")>
    Public Function S2253_SetMpegAspectRatio_x86(ByRef p0 As eS2253_AspectRatio, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The profile enum values travel as their numbers, for example High as 100, followed by a
    ''' stream type and the device handle.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetH264Profile")>
    Public Function S2253_SetH264Profile_x86(p0 As eS2253_H264Profile, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Receives the profile number through the ByRef enum.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetH264Profile")>
    Public Function S2253_GetH264Profile_x86(ByRef p0 As eS2253_H264Profile, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Level enum values travel as Integers, for example Level4_1 as 41.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetH264Level")>
    Public Function S2253_SetH264Level_x86(p0 As eS2253_H264Level, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Receives the level number through the ByRef enum.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetH264Level")>
    Public Function S2253_GetH264Level_x86(ByRef p0 As eS2253_H264Level, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Takes two quantizer values, which the wrapper calls packet and frame QP, ahead of the stream
    ''' type and device handle.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_SetFixedQP")>
    Public Function S2253_SetFixedQP_x86(p0 As Integer, p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Both quantizer outputs are ByRef, so the native side writes two Integers in one call.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetFixedQP")>
    Public Function S2253_GetFixedQP_x86(ByRef p0 As Integer, ByRef p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Has the same structure and user-data pointer as S2253_SetOverlay, plus one extra Integer
    ''' flag before the device handle.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_StreamOverlay")>
    Public Function S2253_StreamOverlay_x86(ByRef p0 As S2253_Overlay, p1 As IntPtr, p2 As Integer, p3 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The audio callback start and stop exports take only a device handle, with no stream type,
    ''' unlike their video counterparts.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_StartAudioCallback")>
    Public Function S2253_StartAudioCallback_x86(p0 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Stops the audio callback stream for the given device.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_StopAudioCallback")>
    Public Function S2253_StopAudioCallback_x86(p0 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Registers the delegate for audio with no stream-type argument. The same rule applies as for
    ''' S2253_RegisterCallback: the delegate must stay referenced while the native side can call it.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_RegisterAudioCallback")>
    Public Function S2253_RegisterAudioCallback_x86(p0 As S2253_Callback, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The frame rate comes back as an 8-byte Double through the reference, so fractional rates
    ''' survive unrounded.
    ''' </summary>
    <DllImport("mid2253.dll", EntryPoint:="S2253_GetFPS")>
    Public Function S2253_GetFPS_x86(ByRef p0 As Double, p1 As Integer, p2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Sequential layout with CharSet.Unicode makes the in-memory form: uiState at offset 0, 260
    ''' bytes of Buffer at 4, 260 UTF-16 characters (520 bytes) of szPath at 264, then two 4-byte
    ''' BOOLs at 784 and 788. That adds up to 792 bytes, which the native side must agree with
    ''' exactly.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure S2253_Status
        ''' <summary>
        ''' The first 4 bytes of the block, read as an unsigned 32-bit value.
        ''' </summary>
        Public uiState As UInteger

        ''' <summary>
        ''' ByValArray places the 260 bytes inline instead of behind a pointer. After the call, the
        ''' managed array always has exactly 260 elements, whatever the native side filled.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=260)>
        Public Buffer As Byte()

        ''' <summary>
        ''' ByValTStr with the structure's Unicode CharSet holds 260 UTF-16 characters inline. On
        ''' the way back the string ends at the first null character, so a shorter path yields a
        ''' shorter String.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public szPath As String

        ''' <summary>
        ''' A Boolean field with no MarshalAs occupies 4 bytes as a Win32 BOOL, where any nonzero
        ''' value reads back as True.
        ''' </summary>
        Public bFlag1 As Boolean

        ''' <summary>
        ''' Also a 4-byte BOOL, which brings the structure to its 792-byte end.
        ''' </summary>
        Public bFlag2 As Boolean
    End Structure

    ''' <summary>
    ''' The members start at 1, so a default eS2253_Channel value is 0, which has no name here.
    ''' </summary>
    Public Enum eS2253_Channel
        Channel1 = 1
        Channel2 = 2
    End Enum

    ''' <summary>
    ''' Five consecutive values starting at 0.
    ''' </summary>
    Public Enum eS2253_Setting
        Setting0 = 0
        Setting1 = 1
        Setting2 = 2
        Setting3 = 3
        Setting4 = 4
    End Enum

    ''' <summary>
    ''' Five consecutive values starting at 0, so the default value equals Property0.
    ''' </summary>
    Public Enum eS2253_Property
        Property0 = 0
        Property1 = 1
        Property2 = 2
        Property3 = 3
        Property4 = 4
    End Enum

    ''' <summary>
    ''' There is no zero member. S2253_SetOsdText always sends Type4, and it pairs that type with
    ''' the pointer-based S2253_OsdContentPtr layout.
    ''' </summary>
    Public Enum eS2253_OsdType
        Type1 = 1
        Type2 = 2
        Type3 = 3
        Type4 = 4
    End Enum

    ''' <summary>
    ''' Two values, 0 and 1; the default of the type is Input0.
    ''' </summary>
    Public Enum eS2253_AudioInput
        Input0 = 0
        Input1 = 1
    End Enum

    ''' <summary>
    ''' Five consecutive values from 0 to 4.
    ''' </summary>
    Public Enum eS2253_OutputMode
        Mode0 = 0
        Mode1 = 1
        Mode2 = 2
        Mode3 = 3
        Mode4 = 4
    End Enum

    ''' <summary>
    ''' Only one member is named; S2253_GetParam still forwards any number converted to this type.
    ''' </summary>
    Public Enum eS2253_ParamType
        Param0 = 0
    End Enum

    ''' <summary>
    ''' Three consecutive values, 0 to 2. These differ from the bit values of the file-format
    ''' constants above, so the two sets are not interchangeable by number.
    ''' </summary>
    Public Enum eS2253_RecordMode
        Mode0 = 0
        Mode1 = 1
        Mode2 = 2
    End Enum

    ''' <summary>
    ''' Two values, 0 and 1.
    ''' </summary>
    Public Enum eS2253_Mp4Type
        Type0 = 0
        Type1 = 1
    End Enum

    ''' <summary>
    ''' The value 1 has no member, so the numbering runs 0, 2, 3. CType(1, eS2253_AudioCodec) is
    ''' still allowed by the language and would be forwarded as 1.
    ''' </summary>
    Public Enum eS2253_AudioCodec
        Codec0 = 0
        Codec2 = 2
        Codec3 = 3
    End Enum

    ''' <summary>
    ''' Each value equals its bitrate in kbps, so Kbps192 reaches the native side as the number 192
    ''' rather than as an index.
    ''' </summary>
    Public Enum eS2253_AudioBitrate
        Kbps96 = 96
        Kbps128 = 128
        Kbps192 = 192
        Kbps224 = 224
        Kbps256 = 256
    End Enum

    ''' <summary>
    ''' Three consecutive values, 0 to 2, forwarded as the state argument of S2253_WaitGpioInput.
    ''' </summary>
    Public Enum eS2253_GpioState
        State0 = 0
        State1 = 1
        State2 = 2
    End Enum

    ''' <summary>
    ''' Five consecutive values from 0 to 4.
    ''' </summary>
    Public Enum eS2253_PreviewType
        Type0 = 0
        Type1 = 1
        Type2 = 2
        Type3 = 3
        Type4 = 4
    End Enum

    ''' <summary>
    ''' Three consecutive values from 0 to 2.
    ''' </summary>
    Public Enum eS2253_AspectRatio
        Ratio0 = 0
        Ratio1 = 1
        Ratio2 = 2
    End Enum

    ''' <summary>
    ''' The values are the profile_idc numbers of the H.264 standard: 66 for Baseline, 77 for Main
    ''' and 100 for High.
    ''' </summary>
    Public Enum eS2253_H264Profile
        Baseline = 66
        Main = 77
        High = 100
    End Enum

    ''' <summary>
    ''' Most values are the level number times ten (Level3_1 = 31, Level4_2 = 42), and Level1b is 9,
    ''' outside that pattern. Declaration order has no effect; only the numbers are sent.
    ''' </summary>
    Public Enum eS2253_H264Level
        Level1 = 10
        Level1b = 9
        Level1_1 = 11
        Level1_2 = 12
        Level1_3 = 13
        Level2 = 20
        Level2_1 = 21
        Level2_2 = 22
        Level3 = 30
        Level3_1 = 31
        Level3_2 = 32
        Level4 = 40
        Level4_1 = 41
        Level4_2 = 42
        Level5 = 50
    End Enum

    ''' <summary>
    ''' Four Integers in sequence, 16 bytes, filled by the native side through S2253_GetFeatures.
    ''' </summary>
    Public Structure S2253_Features
        Public Feature1 As Integer

        Public Feature2 As Integer

        Public Feature3 As Integer

        Public Feature4 As Integer
    End Structure

    ''' <summary>
    ''' Visual Basic structures default to sequential layout with ANSI characters. Nine 4-byte
    ''' Integers take 36 bytes, then Text adds 160 single-byte characters inline, for 196 bytes in
    ''' all. This is the form the first S2253_SetOsd overload sends.
    ''' </summary>
    Public Structure S2253_OsdInfo
        Public Param1 As Integer

        Public Param2 As Integer

        Public Param3 As Integer

        Public Param4 As Integer

        Public Param5 As Integer

        Public Param6 As Integer

        Public Param7 As Integer

        Public Param8 As Integer

        Public Param9 As Integer

        ''' <summary>
        ''' ByValTStr keeps room for a null terminator, so at most 159 characters survive and longer
        ''' text is cut off when marshaled.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=160)>
        Public Text As String
    End Structure

    ''' <summary>
    ''' Under default packing, the 8-byte ULong aligns the whole structure to 8, so the 4-byte
    ''' Reserved field is followed by 4 bytes of padding and the native side sees 16 bytes.
    ''' </summary>
    Public Structure S2253_Clock
        Public ClockTime As ULong

        Public Reserved As UInteger
    End Structure

    ''' <summary>
    ''' The four Byte fields pack into offsets 0 to 3 with no padding, then X at 4, Y at 8 and Size
    ''' at 12, giving 16 bytes. This structure is passed by reference to both overlay exports.
    ''' </summary>
    Public Structure S2253_Overlay
        Public Red As Byte

        Public Green As Byte

        Public Blue As Byte

        Public Alpha As Byte

        Public X As Integer

        Public Y As Integer

        Public Size As UInteger
    End Structure

    ''' <summary>
    ''' This is a managed-only shape that S2253_SetOsdText takes from callers. Its two strings are
    ''' converted by hand into the pointers of S2253_OsdContentPtr, so the field order here only
    ''' needs to match that method's copying, not any native layout.
    ''' </summary>
    Public Structure S2253_OsdContent
        Public Param1 As Integer

        Public Param2 As Integer

        Public Param3 As Integer

        Public Param4 As Integer

        Public Param5 As Integer

        ''' <summary>
        ''' Has no MarshalAs attribute; S2253_SetOsdText reads it, encodes it as UTF-8 and sends its
        ''' address instead.
        ''' </summary>
        Public CurrentTime As String

        Public Param6 As Integer

        Public Param7 As Integer

        Public Param8 As Integer

        Public Param9 As Integer

        Public Param10 As Integer

        ''' <summary>
        ''' The SizeConst limit applies only if this structure is marshaled itself. S2253_SetOsdText
        ''' encodes the whole Text string regardless of its length.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=160)>
        Public Text As String
    End Structure

    ''' <summary>
    ''' This is the wire form of S2253_OsdContent, with both strings replaced by pointers, so its
    ''' size depends on process bitness. In a 32-bit process the offsets are 0 to 44 with no
    ''' padding, for 48 bytes. In a 64-bit process, pCurrentTime moves to 24 after 4 padding bytes
    ''' and pText to 56, for 64 bytes. This is one reason separate x86 and x64 imports exist.
    ''' </summary>
    Public Structure S2253_OsdContentPtr
        Public Param1 As Integer

        Public Param2 As Integer

        Public Param3 As Integer

        Public Param4 As Integer

        Public Param5 As Integer

        ''' <summary>
        ''' Receives the address of the pinned UTF-8 bytes of CurrentTime; it is only valid during
        ''' the S2253_SetOsd call that S2253_SetOsdText makes.
        ''' </summary>
        Public pCurrentTime As IntPtr

        Public Param6 As Integer

        Public Param7 As Integer

        Public Param8 As Integer

        Public Param9 As Integer

        Public Param10 As Integer

        ''' <summary>
        ''' Receives the address of the pinned UTF-8 bytes of Text; S2253_SetOsdText unpins them as
        ''' soon as the native call returns.
        ''' </summary>
        Public pText As IntPtr
    End Structure

    ''' <summary>
    ''' When passed to the registration exports, the delegate is marshaled with the platform default
    ''' calling convention, which is stdcall on 32-bit Windows. Its four parameters are a pointer
    ''' followed by three Integers, and it returns an Integer status.
    ''' </summary>
    Public Delegate Function S2253_Callback(p0 As IntPtr, p1 As Integer, p2 As Integer, p3 As Integer) As Integer

    'beg mid2253_x64.dll
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_Open")>
    Public Function S2253_Open_x64(p0 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Each _x64 import mirrors its _x86 twin against mid2253_x64.dll. A pair must keep identical
    ''' parameter lists, because the wrappers pass the same argument expressions to whichever one
    ''' they pick.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_Close")>
    Public Function S2253_Close_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetNumDevices")>
    Public Function S2253_GetNumDevices_x64(ByRef p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetVidSys")>
    Public Function S2253_SetVidSys_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetVidSys")>
    Public Function S2253_GetVidSys_x64(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Keeps the Out attribute, so the 792-byte S2253_Status block is only copied back from native
    ''' memory and never sent in.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetStatus")>
    Public Function S2253_GetStatus_x64(<Out()> ByRef p0 As S2253_Status, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetRecordMode")>
    Public Function S2253_SetRecordMode_x64(p0 As eS2253_RecordMode, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetRecordMode")>
    Public Function S2253_GetRecordMode_x64(ByRef p0 As eS2253_RecordMode, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetMp4Mode")>
    Public Function S2253_SetMp4Mode_x64(p0 As eS2253_Mp4Type, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetMp4Mode")>
    Public Function S2253_GetMp4Mode_x64(ByRef p0 As eS2253_Mp4Type, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetAudioEncoding")>
    Public Function S2253_SetAudioEncoding_x64(p0 As eS2253_AudioCodec, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetAudioEncoding")>
    Public Function S2253_GetAudioEncoding_x64(ByRef p0 As eS2253_AudioCodec, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetAudioBitrate")>
    Public Function S2253_SetAudioBitrate_x64(p0 As eS2253_AudioBitrate, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetAudioBitrate")>
    Public Function S2253_GetAudioBitrate_x64(ByRef p0 As eS2253_AudioBitrate, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The file name string is marshaled as ANSI on this side too, so both DLLs receive the same
    ''' byte form of the name.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StartRecord")>
    Public Function S2253_StartRecord_x64(p0 As String, p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetLevel")>
    Public Function S2253_SetLevel_x64(p0 As Integer, p1 As Byte, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetLevel")>
    Public Function S2253_GetLevel_x64(p0 As Integer, ByRef p1 As Byte, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StartPreview")>
    Public Function S2253_StartPreview_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StartAudioPreview")>
    Public Function S2253_StartAudioPreview_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StopAudioPreview")>
    Public Function S2253_StopAudioPreview_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StopStream")>
    Public Function S2253_StopStream_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetImageSize")>
    Public Function S2253_SetImageSize_x64(p0 As Integer, p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetImageSize")>
    Public Function S2253_GetImageSize_x64(ByRef p0 As Integer, ByRef p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetStreamType")>
    Public Function S2253_SetStreamType_x64(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetStreamType")>
    Public Function S2253_GetStreamType_x64(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Overloaded with the next declaration on the same entry point. Visual Basic picks between
    ''' them by the structure type of the second argument, so the layout sent changes with the
    ''' argument's type while the export stays the same.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetOsd")>
    Public Function S2253_SetOsd_x64(p0 As eS2253_OsdType, ByRef p1 As S2253_OsdInfo, p2 As Integer, p3 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Sends the pointer-based structure, whose 64-byte x64 layout this DLL must match.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetOsd")>
    Public Function S2253_SetOsd_x64(p0 As eS2253_OsdType, ByRef p1 As S2253_OsdContentPtr, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetClock")>
    Public Function S2253_SetClock_x64(ByRef p0 As S2253_Clock, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetBitrate")>
    Public Function S2253_SetBitrate_x64(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetBitrate")>
    Public Function S2253_GetBitrate_x64(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetJpegQ")>
    Public Function S2253_SetJpegQ_x64(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetJpegQ")>
    Public Function S2253_GetJpegQ_x64(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetGOPSize")>
    Public Function S2253_SetGOPSize_x64(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetGOPSize")>
    Public Function S2253_GetGOPSize_x64(ByRef p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetInterpolateMode")>
    Public Function S2253_SetInterpolateMode_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetInterpolateMode")>
    Public Function S2253_GetInterpolateMode_x64(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StartSnapshot")>
    Public Function S2253_StartSnapshot_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' SetLastError makes the marshaler save the thread's last Win32 error right after the call, so
    ''' Marshal.GetLastWin32Error reads the value set by this export and not by later runtime work.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetSample", SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function S2253_GetSample_x64(p0 As IntPtr, p1 As UInt32, ByRef p2 As UInt32, p3 As Integer, p4 As Integer, p5 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_EnableSnapshot")>
    Public Function S2253_EnableSnapshot_x64(p0 As Boolean, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetSerialNumber")>
    Public Function S2253_GetSerialNumber_x64(ByRef p0 As UInt32, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetStreamWindow")>
    Public Function S2253_SetStreamWindow_x64(p0 As IntPtr, p1 As Integer, p2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The Rectangle is passed by value, so its fields are copied onto the call stack rather than
    ''' sent by address.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetStreamWindowPosition")>
    Public Function S2253_SetStreamWindowPosition_x64(p0 As Rectangle, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_RepaintWindow")>
    Public Function S2253_RepaintWindow_x64(p0 As IntPtr, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetGpioInput")>
    Public Function S2253_GetGpioInput_x64(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetGpioInput")>
    Public Function S2253_SetGpioInput_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetGpioOutput")>
    Public Function S2253_GetGpioOutput_x64(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_WaitGpioInput")>
    Public Function S2253_WaitGpioInput_x64(p0 As eS2253_GpioState, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetAudioInput")>
    Public Function S2253_SetAudioInput_x64(p0 As eS2253_AudioInput, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetAudioGain")>
    Public Function S2253_SetAudioGain_x64(p0 As Boolean, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetAudioGain")>
    Public Function S2253_GetAudioGain_x64(ByRef p0 As Boolean, ByRef p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_FlipImage")>
    Public Function S2253_FlipImage_x64(p0 As Boolean, p1 As Boolean, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetIDR")>
    Public Function S2253_SetIDR_x64(p0 As Integer, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_LowLatencyPreview")>
    Public Function S2253_LowLatencyPreview_x64(p0 As Boolean, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StartDecode")>
    Public Function S2253_StartDecode_x64(p0 As IntPtr, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StopDecode")>
    Public Function S2253_StopDecode_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetNotify")>
    Public Function S2253_SetNotify_x64(p0 As IntPtr, p1 As UInt32, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_TestDeviceRemoval")>
    Public Function S2253_TestDeviceRemoval_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_TestDecodeDone")>
    Public Function S2253_TestDecodeDone_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetOverlay")>
    Public Function S2253_SetOverlay_x64(ByRef p0 As S2253_Overlay, p1 As IntPtr, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetOutputMode")>
    Public Function S2253_SetOutputMode_x64(p0 As eS2253_OutputMode, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetParam")>
    Public Function S2253_GetParam_x64(p0 As eS2253_ParamType, ByRef p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetUserData")>
    Public Function S2253_SetUserData_x64(p0 As String, p1 As Integer, p2 As Integer, p3 As Integer, p4 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StartCallback")>
    Public Function S2253_StartCallback_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The same delegate-lifetime rule holds in 64-bit processes: the function pointer handed over
    ''' is only valid while the managed delegate stays referenced.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_RegisterCallback")>
    Public Function S2253_RegisterCallback_x64(p0 As S2253_Callback, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetHVLock")>
    Public Function S2253_GetHVLock_x64(ByRef p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetPreviewType")>
    Public Function S2253_SetPreviewType_x64(p0 As eS2253_PreviewType, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetPreviewType")>
    Public Function S2253_GetPreviewType_x64(ByRef p0 As eS2253_PreviewType, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetFeatures")>
    Public Function S2253_GetFeatures_x64(ByRef p0 As S2253_Features, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253P_EnableGPS")>
    Public Function S2253P_EnableGPS_x64(p0 As Integer, p1 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetMpegAspectRatio")>
    Public Function S2253_SetMpegAspectRatio_x64(ByRef p0 As eS2253_AspectRatio, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetH264Profile")>
    Public Function S2253_SetH264Profile_x64(p0 As eS2253_H264Profile, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetH264Profile")>
    Public Function S2253_GetH264Profile_x64(ByRef p0 As eS2253_H264Profile, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetH264Level")>
    Public Function S2253_SetH264Level_x64(p0 As eS2253_H264Level, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetH264Level")>
    Public Function S2253_GetH264Level_x64(ByRef p0 As eS2253_H264Level, p1 As Integer, p2 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_SetFixedQP")>
    Public Function S2253_SetFixedQP_x64(p0 As Integer, p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetFixedQP")>
    Public Function S2253_GetFixedQP_x64(ByRef p0 As Integer, ByRef p1 As Integer, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StreamOverlay")>
    Public Function S2253_StreamOverlay_x64(ByRef p0 As S2253_Overlay, p1 As IntPtr, p2 As Integer, p3 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StartAudioCallback")>
    Public Function S2253_StartAudioCallback_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_StopAudioCallback")>
    Public Function S2253_StopAudioCallback_x64(p0 As Integer) As Integer
    End Function
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_RegisterAudioCallback")>
    Public Function S2253_RegisterAudioCallback_x64(p0 As S2253_Callback, p1 As Integer) As Integer
    End Function
    ''' <summary>
    ''' This is the last x64 export. The dispatch region below has a wrapper that reaches every
    ''' import pair declared here.
    ''' </summary>
    <DllImport("mid2253_x64.dll", EntryPoint:="S2253_GetFPS")>
    Public Function S2253_GetFPS_x64(ByRef p0 As Double, p1 As Integer, p2 As Integer) As Integer
    End Function
    'end mid2253_x64.dll

#Region "DLL function call over 32-bit/64-bit OS"
    ''' <summary>
    ''' Converts the string-bearing S2253_OsdContent into the pointer form S2253_OsdContentPtr and
    ''' sends it as OSD Type4 through the matching S2253_SetOsd overload. Both strings become UTF-8
    ''' byte arrays that stay pinned only until that call returns, so the native side must copy any
    ''' text it needs to keep. A Nothing value for either string makes Encoding.GetBytes throw
    ''' ArgumentNullException before any memory is pinned.
    ''' </summary>
    Public Function S2253_SetOsdText(ByRef content As S2253_OsdContent, ByVal iEventId As Integer, ByVal iHandle As Integer) As Integer
        ' UTF-8 gives one byte per ASCII character, so an eight-character time string becomes an
        ' 8-byte array; characters outside ASCII take two to four bytes each.
        Dim pstr1 As Byte() = System.Text.Encoding.UTF8.GetBytes(content.CurrentTime)
        ' A new structure starts with every Integer at 0 and both pointers at IntPtr.Zero, so any
        ' field not assigned below is sent as zero.
        Dim osd As New S2253_OsdContentPtr
        ' Pinning stops the garbage collector from moving the byte array while the native side
        ' reads it through a raw address. A Byte array is blittable, so it is allowed as a pinned
        ' target.
        Dim ghText As GCHandle = GCHandle.Alloc(System.Text.Encoding.UTF8.GetBytes(content.Text), GCHandleType.Pinned)
        ' The time bytes are pinned separately, so the two handles must each be freed once the
        ' call ends.
        Dim ghCurrentTimeStr As GCHandle = GCHandle.Alloc(pstr1, GCHandleType.Pinned)
        ' AddrOfPinnedObject returns the address of the array's first element, which stays valid
        ' only while the handle remains pinned.
        Dim pText = ghText.AddrOfPinnedObject
        Dim pCurrentTimeStr = ghCurrentTimeStr.AddrOfPinnedObject
        ' Each Integer is copied field by field. The order of these assignments has no effect
        ' because no field depends on another.
        osd.Param2 = content.Param2
        osd.Param1 = content.Param1
        osd.Param3 = content.Param3
        ' Stores the address of the time bytes in place of the string that S2253_OsdContent
        ' carries.
        osd.pCurrentTime = pCurrentTimeStr
        osd.Param6 = content.Param6
        osd.Param7 = content.Param7
        osd.Param4 = content.Param4
        osd.Param5 = content.Param5
        osd.Param8 = content.Param8
        osd.Param9 = content.Param9
        osd.Param10 = content.Param10
        ' Stores the address of the text bytes; together with pCurrentTime this is all the native
        ' side receives of the two strings.
        osd.pText = pText

        ' Because osd is an S2253_OsdContentPtr, overload resolution selects the pointer-form
        ' S2253_SetOsd, which in turn chooses the x86 or x64 export. The OSD type is fixed at
        ' Type4 regardless of the caller's input.
        Dim iRet = S2253_SetOsd(eS2253_OsdType.Type4, osd, iEventId, iHandle)

        ' Unpinning after the call lets the arrays move or be collected, so any pointer the native
        ' side kept past its return would then refer to invalid memory.
        ghText.Free()
        ghCurrentTimeStr.Free()
        ' The native status is returned unchanged, so success and error codes pass straight
        ' through.
        Return iRet
    End Function

    ''' <summary>
    ''' Environment.Is64BitProcess reflects the running process, not the operating system. A 32-bit
    ''' process on 64-bit Windows therefore calls mid2253.dll. Since a DllImport library is resolved
    ''' only on its first call, the DLL for the other bitness never has to be present.
    ''' </summary>
    Public Function S2253_Open(ByVal deviceNumber As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_Open_x64(deviceNumber)
        Else
            Return S2253_Open_x86(deviceNumber)
        End If
    End Function

    ''' <summary>
    ''' Dispatches the close call the same way as S2253_Open, to the DLL matching the process
    ''' bitness.
    ''' </summary>
    Public Function S2253_Close(ByVal devid As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_Close_x64(devid)
        Else
            Return S2253_Close_x86(devid)
        End If
    End Function

    ''' <summary>
    ''' The ByRef parameter is forwarded by reference, so a count written by the native side (say 2)
    ''' lands directly in the caller's variable.
    ''' </summary>
    Public Function S2253_GetNumDevices(ByRef numDevices As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetNumDevices_x64(numDevices)
        Else
            Return S2253_GetNumDevices_x86(numDevices)
        End If
    End Function

    ''' <summary>
    ''' Forwards the input-system value and the device handle unchanged.
    ''' </summary>
    Public Function S2253_SetVidSys(ByVal iVidSys As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetVidSys_x64(iVidSys, iHandle)
        Else
            Return S2253_SetVidSys_x86(iVidSys, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the caller's variable by reference so the native value is written into it.
    ''' </summary>
    Public Function S2253_GetVidSys(ByRef pvidIn As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetVidSys_x64(pvidIn, iHandle)
        Else
            Return S2253_GetVidSys_x86(pvidIn, iHandle)
        End If
    End Function
    ''' <summary>
    ''' The Out attribute travels with the parameter, so the caller's structure contents are not
    ''' sent and only the filled 792-byte block comes back.
    ''' </summary>
    Public Function S2253_GetStatus(<Out()> ByRef status As S2253_Status, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetStatus_x64(status, device, iHandle)
        Else
            Return S2253_GetStatus_x86(status, device, iHandle)
        End If
    End Function
    ''' <summary>
    ''' The record mode enum is passed as its underlying Integer; the two trailing Integers are
    ''' forwarded in the same order the import declares.
    ''' </summary>
    Public Function S2253_SetRecordMode(ByVal fileformat As eS2253_RecordMode, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetRecordMode_x64(fileformat, device, iHandle)
        Else
            Return S2253_SetRecordMode_x86(fileformat, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the enum by reference so the current mode is written into the caller's variable.
    ''' </summary>
    Public Function S2253_GetRecordMode(ByRef fileformat As eS2253_RecordMode, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetRecordMode_x64(fileformat, device, iHandle)
        Else
            Return S2253_GetRecordMode_x86(fileformat, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the MP4 type enum and the two trailing Integers unchanged.
    ''' </summary>
    Public Function S2253_SetMp4Mode(ByVal type As eS2253_Mp4Type, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetMp4Mode_x64(type, device, iHandle)
        Else
            Return S2253_SetMp4Mode_x86(type, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the MP4 type by reference so the current value is written back.
    ''' </summary>
    Public Function S2253_GetMp4Mode(ByRef type As eS2253_Mp4Type, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetMp4Mode_x64(type, device, iHandle)
        Else
            Return S2253_GetMp4Mode_x86(type, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the codec enum and the two trailing Integers unchanged.
    ''' </summary>
    Public Function S2253_SetAudioEncoding(ByVal mode As eS2253_AudioCodec, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetAudioEncoding_x64(mode, device, iHandle)
        Else
            Return S2253_SetAudioEncoding_x86(mode, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the codec by reference so the current value is written back.
    ''' </summary>
    Public Function S2253_GetAudioEncoding(ByRef mode As eS2253_AudioCodec, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetAudioEncoding_x64(mode, device, iHandle)
        Else
            Return S2253_GetAudioEncoding_x86(mode, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the bitrate enum, so Kbps256 arrives as 256.
    ''' </summary>
    Public Function S2253_SetAudioBitrate(ByVal rate As eS2253_AudioBitrate, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetAudioBitrate_x64(rate, device, iHandle)
        Else
            Return S2253_SetAudioBitrate_x86(rate, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the bitrate by reference so the current value is written back.
    ''' </summary>
    Public Function S2253_GetAudioBitrate(ByRef rate As eS2253_AudioBitrate, ByVal device As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetAudioBitrate_x64(rate, device, iHandle)
        Else
            Return S2253_GetAudioBitrate_x86(rate, device, iHandle)
        End If
    End Function

    ''' <summary>
    ''' len is forwarded exactly as given and is not computed from basefilename. The string is
    ''' marshaled as an ANSI copy, so characters outside the system code page are replaced during
    ''' conversion.
    ''' </summary>
    Public Function S2253_StartRecord(ByVal basefilename As String, ByVal len As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StartRecord_x64(basefilename, len, iStreamType, iHandle)
        Else
            Return S2253_StartRecord_x86(basefilename, len, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' CByte accepts 0 to 255 and throws OverflowException otherwise. For example, 128 is sent as
    ''' the byte 128, while 300 or -1 fails before any native call is made.
    ''' </summary>
    Public Function S2253_SetLevel(ByVal type As Integer, ByVal value As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetLevel_x64(type, CByte(value), iHandle)
        Else
            Return S2253_SetLevel_x86(type, CByte(value), iHandle)
        End If
    End Function

    ''' <summary>
    ''' value is an Integer bound to a ByRef Byte parameter, so Visual Basic passes a Byte temporary
    ''' and widens it back after the call. By default, a value outside 0 to 255 on entry raises
    ''' OverflowException during the copy-in.
    ''' </summary>
    Public Function S2253_GetLevel(ByRef type As Integer, ByRef value As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetLevel_x64(type, value, iHandle)
        Else
            Return S2253_GetLevel_x86(type, value, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The first argument is forwarded as a plain Integer, not as a Boolean.
    ''' </summary>
    Public Function S2253_StartPreview(ByVal iVmr9 As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StartPreview_x64(iVmr9, iHandle)
        Else
            Return S2253_StartPreview_x86(iVmr9, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards only the device handle.
    ''' </summary>
    Public Function S2253_StartAudioPreview(ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StartAudioPreview_x64(iHandle)
        Else
            Return S2253_StartAudioPreview_x86(iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards only the device handle, mirroring S2253_StartAudioPreview.
    ''' </summary>
    Public Function S2253_StopAudioPreview(ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StopAudioPreview_x64(iHandle)
        Else
            Return S2253_StopAudioPreview_x86(iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the stream type and handle; the returned status comes from whichever DLL matches
    ''' the process bitness.
    ''' </summary>
    Public Function S2253_StopStream(ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StopStream_x64(iStreamType, iHandle)
        Else
            Return S2253_StopStream_x86(iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Width and height are forwarded as given, for example 640 and 480; nothing here checks them
    ''' against the device.
    ''' </summary>
    Public Function S2253_SetImageSize(ByVal wd As Integer, ByVal ht As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetImageSize_x64(wd, ht, iStreamType, iHandle)
        Else
            Return S2253_SetImageSize_x86(wd, ht, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Both dimensions come back by reference in one call, so pwd and pht are updated together.
    ''' </summary>
    Public Function S2253_GetImageSize(ByRef pwd As Integer, ByRef pht As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetImageSize_x64(pwd, pht, iStreamType, iHandle)
        Else
            Return S2253_GetImageSize_x86(pwd, pht, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the stream type value, a second stream-type Integer and the device handle
    ''' unchanged.
    ''' </summary>
    Public Function S2253_SetStreamType(ByVal Type As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetStreamType_x64(Type, iStreamType, iHandle)
        Else
            Return S2253_SetStreamType_x86(Type, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the first argument by reference so the current stream type is written back.
    ''' </summary>
    Public Function S2253_GetStreamType(ByRef Type As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetStreamType_x64(Type, iStreamType, iHandle)
        Else
            Return S2253_GetStreamType_x86(Type, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Passing an S2253_OsdInfo here sends the inline-text layout, whose 196 bytes are the same in
    ''' both bitnesses.
    ''' </summary>
    Public Function S2253_SetOsd(ByVal Type As eS2253_OsdType, ByRef osdInfo As S2253_OsdInfo, ByVal iEventId As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetOsd_x64(Type, osdInfo, iEventId, iHandle)
        Else
            Return S2253_SetOsd_x86(Type, osdInfo, iEventId, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Passing an S2253_OsdContentPtr here sends the pointer layout, 48 or 64 bytes depending on
    ''' bitness. The pointed-to memory must stay valid until this returns, which S2253_SetOsdText
    ''' arranges.
    ''' </summary>
    Public Function S2253_SetOsd(ByVal Type As eS2253_OsdType, ByRef osdContent As S2253_OsdContentPtr, ByVal iEventId As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetOsd_x64(Type, osdContent, iEventId, iHandle)
        Else
            Return S2253_SetOsd_x86(Type, osdContent, iEventId, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The clock structure goes by reference, so the native side receives the address of its
    ''' 16-byte, 8-aligned form.
    ''' </summary>
    Public Function S2253_SetClock(ByRef prOsdclock As S2253_Clock, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetClock_x64(prOsdclock, iHandle)
        Else
            Return S2253_SetClock_x86(prOsdclock, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The value is a signed Integer, so the largest value this wrapper can send is 2147483647; a
    ''' rate of 4 Mbps is passed as 4000000.
    ''' </summary>
    Public Function S2253_SetBitrate(ByVal uiBitrate As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetBitrate_x64(uiBitrate, iStreamType, iHandle)
        Else
            Return S2253_SetBitrate_x86(uiBitrate, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The current rate is written back into the caller's Integer.
    ''' </summary>
    Public Function S2253_GetBitrate(ByRef puiBitrate As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetBitrate_x64(puiBitrate, iStreamType, iHandle)
        Else
            Return S2253_GetBitrate_x86(puiBitrate, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The wrapper name is longer than the export it reaches, S2253_SetJpegQ.
    ''' </summary>
    Public Function S2253_SetJpegQuality(ByVal quality As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetJpegQ_x64(quality, iStreamType, iHandle)
        Else
            Return S2253_SetJpegQ_x86(quality, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Reaches S2253_GetJpegQ and writes the reported value into quality.
    ''' </summary>
    Public Function S2253_GetJpegQuality(ByRef quality As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetJpegQ_x64(quality, iStreamType, iHandle)
        Else
            Return S2253_GetJpegQ_x86(quality, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the GOP value, stream type and handle in import order.
    ''' </summary>
    Public Function S2253_SetGOPSize(ByVal iGop As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetGOPSize_x64(iGop, iStreamType, iHandle)
        Else
            Return S2253_SetGOPSize_x86(iGop, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The parameter named quality receives what the GOP-size export writes.
    ''' </summary>
    Public Function S2253_GetGOPSize(ByRef quality As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetGOPSize_x64(quality, iStreamType, iHandle)
        Else
            Return S2253_GetGOPSize_x86(quality, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the mode and the device handle only.
    ''' </summary>
    Public Function S2253_SetInterpolateMode(ByVal iType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetInterpolateMode_x64(iType, iHandle)
        Else
            Return S2253_SetInterpolateMode_x86(iType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards iType by reference so the current mode is written back.
    ''' </summary>
    Public Function S2253_GetInterpolateMode(ByRef iType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetInterpolateMode_x64(iType, iHandle)
        Else
            Return S2253_GetInterpolateMode_x86(iType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the stream type and handle unchanged.
    ''' </summary>
    Public Function S2253_StartSnapshot(ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StartSnapshot_x64(iStreamType, iHandle)
        Else
            Return S2253_StartSnapshot_x86(iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The caller owns pbuf, which must point to at least uisize bytes of unmanaged or pinned
    ''' memory for the whole call. puiLength comes back by reference, and SetLastError on both
    ''' imports keeps the Win32 error readable afterwards.
    ''' </summary>
    Public Function S2253_GetSample(ByVal pbuf As IntPtr, ByVal uisize As UInt32, ByRef puiLength As UInt32, ByVal iStreamType As Integer, ByVal iDataType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetSample_x64(pbuf, uisize, puiLength, iStreamType, iDataType, iHandle)
        Else
            Return S2253_GetSample_x86(pbuf, uisize, puiLength, iStreamType, iDataType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' enable becomes a 4-byte BOOL at the native boundary, 1 for True and 0 for False.
    ''' </summary>
    Public Function S2253_EnableSnapshot(ByVal enable As Boolean, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_EnableSnapshot_x64(enable, iStreamType, iHandle)
        Else
            Return S2253_EnableSnapshot_x86(enable, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' An Integer bound to a UInt32 ByRef parameter goes through a temporary in both directions. By
    ''' default, a negative value on entry, or a result above 2147483647 on return, raises
    ''' OverflowException during the conversion.
    ''' </summary>
    Public Function S2253_GetSerialNumber(ByRef puiSerialNumber As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetSerialNumber_x64(puiSerialNumber, iHandle)
        Else
            Return S2253_GetSerialNumber_x86(puiSerialNumber, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The window handle is forwarded as an IntPtr sized to the process, 4 or 8 bytes.
    ''' </summary>
    Public Function S2253_SetStreamWindow(ByVal hParent As IntPtr, ByVal iType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetStreamWindow_x64(hParent, iType, iHandle)
        Else
            Return S2253_SetStreamWindow_x86(hParent, iType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The Rectangle is copied by value into the call along with the type and handle.
    ''' </summary>
    Public Function S2253_SetStreamWindowPosition(ByVal Rect As Rectangle, ByVal iType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetStreamWindowPosition_x64(Rect, iType, iHandle)
        Else
            Return S2253_SetStreamWindowPosition_x86(Rect, iType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the window handle, type and handle in the same order as S2253_SetStreamWindow.
    ''' </summary>
    Public Function S2253_RepaintWindow(ByVal hParent As IntPtr, ByVal iType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_RepaintWindow_x64(hParent, iType, iHandle)
        Else
            Return S2253_RepaintWindow_x86(hParent, iType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The GPIO input level is written into the caller's Integer.
    ''' </summary>
    Public Function S2253_GetGpioInput(ByRef puiInput As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetGpioInput_x64(puiInput, iHandle)
        Else
            Return S2253_GetGpioInput_x86(puiInput, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the Integer argument, named uiOutput here, to the SetGpioInput export unchanged.
    ''' </summary>
    Public Function S2253_SetGpioInput(ByVal uiOutput As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetGpioInput_x64(uiOutput, iHandle)
        Else
            Return S2253_SetGpioInput_x86(uiOutput, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The output level is written into the caller's Integer.
    ''' </summary>
    Public Function S2253_GetGpioOutput(ByRef puiOutput As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetGpioOutput_x64(puiOutput, iHandle)
        Else
            Return S2253_GetGpioOutput_x86(puiOutput, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The wrapper adds no timeout of its own, so the calling thread stays blocked for as long as
    ''' the native wait does.
    ''' </summary>
    Public Function S2253_WaitGpioInput(ByVal uiValue As eS2253_GpioState, ByVal iWaitMs As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_WaitGpioInput_x64(uiValue, iWaitMs, iHandle)
        Else
            Return S2253_WaitGpioInput_x86(uiValue, iWaitMs, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The input enum is sent as its underlying Integer, 0 or 1 for the named members.
    ''' </summary>
    Public Function S2253_SetAudioInput(ByVal audioInput As eS2253_AudioInput, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetAudioInput_x64(audioInput, iHandle)
        Else
            Return S2253_SetAudioInput_x86(audioInput, iHandle)
        End If
    End Function

    ''' <summary>
    ''' bLowGain becomes a 4-byte BOOL; iDevice and iHandle are forwarded as plain Integers.
    ''' </summary>
    Public Function S2253_SetAudioGain(ByVal bLowGain As Boolean, ByVal iDevice As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetAudioGain_x64(bLowGain, iDevice, iHandle)
        Else
            Return S2253_SetAudioGain_x86(bLowGain, iDevice, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Both bLowGain and iDevice are ByRef, so the native side may write to either and the caller
    ''' sees both values after the call.
    ''' </summary>
    Public Function S2253_GetAudioGain(ByRef bLowGain As Boolean, ByRef iDevice As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetAudioGain_x64(bLowGain, iDevice, iHandle)
        Else
            Return S2253_GetAudioGain_x86(bLowGain, iDevice, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Each flip flag is marshaled as its own 4-byte BOOL, so horizontal and vertical are set
    ''' independently in one call.
    ''' </summary>
    Public Function S2253_FlipImage(ByVal bHorizontal As Boolean, ByVal bVertical As Boolean, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_FlipImage_x64(bHorizontal, bVertical, iStreamType, iHandle)
        Else
            Return S2253_FlipImage_x86(bHorizontal, bVertical, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the count, stream type and handle unchanged.
    ''' </summary>
    Public Function S2253_SetIDR(ByVal iIDRCount As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetIDR_x64(iIDRCount, iStreamType, iHandle)
        Else
            Return S2253_SetIDR_x86(iIDRCount, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' bEnable becomes a BOOL, and the second Integer, named iMode here, is forwarded as is.
    ''' </summary>
    Public Function S2253_LowLatencyPreview(ByVal bEnable As Boolean, ByVal iMode As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_LowLatencyPreview_x64(bEnable, iMode, iHandle)
        Else
            Return S2253_LowLatencyPreview_x86(bEnable, iMode, iHandle)
        End If
    End Function

    ''' <summary>
    ''' hParent has no ByVal keyword, but Visual Basic defaults to ByVal, so the handle value itself
    ''' is sent.
    ''' </summary>
    Public Function S2253_StartDecode(hParent As IntPtr, ByVal iWType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StartDecode_x64(hParent, iWType, iHandle)
        Else
            Return S2253_StartDecode_x86(hParent, iWType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards only the device handle to stop the decode that S2253_StartDecode began.
    ''' </summary>
    Public Function S2253_StopDecode(ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StopDecode_x64(iHandle)
        Else
            Return S2253_StopDecode_x86(iHandle)
        End If
    End Function

    ''' <summary>
    ''' The event handle is passed as a raw IntPtr, so nothing in this wrapper keeps the owning
    ''' managed object, or its handle, alive after the call.
    ''' </summary>
    Public Function S2253_SetNotify(ByVal hEvent As IntPtr, ByVal uiEvent As UInt32, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetNotify_x64(hEvent, uiEvent, iHandle)
        Else
            Return S2253_SetNotify_x86(hEvent, uiEvent, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the handle; the status returned is the removal indication itself, not just a
    ''' success code.
    ''' </summary>
    Public Function S2253_TestDeviceRemoval(ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_TestDeviceRemoval_x64(iHandle)
        Else
            Return S2253_TestDeviceRemoval_x86(iHandle)
        End If
    End Function

    ''' <summary>
    ''' Like S2253_TestDeviceRemoval, the returned status carries the answer.
    ''' </summary>
    Public Function S2253_TestDecodeDone(ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_TestDecodeDone_x64(iHandle)
        Else
            Return S2253_TestDecodeDone_x86(iHandle)
        End If
    End Function

    ''' <summary>
    ''' The overlay goes by reference as its 16-byte form, and pUserData is forwarded as an untyped
    ''' pointer the caller owns.
    ''' </summary>
    Public Function S2253_SetOverlay(ByRef pPicOverlay As S2253_Overlay, ByVal pUserData As IntPtr, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetOverlay_x64(pPicOverlay, pUserData, iHandle)
        Else
            Return S2253_SetOverlay_x86(pPicOverlay, pUserData, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the mode enum as its Integer value with the handle.
    ''' </summary>
    Public Function S2253_SetOutputMode(ByVal mode As eS2253_OutputMode, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetOutputMode_x64(mode, iHandle)
        Else
            Return S2253_SetOutputMode_x86(mode, iHandle)
        End If
    End Function

    ''' <summary>
    ''' puiValue receives the parameter chosen by eType for the given stream.
    ''' </summary>
    Public Function S2253_GetParam(ByVal eType As eS2253_ParamType, ByRef puiValue As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetParam_x64(eType, puiValue, iStreamType, iHandle)
        Else
            Return S2253_GetParam_x86(eType, puiValue, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' cUserData is copied as ANSI for the call only, and iLen is forwarded as given rather than
    ''' measured.
    ''' </summary>
    Public Function S2253_SetUserData(ByVal cUserData As String, ByVal iLen As Integer, ByVal iDataType As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetUserData_x64(cUserData, iLen, iDataType, iStreamType, iHandle)
        Else
            Return S2253_SetUserData_x86(cUserData, iLen, iDataType, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the stream type and handle to start the callback stream.
    ''' </summary>
    Public Function S2253_StartCallback(ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StartCallback_x64(iStreamType, iHandle)
        Else
            Return S2253_StartCallback_x86(iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The wrapper does not keep cbFunction. The caller must hold its own reference to the delegate
    ''' for as long as callbacks can arrive.
    ''' </summary>
    Public Function S2253_RegisterCallback(ByVal cbFunction As S2253_Callback, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_RegisterCallback_x64(cbFunction, iStreamType, iHandle)
        Else
            Return S2253_RegisterCallback_x86(cbFunction, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Writes the reported lock value into the caller's Integer.
    ''' </summary>
    Public Function S2253_GetHVLock(ByRef pHVLock As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetHVLock_x64(pHVLock, iHandle)
        Else
            Return S2253_GetHVLock_x86(pHVLock, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the preview-type enum, a second type Integer and the handle.
    ''' </summary>
    Public Function S2253_SetPreviewType(ByVal Type As eS2253_PreviewType, ByVal iType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetPreviewType_x64(Type, iType, iHandle)
        Else
            Return S2253_SetPreviewType_x86(Type, iType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Writes the current preview type into the caller's enum variable.
    ''' </summary>
    Public Function S2253_GetPreviewType(ByRef Type As eS2253_PreviewType, ByVal iType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetPreviewType_x64(Type, iType, iHandle)
        Else
            Return S2253_GetPreviewType_x86(Type, iType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The caller's S2253_Features is filled in place through the reference.
    ''' </summary>
    Public Function S2253_GetFeatures(ByRef Type As S2253_Features, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetFeatures_x64(Type, iHandle)
        Else
            Return S2253_GetFeatures_x86(Type, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The flag stays an Integer all the way to the export, so any nonzero number is sent exactly
    ''' as given.
    ''' </summary>
    Public Function S2253P_EnableGPS(ByVal bEnable As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253P_EnableGPS_x64(bEnable, iHandle)
        Else
            Return S2253P_EnableGPS_x86(bEnable, iHandle)
        End If
    End Function

    ''' <summary>
    ''' ratio is ByRef here and on both imports, so the native side receives the address of the
    ''' caller's variable.
    ''' </summary>
    Public Function S2253_SetMpegAspectRatio(ByRef ratio As eS2253_AspectRatio, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetMpegAspectRatio_x64(ratio, iStreamType, iHandle)
        Else
            Return S2253_SetMpegAspectRatio_x86(ratio, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the profile number, for example 77 for Main.
    ''' </summary>
    Public Function S2253_SetH264Profile(ByVal profile As eS2253_H264Profile, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetH264Profile_x64(profile, iStreamType, iHandle)
        Else
            Return S2253_SetH264Profile_x86(profile, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Writes the profile number back into the caller's enum variable.
    ''' </summary>
    Public Function S2253_GetH264Profile(ByRef pprofile As eS2253_H264Profile, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetH264Profile_x64(pprofile, iStreamType, iHandle)
        Else
            Return S2253_GetH264Profile_x86(pprofile, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards the level number, for example 30 for Level3.
    ''' </summary>
    Public Function S2253_SetH264Level(ByVal level As eS2253_H264Level, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetH264Level_x64(level, iStreamType, iHandle)
        Else
            Return S2253_SetH264Level_x86(level, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Writes the level number back into the caller's enum variable.
    ''' </summary>
    Public Function S2253_GetH264Level(ByRef plevel As eS2253_H264Level, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetH264Level_x64(plevel, iStreamType, iHandle)
        Else
            Return S2253_GetH264Level_x86(plevel, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Sends both quantizer values in one call, packet first and frame second.
    ''' </summary>
    Public Function S2253_SetFixedQP(ByVal uiPacketQP As Integer, ByVal uiFrameQP As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_SetFixedQP_x64(uiPacketQP, uiFrameQP, iStreamType, iHandle)
        Else
            Return S2253_SetFixedQP_x86(uiPacketQP, uiFrameQP, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Both quantizers come back by reference in the same order they are set.
    ''' </summary>
    Public Function S2253_GetFixedQP(ByRef puiPacketQP As Integer, ByRef puiFrameQP As Integer, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetFixedQP_x64(puiPacketQP, puiFrameQP, iStreamType, iHandle)
        Else
            Return S2253_GetFixedQP_x86(puiPacketQP, puiFrameQP, iStreamType, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Matches S2253_SetOverlay except for the extra Integer flag forwarded before the handle.
    ''' </summary>
    Public Function S2253_StreamOverlay(ByRef pPicOverlay As S2253_Overlay, ByVal pUserData As IntPtr, ByVal iOverlayFlag As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StreamOverlay_x64(pPicOverlay, pUserData, iOverlayFlag, iHandle)
        Else
            Return S2253_StreamOverlay_x86(pPicOverlay, pUserData, iOverlayFlag, iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards only the device handle.
    ''' </summary>
    Public Function S2253_StartAudioCallback(ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StartAudioCallback_x64(iHandle)
        Else
            Return S2253_StartAudioCallback_x86(iHandle)
        End If
    End Function

    ''' <summary>
    ''' Forwards only the device handle, mirroring S2253_StartAudioCallback.
    ''' </summary>
    Public Function S2253_StopAudioCallback(ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_StopAudioCallback_x64(iHandle)
        Else
            Return S2253_StopAudioCallback_x86(iHandle)
        End If
    End Function

    ''' <summary>
    ''' As with S2253_RegisterCallback, the wrapper keeps no reference to cbFunction, so the caller
    ''' must hold it while audio callbacks can arrive.
    ''' </summary>
    Public Function S2253_RegisterAudioCallback(ByVal cbFunction As S2253_Callback, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_RegisterAudioCallback_x64(cbFunction, iHandle)
        Else
            Return S2253_RegisterAudioCallback_x86(cbFunction, iHandle)
        End If
    End Function

    ''' <summary>
    ''' The frame rate comes back as a Double, so a rate such as 29.97 is kept with its fraction.
    ''' </summary>
    Public Function S2253_GetFPS(ByRef puiFPS As Double, ByVal iStreamType As Integer, ByVal iHandle As Integer) As Integer
        If Environment.Is64BitProcess Then
            Return S2253_GetFPS_x64(puiFPS, iStreamType, iHandle)
        Else
            Return S2253_GetFPS_x86(puiFPS, iStreamType, iHandle)
        End If
    End Function


#End Region

End Module
End Namespace
