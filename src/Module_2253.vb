''' <summary>
''' Opening of the SD encoders (the capture card library, A/Mid2253.vb). With no library or no
''' card nothing is opened: the cameras then report themselves lost through V_yCam2253.
''' </summary>
Public Module Module_2253
    ''' <summary>
    ''' Opens the device given, -1 for all; returns the library's code (0 = ok), -1 when the library
    ''' cannot be reached.
    ''' </summary>
    Public Function OpenDevices(device As Integer) As Integer
        Try
            Return Global.A.Mid2253.S2253_Open(device)
        Catch ex As Exception
            Return -1
        End Try
    End Function
End Module
