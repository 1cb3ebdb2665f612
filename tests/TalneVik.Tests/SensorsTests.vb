Imports System.Diagnostics
Imports System.Threading

''' <summary>
''' Depth gauges (module A.D over SerialComPort) against the gauge stand-in (stubs/Instruments) on a
''' pseudo-terminal from ../shared/tools/serial-pty. Opening a pty from Mono needs the LD_PRELOAD that
''' serial-pty prints to be set for the test run. Detection reaches the main window (WPF tab host),
''' which Mono cannot load, so that test runs on Windows only; polling and loss run here.
''' </summary>
Public Class SensorsTests
    Implements IDisposable

    Public Class WindowsFactAttribute
        Inherits FactAttribute
        Public Sub New()
            If Type.GetType("Mono.Runtime") IsNot Nothing Then Skip = "Reaches the main window (WPF), which Mono cannot load."
        End Sub
    End Class

    Private Const PortName As String = "ttyUSB21"
    Private ReadOnly Socat As Process
    Private ReadOnly Gauge As Process
    Private ReadOnly Data As New List(Of NewDiveDataEventArgs)
    Private ReadOnly Errors As New List(Of Integer)

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(root, "stubs", "Instruments"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        Dim exe As String = Path.Combine(Path.GetTempPath(), "instruments", "Instruments.exe")
        If Not File.Exists(exe) Then Run("dotnet", "build """ & Path.Combine(root, "stubs", "Instruments") & """ -o """ & Path.GetDirectoryName(exe) & """")
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=/dev/" & PortName & " pty,raw,echo=0,link=/tmp/" & PortName & ".dev") With {.UseShellExecute = False})
        For i As Integer = 1 To 50
            If File.Exists("/tmp/" & PortName & ".dev") Then Exit For
            Thread.Sleep(100)
        Next
        Gauge = Process.Start(New ProcessStartInfo("mono", """" & exe & """ gauge /tmp/" & PortName & ".dev 1=1.013:21.5 2=1.013:20") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Gauge.StandardOutput.ReadLine() ' ready
        Global.A.D.DepthMeters.Clear()
        Global.A.D.DepthMeterDefault()
        AddHandler Dive.NewDiveData, AddressOf OnData
        AddHandler Dive.DiveError, AddressOf OnError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Dive.NewDiveData, AddressOf OnData
        RemoveHandler Dive.DiveError, AddressOf OnError
        For Each m As DepthMeter In Global.A.D.DepthMeters
            If m.Port IsNot Nothing Then m.Port.closeComport()
        Next
        Gauge.Kill()
        Socat.Kill()
    End Sub

    Private Shared Sub Run(file As String, args As String)
        Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    Private Sub OnData(e As NewDiveDataEventArgs)
        SyncLock Data
            Data.Add(e)
        End SyncLock
    End Sub

    Private Sub OnError(e As DiveErrorEventArgs)
        SyncLock Errors
            Errors.Add(e.SensorIndex)
        End SyncLock
    End Sub

    ''' <summary>Sets a reading of the stand-in (same form as its arguments) and waits for its "ok".</summary>
    Private Sub SetGauge(line As String)
        Gauge.StandardInput.WriteLine(line)
        Gauge.StandardInput.Flush()
        Gauge.StandardOutput.ReadLine()
    End Sub

    ''' <summary>Binds slots to the stand-in's port as detection leaves them, with the surface pressure.</summary>
    Private Shared Function Bind(ParamArray addresses() As Integer) As SerialComPort
        Dim port As New SerialComPort("/dev/" & PortName)
        Assert.True(port.openComport(), "pty does not open: run with the LD_PRELOAD that serial-pty prints")
        For i As Integer = 0 To addresses.Length - 1
            Dim m As DepthMeter = Global.A.D.DepthMeters(i)
            m.isActive = True
            m.DeviceAddress = addresses(i)
            m.Port = port
            m.InitialPressure = 1.013
            m.ZeroLocked = True
        Next
        Return port
    End Function

    ''' <summary>One poll as the one-second timer runs it; RefreshData is Async Sub, so wait for it.</summary>
    Private Sub Poll(Optional count As Integer = 1, Optional wait As Integer = 300)
        For i As Integer = 1 To count
            SyncLock Data
                Data.Clear()
            End SyncLock
            Global.A.D.RefreshData()
            Thread.Sleep(wait)
        Next
    End Sub

    Private Function Last(index As Integer) As NewDiveDataEventArgs
        SyncLock Data
            Return Data.LastOrDefault(Function(d) d.SensorIndex = index)
        End SyncLock
    End Function

    <Fact>
    Public Sub LiveDepthSpeedAndTemperatureInEachUnit()
        Bind(1)
        SetGauge("1=1.334:21.5")
        Dim factors As New Dictionary(Of DepthUnit, Double) From {{DepthUnit.FSW, 32.6336}, {DepthUnit.FFW, 33.4704}, {DepthUnit.MSW, 9.9467}, {DepthUnit.MFW, 10.2018}}
        For Each unit As DepthUnit In factors.Keys
            GlobalDepthUnit = unit
            Global.A.D.DepthMeters(0).Depthmeasures = New Double(4) {}
            Poll(5)
            Assert.Equal(0.321 * factors(unit), Last(0).DepthMeanOnFivePoints, 2)
            Assert.Equal(1.334, Last(0).Pressure, 3)
        Next
        GlobalTemperatureUnit = TemperatureUnit.F
        Poll()
        Assert.Equal(70.7, Last(0).Temperature, 2)
        GlobalTemperatureUnit = TemperatureUnit.C
        Poll()
        Assert.Equal(21.5, Last(0).Temperature, 2)
        ' Steady depth: the five-point speed settles to zero.
        Poll(5)
        Assert.Equal(0.0, Last(0).SpeedMeanOnFivePoints, 3)
    End Sub

    <Fact>
    Public Sub SilentGaugeIsLostAfterSixFailedPollsAndComesBack()
        Bind(1, 2)
        SetGauge("2=off")
        Poll(5, 1200)
        Assert.Empty(Errors)
        Assert.Equal(0, Global.A.D.DepthMeters(1).DeviceLost)
        Poll(1, 1200)
        Assert.Equal({1}, Errors.ToArray())
        Assert.NotEqual(0, Global.A.D.DepthMeters(1).DeviceLost)
        Assert.NotNull(Last(0))                       ' the other gauge keeps reporting
        SetGauge("2=1.013:20")
        Poll(2, 1200)
        Assert.Equal(0, Global.A.D.DepthMeters(1).DeviceLost)
        Assert.NotNull(Last(1))
    End Sub

    <WindowsFact>
    Public Sub DetectFindsTheAnsweringSlotsAndLogsSurfacePressure()
        For i As Integer = 0 To 2
            Global.A.D.DepthMeters(i).isActive = True
            Global.A.D.DepthMeters(i).DeviceAddress = New Integer() {1, 2, 9}(i)
        Next
        SetGauge("1=1.020:21.5")
        Global.A.D.DetectDevices(Nothing).Wait()
        Assert.NotNull(Global.A.D.DepthMeters(0).Port)
        Assert.NotNull(Global.A.D.DepthMeters(1).Port)
        Assert.Null(Global.A.D.DepthMeters(2).Port)
        Assert.Equal(1.02, Global.A.D.DepthMeters(0).InitialPressure, 3)
        Assert.Equal((1.02).ToString(Global.A.YM.PressureFormat), MainTab.UC_OptionsDepth.Devices(0).c().Text)
    End Sub

End Class
