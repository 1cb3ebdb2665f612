''' <summary>
''' Declares the event handler delegate signatures and the depth, temperature and video option
''' enumerations shared across the program; each handler takes its own matching EventArgs type.
''' </summary>
Public Delegate Sub BoolEventHandler(sender As Object, e As BoolEventArgs)
Public Delegate Sub DataColorEventHandler(sender As Object, e As DataColorEventArgs)
Public Delegate Sub DataCheckedEventHandler(sender As Object, e As DataCheckedEventArgs)
Public Delegate Sub NewSDADataEventHandler(sender As Object, e As NewSDADataEventArgs)
Public Delegate Sub HDscanEventHandler(sender As Object, e As HDscanEventArgs)
Public Delegate Sub GasAnalyserHandler(sender As Object, e As GasAnalyserEventArgs)
''' <summary>
''' Unlike the handlers above, these two delegates take only the event data and no sender argument.
''' </summary>
Public Delegate Sub DiveErrorEventHandler(e As DiveErrorEventArgs)
Public Delegate Sub NewDiveDateEventHandler(e As NewDiveDataEventArgs)


Public Enum DepthUnit
	FSW
	FFW
	MSW
	MFW
End Enum


Public Enum TemperatureUnit
    F
    C
End Enum


Public Enum VideoMode : NTSC : PAL : MJPEG : H264 : End Enum
Public Enum VideoSize : p480 : p720 : p1080 : End Enum
Public Enum VideoRenderer : EVR : VMR9 : VMR7 : End Enum
