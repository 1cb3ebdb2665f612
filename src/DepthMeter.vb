' Holds one depth meter's state: serial port and address, error counters, zero settings, raw
' pressure and temperature, and current depth, speed and temperature.
Option Explicit On


Public Class DepthMeter
    Public DeviceIndex As Integer
    Public isActive As Boolean
    Public Port As SerialComPort
    Public DeviceAddress As Integer
    Public DeviceLost As Integer
    Public ReadErrors As Integer = 0
    Public ZeroLocked As Boolean
    Public InitialPressure As Double
    Public CustomZero As Boolean = False
    Public CustomZeroValue As Double
    Public rawPressure As Double
    Public rawTemperature As Double
    ''' <summary>
    ''' The upper bound 4 gives five elements, indices 0 to 4; Speedmeasures is the same.
    ''' </summary>
    Public Depthmeasures(4) As Double
    Public Speedmeasures(4) As Double
    Public ActualDepth As Double
    Public ActualSpeed As Double
    Public ActualTemperature As Double

    ''' <summary>
    ''' Sets only index and address; Port stays Nothing until assigned elsewhere.
    ''' </summary>
    Public Sub New(index As Integer, Address As Integer)
        DeviceAddress = Address
        DeviceIndex = index
    End Sub

End Class
