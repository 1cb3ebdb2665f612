''' <summary>
''' Groups one gas sensor's serial port, display panel and lost-connection flag; the public fields
''' stay Nothing/False until a caller assigns them.
''' </summary>
Public Class GasSensor

#Region "Public Variables & Properties"

    Public COMPort As SerialComPort
    Public GasDisplay As UC_GasPageDataDisplay
    Public DeviceLost As Boolean

#End Region

#Region "Public Subs & Functions"

    ''' <summary>
    ''' Updates the available license by invoking the <see cref="UpdateLicenseEventHandler"/>
    ''' </summary>
    ''' <param name="SatSystems">True if the software supports two identical systems</param>
    Public Sub UpdateLicense(ByVal SatSystems As Boolean)
        Dim args As BoolEventArgs = New BoolEventArgs(SatSystems)
        ' Subscribers run synchronously before this Sub returns; with none attached, nothing
        ' happens.
        RaiseEvent UpdateLicenseEventHandler(Me, args)
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Invoked by the <see cref="UpdateLicense"/> Sub. This is for downstream processing to handle when the license can change, it can be subscribed to
    ''' </summary>
    ''' <param name="e">True if the license supports more than one identical system</param>
    Public Event UpdateLicenseEventHandler As BoolEventHandler

#End Region

End Class
