' Manages a set of serial depth gauges: it finds which serial ports answer for which gauge
' addresses, captures each gauge's zero pressure, then on every timer tick reads pressure and
' temperature and turns them into filtered depth, rate of change and display temperature.
' DetectDevices closes and rescans the ports, binding each gauge to the port it answered on, and
' then zeroes gauges not yet zero-locked. RefreshData, driven by the one-second tick that
' AutomaticDiveModeEnable attaches, reads bound gauges through ReadDevices and refreshdepths, then
' recovers lost gauges or rescans. The Detecting flag is shared state that keeps polling out while
' a scan runs and blocks a second scan. Results leave through the NewDiveDate and DiveError
' events, and the unit properties pick the factor and labels the conversions use.
Imports TalneVik
Namespace Global.A
Module D
    ''' <summary>
    ''' Set to 8 by DepthMeterDefault and used only as that loop's bound; every other loop goes by
    ''' DepthMeters.Count.
    ''' </summary>
    Private DepthMeterCount As Integer
    ''' <summary>
    ''' The list index is the meter index carried in the event args and passed to refreshdepths;
    ''' entries are never removed here, only their Port and state change.
    ''' </summary>
    Public DepthMeters As New List(Of DepthMeter)
    ''' <summary>
    ''' Holds ports kept open because at least one active gauge answered on them; CloseComports
    ''' empties it at the start of each scan.
    ''' </summary>
    Public ComPorts As New List(Of SerialComPort)
    Private _DepthMeterUnits As String = DepthUnit.FSW
    ''' <summary>
    ''' True while DetectDevices runs; RefreshData skips its whole read-and-recover pass while it is
    ''' set, and a second DetectDevices call returns at once.
    ''' </summary>
    Private Detecting As Boolean
    ''' <summary>
    ''' Progress bar of the current scan, or Nothing for rescans started from findDevices, in which
    ''' case UpdateProgressBar does nothing.
    ''' </summary>
    Private DetectProgressBar As System.Windows.Forms.ProgressBar
    Public Property DepthMeterUnits() As DepthUnit
        Get
            Return _DepthMeterUnits
        End Get
        Set(ByVal value As DepthUnit)
            _DepthMeterUnits = value
        End Set
    End Property
    Public ReadOnly Property DepthUnitsText() As String
        Get
            Dim auN As String
            ' Preset to the FSW label so a unit value matching none of the four cases still yields
            ' text.
            auN = YM.Mh
            Select Case DepthMeterUnits
                Case DepthUnit.FSW
                    auN = YM.Mh
                Case DepthUnit.FFW
                    auN = YM.Mp
                Case DepthUnit.MSW
                    auN = YM.Md
                Case DepthUnit.MFW
                    auN = YM.Mq
            End Select
            Return auN
        End Get
    End Property
    ''' <summary>
    ''' Also the fallback factor in DepthFactor for a unit matching no case.
    ''' </summary>
    Public Const FSWFactor As Double = 32.6336

    ''' <summary>
    ''' refreshdepths multiplies both the raw reading and the zero by this factor, so depth comes
    ''' out in the currently selected unit.
    ''' </summary>
    Public ReadOnly Property DepthFactor() As Double
        Get
            Dim Factor As Double = FSWFactor
            Select Case DepthMeterUnits
                Case DepthUnit.FSW
                    Factor = FSWFactor
                Case DepthUnit.FFW
                    Factor = 33.4704
                Case DepthUnit.MSW
                    Factor = 9.9467
                Case DepthUnit.MFW
                    Factor = 10.2018
            End Select
            Return Factor
        End Get
    End Property
    Public ReadOnly Property DepthUnitsName() As String
        Get
            Dim auN As String
            ' Preset to the FSW name so an unmatched unit still yields a name.
            auN = YM.Mk
            Select Case DepthMeterUnits
                Case DepthUnit.FSW
                    auN = YM.Mk
                Case DepthUnit.FFW
                    auN = YM.Mn
                Case DepthUnit.MSW
                    auN = YM.Me
                Case DepthUnit.MFW
                    auN = YM.Mo
            End Select
            Return auN
        End Get
    End Property
    Private _TemperatureUnits As String = TemperatureUnit.F
    Public Property TemperatureUnits() As TemperatureUnit
        Get
            Return _TemperatureUnits
        End Get
        Set(ByVal value As TemperatureUnit)
            _TemperatureUnits = value
        End Set
    End Property
    Public ReadOnly Property TemperatureUnitsText() As String
        Get
            Dim auN As String
            ' The Fahrenheit label is the fallback for an unmatched temperature unit.
            auN = YM.Ml
            Select Case TemperatureUnits
                Case TemperatureUnit.F
                    auN = YM.Ml
                Case TemperatureUnit.C
                    auN = YM.Mf
            End Select
            Return auN
        End Get
    End Property

#Region "Events"

    ''' <summary>
    ''' NewDiveDate is raised from refreshdepths once per successful gauge read; DiveError is raised
    ''' from ReadDevices when a gauge is declared lost.
    ''' </summary>
    Public Event NewDiveDate As NewDiveDateEventHandler
    Public Event DiveError As DiveErrorEventHandler

#End Region

    ''' <summary>
    ''' Appends eight meters with indices 0 to 7, each built with 255; a second call appends eight
    ''' more rather than replacing them.
    ''' </summary>
    Public Sub DepthMeterDefault()
        DepthMeterCount = 8
        For i As Integer = 0 To DepthMeterCount - 1
            Dim aya As New DepthMeter(i, 255)
            DepthMeters.Add(aya)
        Next
    End Sub

    Public Async Function DetectDevices(ByVal progress As ProgressBar) As Task
        If Detecting = False Then
            Detecting = True
            Try
                ' Ports are closed and every meter unbound first, so a gauge that no longer
                ' answers keeps no stale port; CheckPresence rebinds only those that answer.
                Await CloseComports()
                For Each meter As DepthMeter In DepthMeters
                    meter.Port = Nothing
                Next
                'Detector de presiones
                DetectProgressBar = progress
                If DetectProgressBar IsNot Nothing Then DetectProgressBar.Visible = True
                ' Progress starts at 5, openComports adds up to 95 more, and 100 hides the bar.
                UpdateProgressBar(5)
                Await openComports()
                ' Zeroing must follow openComports because it reaches each meter through the Port
                ' bound during the scan.
                Await SetZeroAnalyzers()
                UpdateProgressBar(100)
            Catch ex As Exception
                ' A failed detection ends here, so the Async Sub callers get no unhandled exception.
            Finally
                ' Cleared in Finally even after a failure; otherwise RefreshData would stay
                ' disabled for good.
                Detecting = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Detects the gauges, then polls them (RefreshData) on the main form's one-second timer, the
    ''' pace the speed formula assumes.
    ''' </summary>
    Public Async Sub AutomaticDiveModeEnable(ByVal progress As ProgressBar)
        Await DetectDevices(progress)
        ' Removing before adding keeps exactly one subscription when this is called repeatedly, so
        ' RefreshData runs once per tick.
        RemoveHandler B.b.C().TimerSecond.Tick, AddressOf RefreshTick
        AddHandler B.b.C().TimerSecond.Tick, AddressOf RefreshTick
    End Sub

    Private Sub RefreshTick(sender As Object, e As EventArgs)
        RefreshData()
    End Sub

    Private Sub UpdateProgressBar(percent As Integer)
        ' Exceptions are swallowed so a progress bar problem cannot abort detection.
        Try
            If DetectProgressBar IsNot Nothing Then
                ' 100 is the finishing signal: the bar is filled and hidden.
                If percent = 100 Then
                    DetectProgressBar.Value = 100
                    DetectProgressBar.Visible = False
                Else
                    DetectProgressBar.Value = percent
                    DetectProgressBar.Refresh()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Async Function openComports() As Task
        'Modificar el porcentaje asignado a cada puerto en función de la cantidad de puertos
        'de forma que vaya cambiando progresivamente hasta el 95%
        Dim PortNames() As String
        Dim Found As Boolean
        Dim index As Integer
        Dim j As Integer
        Dim increment As Integer

        Dim coms As Boolean
        Dim Port As SerialComPort
        Dim max As Integer
        Dim result As Boolean

        Dim Percent As Integer

        ' Each (port, meter) pair gets an equal share of 95 percent, rounded down: with 3 ports
        ' and 8 meters, 95 / 3 / 8 is about 3.96, so 3, and 24 steps reach 72 percent.
        If System.IO.Ports.SerialPort.GetPortNames.Length > 0 Then
            increment = System.Math.Floor(95 / System.IO.Ports.SerialPort.GetPortNames.Length / DepthMeters.Count)
        Else
            increment = 95
        End If
        PortNames = System.IO.Ports.SerialPort.GetPortNames()
        For Each manual As String In PortNames
            Found = False
            'Ver si el puerto corresponde al puerto de oxígeno manual
            Try
                ' A port already listed among the gas meter's ports is skipped; an exception while
                ' reading that list treats the port as free.
                For index = 0 To B.b.C().UC_Gas.GasComports.Count - 1
                    If B.b.C().UC_Gas.GasComports(index).PortName = manual Then
                        Found = True
                        Exit For
                    End If
                Next
            Catch ex2 As Exception
                Found = False 'Just in case of exception.
            End Try
            If Found Then
                'El puerto está siendo controlado desde el gasímetro manual de O2
            Else
                'El puerto PUEDE SER ABIERTO
                coms = False

                Port = New SerialComPort(manual)
                ' CheckComport runs the echo check and opens the port; only a port that opened is
                ' probed for gauges.
                result = Await CheckComport(Port)
                If result Then
                    max = DepthMeters.Count - 1
                    ' Every meter index, active or not, advances progress, so the step count is
                    ' ports times meters, matching the increment.
                    For j = 0 To max
                        If DepthMeters(j).isActive Then
                            ' A gauge that answers on more than one port ends bound to the last
                            ' one probed, because CheckPresence overwrites its Port.
                            result = Await CheckPresence(Port, DepthMeters(j))
                            If result = True Then
                                coms = True
                            End If
                        End If
                        Percent += increment
                        UpdateProgressBar(Percent)
                    Next
                    ' The port is kept open only if some gauge answered on it; otherwise it is
                    ' closed and dropped.
                    If coms = True Then
                        ComPorts.Add(Port)
                    Else
                        'Close the serial Port
                        Await CloseComport(Port)
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Captures a zero reading for each active, reachable meter that is not yet zero-locked, then
    ''' shows and logs it.
    ''' </summary>
    Private Async Function SetZeroAnalyzers() As Task
        Dim index As Integer
        Dim max As Integer
        Dim DepthMeter As DepthMeter

        max = DepthMeters.Count - 1
        For index = 0 To max
            DepthMeter = DepthMeters.Item(index)
            If DepthMeter.isActive Then
                ' CheckZero sets ZeroLocked and nothing in this module clears it, so later scans
                ' keep the first zero captured.
                If Await CheckPresence(DepthMeter) And Not DepthMeter.ZeroLocked Then
                    Dim log As String
                    Await CheckZero(DepthMeter)
                    ' The captured zero, formatted with YM.PressureFormat, goes to the Text of the
                    ' options entry at this meter's DeviceIndex.
                    B.b.C().UC_OptionsDepth.Devices(DepthMeter.DeviceIndex).c().Text = DepthMeter.InitialPressure.ToString(YM.PressureFormat)
                    log = YM.ZeroLogDevice
                    log &= DepthMeter.DeviceAddress.ToString()
                    ' The log line is ZeroLogDevice, the address, ZeroLogPressure and the
                    ' formatted pressure, in that order.
                    log = log & YM.ZeroLogPressure & DepthMeter.InitialPressure.ToString(YM.PressureFormat)
                    B.b.C().LogStringComment(YM.Mv, log)
                    B.b.F().AddLog(log)
                End If
            End If
        Next
    End Function

    Private Function CheckComport(ByVal port As SerialComPort) As Task(Of Boolean)
        ' Serial work runs on the thread pool so the awaiting UI thread is not blocked; the result
        ' is what openComport returns.
        Return Task.Run(Function()
                            port.checkEcho()
                            If port.openComport() Then
                                Return True
                            Else
                                Return False
                            End If
                        End Function)
    End Function

    Private Function CloseComport(ByVal port As SerialComPort) As Task
        Return Task.Run(Sub()
                            If port.ComportOpen Then port.closeComport()
                        End Sub)
    End Function

    Public Function CloseComports() As Task
        Return Task.Run(Sub()
                            Try
                                ' Walking backwards keeps RemoveAt from shifting entries not yet
                                ' visited; an exception ends the loop and leaves the remaining
                                ' entries in the list.
                                For i As Integer = ComPorts.Count - 1 To 0 Step -1
                                    If ComPorts.Item(i).ComportOpen Then ComPorts.Item(i).closeComport()
                                    ComPorts.RemoveAt(i)
                                Next
                            Catch ex As Exception
                            End Try
                        End Sub)
    End Function

    Private Async Function findDevices() As Task
        Dim find As Boolean = False
        Dim reopen As Boolean = False
        Dim max As Integer
        Dim j As Integer
        Dim DepthMeter As DepthMeter
        'Para cada dispositivo compruebo si está perdido o si su puerto está cerrado
        max = DepthMeters.Count - 1
        For j = 0 To max
            DepthMeter = DepthMeters(j)
            If DepthMeter.DeviceLost <> 0 Then find = True
            If DepthMeter.Port IsNot Nothing Then
                If DepthMeter.Port.ComportOpen = False Then reopen = True
            End If
        Next j
        ' A closed port triggers a full rescan without a progress bar, which also rebinds lost
        ' gauges; otherwise only lost gauges are probed.
        If reopen Then
            Await DetectDevices(Nothing)
        ElseIf find Then
            Await findAllDevices()
        End If
    End Function

    Private Async Function findAllDevices() As Task
        'No way to manage lost devices in multithreaded process. Better leave it to monothread.
        Dim DepthMeter As DepthMeter
        For i As Integer = 0 To DepthMeters.Count - 1
            DepthMeter = DepthMeters(i)
            ' Only meters that are both lost and active are probed; clearing DeviceLost makes
            ' ReadDevices read them again from the next tick.
            If DepthMeter.DeviceLost And DepthMeter.isActive Then
                If Await CheckPresence(DepthMeter) Then
                    DepthMeter.DeviceLost = 0
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Probes one gauge address on a candidate port; any exception from F48 counts as absence, and
    ''' success binds the meter to this port and clears its lost state.
    ''' </summary>
    Private Function CheckPresence(ByVal Port As SerialComPort, ByVal DepthMeter As DepthMeter) As Task(Of Boolean)
        'Encontré un dispositivo 
        Return Task.Run(Of Boolean)(Function()
                                        Try
                                            Port.F48(DepthMeter.DeviceAddress)
                                            DepthMeter.Port = Port
                                            DepthMeter.DeviceLost = 0
                                            Return True
                                        Catch ex As Exception
                                            Return False
                                        End Try
                                    End Function)
    End Function

    ''' <summary>
    ''' Probes on the meter's own port; with no port bound, the Nothing dereference throws inside
    ''' the Try and the result is False.
    ''' </summary>
    Private Function CheckPresence(ByVal DepthMeter As DepthMeter) As Task(Of Boolean)
        Return Task.Run(Of Boolean)(Function()
                                        Try
                                            DepthMeter.Port.F48(DepthMeter.DeviceAddress)
                                            DepthMeter.DeviceLost = 0
                                            Return True
                                        Catch ex As Exception
                                            Return False
                                        End Try
                                    End Function)
    End Function

    ''' <summary>
    ''' A failed read stores 1 as the zero, and ZeroLocked is set in either case, so the zero is not
    ''' retried.
    ''' </summary>
    Private Function CheckZero(ByVal DepthMeter As DepthMeter) As Task
        Return Task.Run(Sub()
                            Try
                                DepthMeter.InitialPressure = DepthMeter.Port.F73(DepthMeter.DeviceAddress, 1)
                            Catch ex As Exception
                                DepthMeter.InitialPressure = 1
                            End Try
                            DepthMeter.ZeroLocked = True
                        End Sub)
    End Function
    ''' <summary>
    ''' Reads channel 1 as pressure; 0 doubles as the failure value, and ReadDevices treats any 0 as
    ''' a failed read.
    ''' </summary>
    Private Function CheckActualPressure(ByVal DepthMeter As DepthMeter) As Task(Of Double)
        Return Task.Run(Of Double)(Function()
                                       Try
                                           Return DepthMeter.Port.F73(DepthMeter.DeviceAddress, 1)
                                       Catch ex As Exception
                                           Return 0
                                       End Try
                                   End Function)
    End Function

    ''' <summary>
    ''' Reads channel 4 as temperature, with the same 0-on-failure rule as pressure.
    ''' </summary>
    Private Function CheckActualTemperature(ByVal DepthMeter As DepthMeter) As Task(Of Double)
        Return Task.Run(Of Double)(Function()
                                       Try
                                           Return DepthMeter.Port.F73(DepthMeter.DeviceAddress, 4)
                                       Catch ex As Exception
                                           Return 0
                                       End Try
                                   End Function)
    End Function

    ''' <summary>
    ''' Reading comes before recovery, so a gauge recovered by findDevices is read from the next
    ''' tick on.
    ''' </summary>
    Public Async Sub RefreshData()
        If Detecting = False Then
            'Para cada dispositivo activo actualizo presión, temperatura y timeout.
            Await ReadDevices()
            'Detecto nuevos componentes
            Try
                Await findDevices()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Async Function ReadDevices() As Task
        Dim index As Integer
        Dim max As Integer
        Dim DepthMeter As DepthMeter

        'Modificado el cálculo del calado y la velocidad de progresión para reflejar más filtro
        ' En 1/2 seg Presión y Profundidad: 0,25*5+0,50*4+0,75*3+2*1x+4x+5x=15x
        ' el x final resulta de la suma de fracciones y al despejar se ve que x=(5*Medida Última+4*Anterior+3*3ª+2*2ª+1ª)/15
        max = DepthMeters.Count - 1
        For index = 0 To max

            DepthMeter = DepthMeters.Item(index)
            ' A meter is read only when bound to a port, not lost and active, and then only if
            ' that port is open.
            If DepthMeter.Port IsNot Nothing And DepthMeter.DeviceLost = 0 And DepthMeter.isActive Then
                If DepthMeter.Port.ComportOpen Then
                    Dim Error0 As Boolean = False
                    Dim pressure, temperature As Double

                    pressure = Await CheckActualPressure(DepthMeter)
                    temperature = Await CheckActualTemperature(DepthMeter)

                    ' One retry follows a presence probe before the read counts as failed.
                    If pressure = 0 Or temperature = 0 Then
                        'Check presence
                        Await CheckPresence(DepthMeter)
                        pressure = Await CheckActualPressure(DepthMeter)
                        temperature = Await CheckActualTemperature(DepthMeter)
                        If pressure = 0 Or temperature = 0 Then
                            Error0 = True
                        End If
                    End If

                    If Error0 = False Then
                        DepthMeter.rawPressure = pressure
                        DepthMeter.rawTemperature = temperature
                        refreshdepths(index)
                        DepthMeter.ReadErrors = 0
                    Else
                        ' Success resets ReadErrors, so it counts consecutive failed ticks; the
                        ' sixth one in a row (above 5) marks the meter lost and raises DiveError
                        ' with its index, about six seconds at one tick per second.
                        DepthMeter.ReadErrors += 1
                        If DepthMeter.ReadErrors > 5 Then
                            DepthMeter.ReadErrors = 0
                            DepthMeter.DeviceLost = True
                            Dim ea As New DiveErrorEventArgs(index)
                            RaiseEvent DiveError(ea)
                        End If
                    End If
                End If
            End If
        Next
    End Function

    Private Sub refreshdepths(ByVal index As Integer)

        Dim DepthMeter As DepthMeter

        DepthMeter = DepthMeters.Item(index)
        Dim pressure As Double
        ' Depth is (raw minus zero) times the factor: raw 2.0 with zero 1.0 in FSW gives (2.0 -
        ' 1.0) × 32.6336 = 32.6336.
        pressure = (DepthMeter.rawPressure * DepthFactor)
        If DepthMeter.CustomZero Then
            pressure = pressure - (DepthMeter.CustomZeroValue * DepthFactor)
        Else
            pressure = pressure - (DepthMeter.InitialPressure * DepthFactor)
        End If
        Dim speed As Double
        Dim e As NewDiveDataEventArgs

        'Trying to avoid jumps.
        'calculo el calado y la velocidad con filtros
        For i As Integer = 0 To 3
            DepthMeter.Depthmeasures(i) = DepthMeter.Depthmeasures(i + 1)
        Next
        DepthMeter.Depthmeasures(4) = pressure
        'En 1/2 seg -
        ' Presión: 0,25*5+0,50*4+0,75*3+2*1x+4x+5x=15x el x final resulta de la suma de fracciones y al despejar se ve que x=(5*Medida Última+4*Anterior+3*3ª+2*2ª+1ª)/15
        DepthMeter.ActualDepth = ((5 * DepthMeter.Depthmeasures(4)) + (4 * DepthMeter.Depthmeasures(3)) + (3 * DepthMeter.Depthmeasures(2)) + (2 * DepthMeter.Depthmeasures(1)) + DepthMeter.Depthmeasures(0)) / 15
        ' (3·newest − 4·previous + one before) is twice the per-sample slope; with one-second
        ' samples, times 30 gives units per minute: depths 10, 11, 12 give (36 − 44 + 10) × 30 =
        ' 60.
        speed = ((3 * DepthMeter.Depthmeasures(4)) - (4 * DepthMeter.Depthmeasures(3)) + DepthMeter.Depthmeasures(2)) * 30
        For i As Integer = 0 To 3
            DepthMeter.Speedmeasures(i) = DepthMeter.Speedmeasures(i + 1)
        Next
        DepthMeter.Speedmeasures(4) = speed
        ' The speed is smoothed with the same 5-to-1 weighting as depth, in its own five-sample
        ' window.
        DepthMeter.ActualSpeed = ((5 * DepthMeter.Speedmeasures(4)) + (4 * DepthMeter.Speedmeasures(3)) + (3 * DepthMeter.Speedmeasures(2)) + (2 * DepthMeter.Speedmeasures(1)) + DepthMeter.Speedmeasures(0)) / 15
        If TemperatureUnits = TemperatureUnit.F Then
            ' The formula converts Celsius to Fahrenheit, so rawTemperature is taken as Celsius
            ' and passed through unchanged otherwise.
            DepthMeter.ActualTemperature = (DepthMeter.rawTemperature * 1.8) + 32
        Else
            DepthMeter.ActualTemperature = DepthMeter.rawTemperature
        End If
        ' The event carries the raw, unconverted pressure next to the converted temperature, depth
        ' and speed.
        e = New NewDiveDataEventArgs(index, DepthMeter.rawPressure, DepthMeter.ActualTemperature, DepthMeter.ActualDepth, DepthMeter.ActualSpeed)
        RaiseEvent NewDiveDate(e)
    End Sub

End Module

End Namespace
