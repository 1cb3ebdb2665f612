Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading

''' <summary>
''' One instrument stand-in (stubs/Instruments) on its own pseudo-terminal, made as
''' stubs/Instruments/serial-pty makes it: the program's end is /dev/NAME, the stand-in's /tmp/NAME.dev.
''' Opening a pty from Mono needs the LD_PRELOAD that serial-pty prints to be set for the test run.
''' </summary>
Friend Class StandIn
    Implements IDisposable

    Public ReadOnly PortName As String
    Private ReadOnly Socat As Process
    Private ReadOnly Instrument As Process
    Private Shared Built As Boolean

    ''' <summary>args: the kind (gauge, gas, gps), then the stand-in's own arguments.</summary>
    Public Sub New(name As String, args As String)
        PortName = "/dev/" & name
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(root, "stubs", "Instruments"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        Dim exe As String = Path.Combine(Path.GetTempPath(), "instruments", "Instruments.exe")
        ' Built once per test run, so the run uses the stand-in as it stands in stubs/.
        If Not Built Then
            Built = True
            Process.Start(New ProcessStartInfo("dotnet", "build """ & Path.Combine(root, "stubs", "Instruments") & """ -o """ & Path.GetDirectoryName(exe) & """") With {.UseShellExecute = False}).WaitForExit()
        End If
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & PortName & " pty,raw,echo=0,link=/tmp/" & name & ".dev") With {.UseShellExecute = False})
        For i As Integer = 1 To 50
            If File.Exists("/tmp/" & name & ".dev") Then Exit For
            Thread.Sleep(100)
        Next
        Dim kind As String = args.Split(" "c)(0)
        Instrument = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & kind & " /tmp/" & name & ".dev" & args.Substring(kind.Length)) With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Instrument.StandardOutput.ReadLine() ' ready
    End Sub

    ''' <summary>Changes the running stand-in (same forms as its arguments) and waits for its "ok".</summary>
    Public Sub Send(line As String)
        Instrument.StandardInput.WriteLine(line)
        Instrument.StandardInput.Flush()
        Instrument.StandardOutput.ReadLine()
    End Sub

    ''' <summary>
    ''' Runs the message loop until a page's scan ends: the scan runs on the thread that made the page
    ''' and resumes after each Await through its WinForms context, as in the program.
    ''' </summary>
    Public Shared Sub Pump(scan As Task)
        While Not scan.IsCompleted
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Instrument.Kill()
        Socat.Kill()
        Socat.WaitForExit()
        ' Killed, socat leaves its links behind; a dangling one would still be listed as a port.
        File.Delete(PortName)
        File.Delete("/tmp/" & Path.GetFileName(PortName) & ".dev")
    End Sub
End Class

''' <summary>
''' Depth gauges (module A.D over SerialComPort) against the gauge stand-in (stubs/Instruments) on a
''' pseudo-terminal from stubs/Instruments/serial-pty. Opening a pty from Mono needs the LD_PRELOAD that
''' serial-pty prints to be set for the test run. Detection reaches the main window (WPF tab host),
''' which Mono cannot load, so that test runs on Windows only; polling, loss and a custom surface
''' pressure run here.
''' </summary>
Public Class SensorsTests
    Implements IDisposable

    Private Const PortName As String = "ttyUSB21"
    Private ReadOnly Gauge As StandIn
    Private ReadOnly Data As New List(Of NewDiveDataEventArgs)
    Private ReadOnly Errors As New List(Of Integer)

    Public Sub New()
        Gauge = New StandIn(PortName, "gauge 1=1.013:21.5 2=1.013:20")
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
        Gauge.Dispose()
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

    Private Sub SetGauge(line As String)
        Gauge.Send(line)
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
    Public Sub CustomSurfacePressureReplacesTheOneTakenAtDetection()
        Bind(1)
        SetGauge("1=1.334:21.5")
        GlobalDepthUnit = DepthUnit.MSW
        Global.A.D.DepthMeters(0).CustomZero = True          ' as the set-zero button leaves the gauge
        Global.A.D.DepthMeters(0).CustomZeroValue = 1.1
        Poll(5)
        Assert.Equal(0.234 * 9.9467, Last(0).DepthMeanOnFivePoints, 2)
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

''' <summary>
''' The depth options page's settings. Its other jobs go through the main window (Frm1_Main, WPF tab
''' host), which Mono cannot load, and are followed through the code: the gauge slots
''' (UC_OptionsDepth_Devices: activate with the bus address, rename, set a custom surface pressure)
''' do not construct here, as their rename handler reaches the main window; Auto-configure's address
''' check (an invalid or repeated address refused) reads the slots through the main window and shows a
''' MessageBox; the per-gauge record and reading both records back reach the dive pages through it.
''' The custom surface pressure's effect on depth is tested with the gauges above.
''' </summary>
Public Class DepthSettingsTests
    <Fact>
    Public Sub GlobalRecordHoldsTheUnitsInTheFieldsReadBack()
        Dim page As New UC_OptionsDepthPage()
        GlobalTemperatureUnit = TemperatureUnit.C
        GlobalDepthUnit = DepthUnit.MSW
        Dim fields() As String = Split(page.SaveGlobalDepthParameters(), SaveSeparationChar)
        Assert.True(Boolean.Parse(fields(2)))                  ' Celsius
        Assert.Equal(Global_Strings.MeterSeaWater, fields(3))
        Assert.False(Boolean.Parse(fields(4)))                 ' supplementary gauges hidden
    End Sub
End Class

''' <summary>
''' Gas analysers (UC_GasPage and its display rows) against the gas stand-in on a pty (see StandIn).
''' Mono cannot compile the page's methods that reach the main window (Frm1_Main, WPF tab host), so
''' these jobs are followed through the code and not tested here: adding and deleting an analyser
''' (Add_GasAnalyser, GasSensorDeleted: the data page's list), appending each reading to the
''' analyser's log file (SDALogComment: the main window's data folder) and reading the list back at
''' start (LoadAnalyserparams, and InitGasAnalyserParameters through Add_GasAnalyser). The code has
''' no rule refusing an empty or repeated serial. Here a row is made as Add_GasAnalyser makes it;
''' polling runs TickTock, which the page's DispatcherTimer calls (it never ticks under Mono).
''' </summary>
Public Class GasTests
    Implements IDisposable

    Private Analyser As StandIn
    Private ReadOnly Page As New UC_GasPage()

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each sensor As GasSensor In Page.GasSensors
            If sensor.COMPort IsNot Nothing Then sensor.COMPort.closeComport()
        Next
        If Analyser IsNot Nothing Then Analyser.Dispose()
    End Sub

    ''' <summary>A row as Add_GasAnalyser makes it, without the data page's copy (main window).</summary>
    Private Function Row(serial As String) As GasSensor
        Dim sensor As New GasSensor
        sensor.GasDisplay = New UC_GasPageDataDisplay(sensor, Page.SatSystems)
        Page.GasSensors.Add(sensor)
        sensor.GasDisplay.serialtext.Text = serial
        Return sensor
    End Function

    ''' <summary>Binds the row to the stand-in's port as the scan leaves it.</summary>
    Private Function Bind(sensor As GasSensor) As GasSensor
        sensor.COMPort = New SerialComPort(Analyser.PortName)
        Assert.True(sensor.COMPort.openComport(), "pty does not open: run with the LD_PRELOAD that serial-pty prints")
        Page.GasComports.Add(sensor.COMPort)
        Return sensor
    End Function

    Private Sub Tick()
        GetType(UC_GasPage).GetMethod("TickTock", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Page, Nothing)
    End Sub

    <Fact>
    Public Sub ScanFindsTheAnalyserOnItsPort()
        Analyser = New StandIn("ttyUSB22", "gas SDA1234=20.9:%")
        Dim sensor As GasSensor = Row("SDA1234")
        StandIn.Pump(Page.StartPortCapture())
        Assert.Equal(Analyser.PortName, sensor.COMPort.PortName)
        Assert.Contains(sensor.COMPort, Page.GasComports)
    End Sub

    <Fact>
    Public Sub StreamedReadingIsShownInTheRow()
        Analyser = New StandIn("ttyUSB22", "gas SDA1234=20.9:%")
        Dim sensor As GasSensor = Bind(Row("SDA1234"))
        Thread.Sleep(1200)
        Tick()
        Assert.Equal("20.9", sensor.GasDisplay.sda1string.Text)
        Assert.Equal("%", sensor.GasDisplay.sda_unit1.Text)
        Assert.False(sensor.DeviceLost)
    End Sub

    <Fact>
    Public Sub TwoChannelReadingIsShownInTheRow()
        Analyser = New StandIn("ttyUSB22", "gas --sat 1234567=20.9:%:0.5:ppm")
        Page.UpdateLicense(True)
        Dim sensor As GasSensor = Bind(Row("1234567"))
        Tick()
        Assert.Equal("20.9", sensor.GasDisplay.sda1string.Text)
        Assert.Equal("%", sensor.GasDisplay.sda_unit1.Text)
        Assert.Equal("0.5", sensor.GasDisplay.sda2string.Text)
        Assert.Equal("ppm", sensor.GasDisplay.sda_unit2.Text)
    End Sub

    <Fact>
    Public Sub SilentAnalyserIsShownAsLost()
        Analyser = New StandIn("ttyUSB22", "gas --sat 1234567=20.9:%:0.5:ppm")
        Page.UpdateLicense(True)
        Dim sensor As GasSensor = Bind(Row("1234567"))
        Tick()
        Analyser.Send("1234567=off")
        Tick()
        Assert.True(sensor.DeviceLost)
        Assert.Equal(DeviceLostStr, sensor.GasDisplay.SDA_prefix.Text)
        Assert.Equal("", sensor.GasDisplay.sda1string.Text)
    End Sub

    <Fact>
    Public Sub ListIsSavedWithEachNameAndSerial()
        Row("SDA1234").GasDisplay.nametext.Text = "Bell"
        Row("SDA5678").GasDisplay.nametext.Text = "Chamber"
        Dim records() As String = Split(Page.SaveGasAnalyserParameters(), VBsplitkey)
        Assert.Equal(GetType(UC_GasPage).ToString, records(0))
        Assert.Equal({GetType(GasSensor).ToString, "Bell", "SDA1234"}, Split(records(1), Vsp))
        Assert.Equal({GetType(GasSensor).ToString, "Chamber", "SDA5678"}, Split(records(2), Vsp))
    End Sub

End Class

''' <summary>
''' GPS receiver (UC_GPSpage) against the GPS stand-in on a pty (see StandIn). The page's poll handler
''' GPS_Timer, which shows latitude/longitude and sets the state light, also refreshes the video
''' pages' on-screen text through the main window (Frm1_Main, WPF tab host), so Mono cannot compile
''' it. Here the scan runs through the page's own StartGPS, and the light's rule through the parser
''' GPS_Timer reads each read with: all four fields (green), a sentence with fields missing (yellow:
''' fields Nothing), no sentence (red: Nothing).
''' </summary>
Public Class GpsTests
    Implements IDisposable

    Private ReadOnly Receiver As New StandIn("ttyUSB23", "gps 59.912345 -10.754320")
    Private ReadOnly Page As New UC_GPSpage()

    Public Sub Dispose() Implements IDisposable.Dispose
        If Page.GPS_ComPort IsNot Nothing Then Page.GPS_ComPort.closeComport()
        Receiver.Dispose()
    End Sub

    Private Function Parse(text As String) As Object
        Return GetType(UC_GPSpage).GetMethod("SDAtxtToGPSdataEventArgs", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Page, {text})
    End Function

    Private Shared Function Field(data As Object, name As String) As String
        Return CStr(data.GetType().GetProperty(name).GetValue(data))
    End Function

    <Fact>
    Public Sub ScanFindsTheReceiver()
        StandIn.Pump(Page.StartGPS())
        Assert.Equal(Receiver.PortName, Page.GPS_ComPort.PortName)
        Assert.True(Page.GPS_ComPort.ComportOpen)
    End Sub

    <Fact>
    Public Sub PositionFromGoodSentencesFieldsMissingFromBrokenOnes()
        Page.GPS_ComPort = New SerialComPort(Receiver.PortName)
        Assert.True(Page.GPS_ComPort.openComport(), "pty does not open: run with the LD_PRELOAD that serial-pty prints")
        Thread.Sleep(1200)
        Dim good As Object = Parse(Page.GPS_ComPort.SDA_read())
        Assert.Equal({"59.912345", "N", "10.754320", "W"}, {Field(good, "Latitude"), Field(good, "LatitudeDirection"), Field(good, "Longitude"), Field(good, "LongitudeDirection")})

        Receiver.Send("broken")
        Page.GPS_ComPort.SDA_read()
        Thread.Sleep(1200)
        Dim broken As Object = Parse(Page.GPS_ComPort.SDA_read())
        Assert.NotNull(broken)
        Assert.Null(Field(broken, "Latitude"))
        Assert.Null(Field(broken, "Longitude"))

        Assert.Null(Parse(""))                                 ' what a silent port reads
    End Sub

End Class
