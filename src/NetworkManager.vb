''' <summary>
''' The address the SD cameras' stream data is handed to ffmpeg on (V_yCam2253): this machine.
''' </summary>
Public Module NetworkManager
    Public ReadOnly Property SetupIP As String = Net.IPAddress.Loopback.ToString()
End Module
