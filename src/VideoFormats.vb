''' <summary>
''' Sizes of the online stream, one set of values (0 smallest to 4 largest) for the SD camera
''' (OnlineTransmitFormat), the HD camera (OnlineQuality) and the options page's three stream
''' sizes (CameraParams), all kept in Module_Video.OnlineFormat.
''' </summary>
Public Enum OnlineTransmitFormat : UltraLow : Low : Batter : Higher : Highest : End Enum
Public Enum OnlineQuality : q240p : q360p : q480p : q720p : q1080p : End Enum
Public Enum CameraParams : Vf_cif : Vf_qcif : Vf_icif_d1 : End Enum
