' Manages a page of gas analyser sensors. It adds and removes sensor displays both on this page
' and in Data_Page's matching display list, saves and restores each sensor's name and serial
' through the system config file, scans serial ports to bind sensors to the port that reports
' their serial, and polls those ports on a timer. Init must run first to wire the timer and load
' saved sensors. AutoConfigPorts then stops polling, closes GasComports, rescans and restarts the
' timer, and the shared portstartbusy flag makes TickTock skip ticks while a scan runs. Every
' parsed reading, or a device-lost placeholder, goes through SDAAutoResolution, which refreshes
' both displays and appends a log line, and is then raised as NewSDADataEvent.
Imports System.Text
Imports System.Threading
Imports System.Timers

Public Class UC_GasPage

    Sub New()
        InitializeComponent()
    End Sub

    Public Sub Init()
        ' TimeSpan(days, hours, minutes, seconds, milliseconds) gives a 1.5 second poll. The timer
        ' is only started at the end of AutoConfigPorts, so no polling happens until a port scan
        ' has run.
        GasReadTimer.Interval = New TimeSpan(0, 0, 0, 0, 1500)
        ' Each call adds one more Tick handler, so calling Init a second time would run TickTock
        ' twice per tick.
        AddHandler GasReadTimer.Tick, Sub()
                                          TickTock()
                                      End Sub
        LoadAnalyserparams()

    End Sub

    Private gasevent As Boolean

#Region "Gas Ports"
    ''' <summary>
    ''' Holds only the ports that answered during a scan and are left open for TickTock to read.
    ''' ClosePorts empties it.
    ''' </summary>
    Public GasComports As New List(Of SerialComPort)
    ''' <summary>
    ''' Set by AutoConfigPorts and cleared at the end of StartPortCapture on both its success and
    ''' exception paths. TickTock returns at once while it is set.
    ''' </summary>
    Private portstartbusy As Boolean
#End Region

    Public Event NewSDADataEvent As NewSDADataEventHandler

#Region "GasAnalyser Devices"
    Public GasSensors As New List(Of GasSensor)
    Private GasReadTimer As Windows.Threading.DispatcherTimer = New Windows.Threading.DispatcherTimer
    ''' <summary>
    ''' Selects the protocol. When True, each sensor is queried by its serial with
    ''' SatSystem_ReadCommand and the reply is parsed by ReadSDA_Sat. When False, streamed lines are
    ''' read with SDA_read and parsed by ReadSDA.
    ''' </summary>
    Public SatSystems As Boolean = False

    ''' <summary>
    ''' Pushes the licence flag to every sensor, to its display on this page and to every Data_Page
    ''' display, so existing controls switch mode along with new ones.
    ''' </summary>
    Public Sub UpdateLicense(satsystemlicense As Boolean)
        SatSystems = satsystemlicense
        For i = 0 To GasSensors.Count - 1
            GasSensors(i).GasDisplay.UpdateLicense(SatSystems)
            GasSensors(i).UpdateLicense(SatSystems)
        Next
        For i = 0 To My.Forms.Data_Page.SDA_DataDisplay.Count - 1
            My.Forms.Data_Page.SDA_DataDisplay(i).UpdateLicense(SatSystems)
        Next
    End Sub
    ''' <summary>
    ''' Record layout: this type's name, then one entry per sensor made of the sensor type name,
    ''' name text and serial text joined by Vsp, with each piece ended by VBsplitkey.
    ''' InitGasAnalyserParameters reads the same layout back. A sensor whose fields throw is left
    ''' out of the record.
    ''' </summary>
    Public Function SaveGasAnalyserParameters() As String
        Dim str As New StringBuilder
        str.Append(Me.GetType.ToString)
        str.Append(VBsplitkey)
        Try
            For i = 0 To GasSensors.Count - 1
                Try
                    str.Append(GasSensors(i).GetType.ToString)
                    str.Append(Vsp)
                    str.Append(GasSensors(i).GasDisplay.nametext.Text)
                    str.Append(Vsp)
                    str.Append(GasSensors(i).GasDisplay.serialtext.Text)
                    str.Append(VBsplitkey)
                Catch ex As Exception

                End Try

            Next
        Catch ex As Exception

        End Try

        Return str.ToString()
    End Function
    ''' <summary>
    ''' Index 0 holds the page type name, so parsing starts at 1, and only entries whose first field
    ''' is the GasSensor type name create a sensor. count starts at 0 and indexes the sensors as
    ''' they are appended, so it assumes GasSensors and Data_Page.SDA_DataDisplay are empty when
    ''' this runs. Any exception stops the loop and keeps the sensors added so far.
    ''' </summary>
    Public Sub InitGasAnalyserParameters(Params As String)
        Dim AllParams() = Split(Params, VBsplitkey)
        Dim count As Integer = 0
        Try
            count = 0
            For i = 1 To AllParams.Length - 1
                Dim parts() = Split(AllParams(i), Vsp)
                If parts(0) = GetType(GasSensor).ToString Then
                    Add_GasAnalyser()
                    GasSensors(count).GasDisplay.nametext.Text = parts(1)
                    GasSensors(count).GasDisplay.serialtext.Text = parts(2)
                    My.Forms.Data_Page.SDA_DataDisplay(count).nametext.Text = parts(1)
                    My.Forms.Data_Page.SDA_DataDisplay(count).serialtext.Text = parts(2)
                    count += 1
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each line of the config file is split on VBsplitkey, and a line whose first field equals
    ''' this type's name is handed over whole to InitGasAnalyserParameters. If the file is missing
    ''' nothing is loaded, and read errors are swallowed.
    ''' </summary>
    Private Sub LoadAnalyserparams()
        Dim fileloc As String = My.Forms.Form_MainDev.FolderSystemData & ajd.alo.kV() & My.Forms.Form1.filesystemconfig ' System Config file
        Try
            If System.IO.File.Exists(fileloc) Then
                Dim sysparams() = Split(My.Computer.FileSystem.ReadAllText(fileloc, System.Text.Encoding.Default), Environment.NewLine)
                For i = 0 To sysparams.GetUpperBound(0) ' Validate System Config file
                    Dim pms() As String = Split(sysparams(i), VBsplitkey)
                    Dim strPMSType As String = pms(0)
                    If strPMSType = Me.GetType.ToString Then
                        InitGasAnalyserParameters(sysparams(i))
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub B_ConfigPorts_Click(sender As Object, e As EventArgs) Handles B_ConfigPorts.Click
        AutoConfigPorts()
    End Sub

    ''' <summary>
    '''     This procedure closes any open ports and scans the system for and potential active ports on the gas analyser COM ports
    ''' </summary>
    ''' <remarks></remarks>
    Public Async Sub AutoConfigPorts()
        ' An Async Sub returns to the caller at its first Await, so a second click during a scan
        ' reaches this guard and leaves.
        If portstartbusy Then Exit Sub
        portstartbusy = True
        GasReadTimer.Stop() 'Suspend routine datacapture timer
        ' Awaited so the old ports are closed and removed from GasComports before the rescan adds
        ' new ones.
        Await ClosePorts()
        ProgressBar1.Visible = True
        My.Forms.Data_Page.ProgressBar1.Visible = True
        ' 5 is the same starting value that StartPortCapture uses for its own progress counter.
        SetProgress(5)
        Await StartPortCapture()
        GasReadTimer.Start()

    End Sub

#Region "Read Data From Device"

    ''' <summary>
    ''' Each system port that is not already in AllSerialComPorts is opened and probed. A port that
    ''' returns at least one valid reading is kept in GasComports and bound to the sensors whose
    ''' serial matches; any other port is closed. Afterwards, every sensor left without an open port
    ''' gets a device-lost reading.
    ''' </summary>
    Public Async Function StartPortCapture() As Task
        Try
            Dim portstartbusy_Timeout As TimeSpan
            Dim rxed As Boolean = False
            Dim Ports() As String
            Dim val As Integer = 5
            Dim tpc As Integer = 0
            portstartbusy_Timeout = Now.Subtract(Now)
            Dim starttime As Date = Now
            Try
                If IO.Ports.SerialPort.GetPortNames.Length > 0 Then
                    ' Splits the remaining 95 percent of progress evenly across ports. With 4
                    ' ports tpc = Floor(95/4) = 23, so progress moves 5, 28, 51, 74, 97 and then
                    ' jumps to 100 at the end.
                    tpc = Math.Floor(95 / IO.Ports.SerialPort.GetPortNames.Length)
                Else
                    tpc = 0
                End If
            Catch ex As Exception

            End Try

            Ports = IO.Ports.SerialPort.GetPortNames
            For Each pname As String In Ports
                Dim PortAlreadyCreated As Boolean = False
                Dim port As SerialComPort = Nothing
                'check if port is already assigned a sensor
                Try
                    For c As Integer = 0 To AllSerialComPorts.Count - 1
                        If AllSerialComPorts(c).PortName = pname Then
                            PortAlreadyCreated = True
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try
                Try
                    If Not PortAlreadyCreated Then
                        port = New SerialComPort(pname)
                        port.openComport()
                        ' The start time and the elapsed span are reset for every port, so each
                        ' port gets its own listening window.
                        starttime = Now
                        portstartbusy_Timeout = Now.Subtract(Now) ' just for the sake of the nested loop to have a start value
                        rxed = False
                        If SatSystems Then
                            ' One command is sent per configured sensor. When ReadSDA_Sat returns
                            ' Nothing, reading SDAArg.Serial throws and the catch just moves on to
                            ' the next sensor. A single port can end up bound to several sensors.
                            For GasSensorsCount = 0 To GasSensors.Count - 1 ' Cycle throu all the GasSensors to find the first connected physical sensor
                                Dim GSerialText As String = GasSensors(GasSensorsCount).GasDisplay.serialtext.Text
                                Dim Trx As String
                                Dim SDAArg As NewSDADataEventArgs
                                Try
                                    Trx = port.SatSystem_ReadCommand(GSerialText)
                                    SDAArg = ReadSDA_Sat(Trx)
                                    If GasSensors(GasSensorsCount).GasDisplay.serialtext.Text = SDAArg.Serial Then
                                        GasSensors(GasSensorsCount).COMPort = port
                                        rxed = True
                                    End If
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            ' The elapsed time is measured before each 1.5 s delay. Reads
                            ' therefore happen at about 0, 1.5, 3.0 and 4.5 s, and the loop ends
                            ' once elapsed reaches 4500 ms, unless a valid line arrives earlier.
                            While portstartbusy_Timeout.TotalMilliseconds < 4500
                                Dim trx() As NewSDADataEventArgs = ReadSDA(port.SDA_read)
                                For s As Integer = 0 To trx.Length - 1
                                    If trx(s) Is Nothing = False Then
                                        ' Any valid line marks the port as live, even if its
                                        ' serial matches no configured sensor.
                                        rxed = True
                                        For GasSensorsCount = 0 To GasSensors.Count - 1
                                            If GasSensors(GasSensorsCount).GasDisplay.serialtext.Text = trx(s).Serial Then
                                                GasSensors(GasSensorsCount).COMPort = port
                                            End If
                                        Next
                                        ' Only the serial of this first valid line is matched
                                        ' before the listening loop ends.
                                        Exit While
                                    End If
                                Next
                                portstartbusy_Timeout = Now.Subtract(starttime)
                                Await Task.Delay(1500)
                            End While
                        End If

                        ' Ports that answered stay open for TickTock, and silent ports are closed
                        ' straight away.
                        If rxed Then
                            GasComports.Add(port)

                        Else
                            port.closeComport()
                        End If
                    End If
                    val += tpc
                    SetProgress(val)
                Catch ex As Exception
                    Try
                        ' Closes a port that failed midway unless it was already kept in
                        ' GasComports.
                        If port IsNot Nothing AndAlso Not GasComports.Contains(port) Then port.closeComport()
                    Catch ex2 As Exception
                    End Try
                End Try
            Next

            ' Sensors with no open port are reported as lost right after the scan, so both
            ' displays and the log show it.
            For i = 0 To GasSensors.Count - 1
                If GasSensors(i).COMPort Is Nothing OrElse Not GasSensors(i).COMPort.ComportOpen Then
                    Dim df As New NewSDADataEventArgs(GasSensors(i).GasDisplay.serialtext.Text, 0, 0, Nothing, Nothing, Nothing, Nothing, DeviceLostStr)
                    SDAAutoResolution(GasSensors(i), df)
                    RaiseEvent NewSDADataEvent(GasSensors(i), df)
                End If
            Next i
            SetProgress(100)
            ' Clears the guard so TickTock resumes on the next tick.
            portstartbusy = False
        Catch ex As Exception
            portstartbusy = False
        End Try
    End Function

    Public Function ClosePorts() As Task
        ' Runs on a thread-pool thread. It walks backwards so RemoveAt does not shift entries that
        ' are still to be visited. An exception ends the loop, and the entries not yet reached
        ' stay in the list.
        Return Task.Run(Sub()
                            Try
                                For i = GasComports.Count - 1 To 0 Step -1
                                    If GasComports(i).ComportOpen Then
                                        GasComports(i).closeComport()
                                    End If
                                    GasComports.RemoveAt(i)
                                Next
                            Catch ex As Exception

                            End Try
                        End Sub)
    End Function

    Private Sub SetProgress(value As Integer)
        Try
            ' 100 marks a finished scan, so the bars on both pages are hidden instead of
            ' refreshed.
            If value = 100 Then
                ProgressBar1.Value = 100
                ProgressBar1.Visible = False
                My.Forms.Data_Page.ProgressBar1.Value = 100
                My.Forms.Data_Page.ProgressBar1.Visible = False
            Else
                ProgressBar1.Value = value
                ' Refresh repaints straight away so the bar updates between port probes.
                ProgressBar1.Refresh()
                My.Forms.Data_Page.ProgressBar1.Value = value
                My.Forms.Data_Page.ProgressBar1.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns one entry per received line, in the same order, with Nothing for any line that fails
    ''' a check. Expected fields after splitting on VBsplitkey: 0 is the date in SDADateFormat, 1 is
    ''' the time as HH:mm:ss, 2 is the status, 3 is the unit, 4 is the value and the last field is
    ''' the serial. The second-channel fields stay at their defaults because this format carries one
    ''' value.
    ''' </summary>
    Private Function ReadSDA(rxdata As String) As NewSDADataEventArgs()
        Dim lines() As String
        Dim parts() As String
        Dim Unit1 As String = ""
        Dim Data1 As Double = 0
        Dim DataStr1 As String = ""
        Dim Unit2 As String = ""
        Dim Data2 As Double = 0
        Dim DataStr2 As String = ""
        Dim Serial As String = ""
        Dim Status As String = ""
        Dim results() As NewSDADataEventArgs
        Try
            If rxdata.Contains(Environment.NewLine) Then
                lines = Split(rxdata, Environment.NewLine)
                ' results has the same length as lines, so callers can use one index for both.
                ReDim results(lines.Length - 1)
                For r = 0 To lines.Length - 1
                    results(r) = Nothing
                Next
            Else
                ReDim lines(0)
                lines(0) = rxdata
                ReDim results(0)
                results(0) = Nothing
            End If
        Catch ex As Exception
            ReDim lines(0)
            lines(0) = ""
            ReDim results(0)
            results(0) = Nothing
        End Try

        For x = 0 To lines.Length - 1
            Try
                Dim sdate, stime As Date
                Try
                    Dim yearstr As String = Now.Year.ToString & ""
                    ' Drops any text before the first occurrence of the current year, such as the
                    ' end of a partial line. If the year is absent, IndexOf gives -1, Substring
                    ' throws, and the line is kept unchanged.
                    lines(x) = lines(x).Substring(lines(x).IndexOf(yearstr))
                Catch ex As Exception

                End Try
                parts = Split(lines(x), VBsplitkey)
                ' A date or time that does not parse throws, and that line's result stays Nothing.
                sdate = Date.ParseExact(parts(0), SDADateFormat, Globalization.DateTimeFormatInfo.InvariantInfo)
                stime = Date.ParseExact(parts(1), "HH:mm:ss", Globalization.DateTimeFormatInfo.InvariantInfo)
                Dim timestamp As New Date(sdate.Year, sdate.Month, sdate.Day, stime.Hour, stime.Minute, stime.Second)
                ' The status must match one of two accepted values, with LANG.GetStrEY compared
                ' case-insensitively; any other status rejects the line.
                If parts(2).ToLower = LCase(LANG.GetStrEY) Or parts(2).ToLower = "" Then
                    Status = parts(2)
                Else
                    Throw New Exception
                End If
                Unit1 = parts(3)
                If parts(parts.Length - 1).Substring(0, 3).ToLower.Contains("") Then
                    ' The serial must be 7 to 9 characters long, so an 8-character serial is
                    ' accepted and a 10-character one is rejected.
                    If parts(parts.Length - 1).Length >= 7 And parts(parts.Length - 1).Length <= 9 Then
                        Serial = parts(parts.Length - 1)
                    Else
                        Throw New Exception
                    End If
                Else
                    Throw New Exception
                End If
                Try
                    DataStr1 = parts(4)
                    ' If the plain parse fails, Vs is replaced by VBsplitkey and the value is
                    ' parsed again. If that also fails, the value stays 0.
                    Data1 = Double.Parse(parts(4))
                Catch ex As Exception
                    Data1 = 0
                    Try
                        Dim fixedstr As String = ""
                        If parts(4).Contains(Vs) Then
                            fixedstr = parts(4).Replace(Vs, VBsplitkey)
                        End If
                        DataStr1 = fixedstr
                        Data1 = Double.Parse(fixedstr)
                    Catch ex2 As Exception
                        DataStr1 = ""
                        Data1 = 0
                    End Try
                End Try
                ' A value of 0 rejects the line, which also discards a genuine reading of exactly
                ' zero.
                If Data1 = 0 Then
                    Throw New Exception
                End If
                results(x) = New NewSDADataEventArgs(Serial, Data1, Data2, DataStr1, DataStr2, Unit1, Unit2, Status)
            Catch ex As Exception

            End Try
        Next
        Return results
    End Function

    ''' <summary>
    ''' Parses a single query reply. Field 1 is the status, field 0 is one leading character
    ''' followed by the serial in hex, and fields 2 and 3 each hold "value unit" separated by a
    ''' space. Any failed check returns Nothing.
    ''' </summary>
    Private Function ReadSDA_Sat(rxdata As String) As NewSDADataEventArgs
        Dim parts() As String
        Dim Unit1 As String = ""
        Dim Data1 As Double = 0
        Dim DataStr1 As String = ""
        Dim Unit2 As String = ""
        Dim Data2 As Double = 0
        Dim DataStr2 As String = ""
        Dim Serial As String = ""
        Dim Status As String = ""
        Dim result As NewSDADataEventArgs
        Try
            parts = Split(rxdata, VBsplitkey)
            If parts(1).ToLower = LCase(LANG.GetStrEY) Then
                Status = parts(1)
            Else
                Throw New Exception
            End If
            If parts(0).Contains("") Then
                ' Drops the first character and converts the rest from hex to decimal text, so a
                ' field whose remainder is "1A" gives serial "26". That decimal text is what gets
                ' compared with each sensor's serial text.
                Serial = Convert.ToInt32(parts(0).Remove(0, 1), 16).ToString
            Else
                Throw New Exception
            End If
            Try
                ' A field that has no space in it makes values1(1) throw, and the whole reply is
                ' rejected.
                Dim values1() As String = Split(parts(2), " ")
                Unit1 = values1(1)
                DataStr1 = values1(0)
                Data1 = ConvertTextToDouble(values1(0))
            Catch ex As Exception
                Throw New Exception
            End Try
            Try
                Dim values2() As String = Split(parts(3), " ")
                Unit2 = values2(1)
                DataStr2 = values2(0)
                Data2 = ConvertTextToDouble(values2(0))
            Catch ex As Exception
                Throw New Exception
            End Try
            result = New NewSDADataEventArgs(Serial, Data1, Data2, DataStr1, DataStr2, Unit1, Unit2, Status)
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function


#End Region

   
    ''' <summary>
    '''     Read date source from gassensor then update display and collect tracking data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TickTock()
        ' Runs on the UI thread at each timer tick. In query mode each bound sensor is asked for a
        ' reading. In stream mode each open port is read once and its lines are dispatched to the
        ' sensors bound to that port. A failed or missing reading reports the sensor as lost only
        ' once, and the DeviceLost flag holds that state until a good reading clears it.
        Try

            If portstartbusy Then Exit Sub 'If the port scan is running then exit function

            If SatSystems Then
                For x = 0 To GasSensors.Count - 1
                    Dim cmdtext As String = GasSensors(x).GasDisplay.serialtext.Text
                    ' Sensors without a bound port are skipped completely, so they get no lost
                    ' report here either.
                    If GasSensors(x).COMPort Is Nothing = False Then
                        Dim Sdaargs As NewSDADataEventArgs
                        Try
                            Dim Trx As String = GasSensors(x).COMPort.SatSystem_ReadCommand(cmdtext)
                            Sdaargs = ReadSDA_Sat(Trx)
                            If Sdaargs Is Nothing = False Then
                                SDAAutoResolution(GasSensors(x), Sdaargs)
                                RaiseEvent NewSDADataEvent(GasSensors(x), Sdaargs)
                                GasSensors(x).DeviceLost = False
                            Else
                                Throw New Exception
                            End If
                        Catch ex As Exception
                            ' The lost placeholder is emitted only when a sensor changes from
                            ' found to lost, so the displays and log are not written again on
                            ' every failing tick.
                            If GasSensors(x).DeviceLost = False Then
                                Dim sdaarg As New NewSDADataEventArgs(GasSensors(x).GasDisplay.serialtext.Text, 0, 0, Nothing, Nothing, Nothing, Nothing, DeviceLostStr)
                                SDAAutoResolution(GasSensors(x), sdaarg)
                                RaiseEvent NewSDADataEvent(GasSensors(x), sdaarg)
                                GasSensors(x).DeviceLost = True
                            End If
                        End Try
                    End If
                Next
            Else
                For cp = 0 To GasComports.Count - 1 'cycle through all opened ports and get data source from the ports
                    If GasComports(cp).ComportOpen Then 'process only opened ports
                        ' The port is read once, and the same parsed array is matched against
                        ' every sensor bound to it.
                        Dim trx() As NewSDADataEventArgs = ReadSDA(GasComports(cp).SDA_read) ' read data source from opened port
                        For GasSensorsCount = 0 To GasSensors.Count - 1 'Cycle through all sensors to find sensors that are connected to this COMPort
                            If GasSensors(GasSensorsCount).COMPort Is GasComports(cp) Then 'if sensor is connected to this COMPort
                                Dim readyfound As Boolean = False
                                For t = 0 To trx.Length - 1 ' Cycle through all the rx data source from this port
                                    If trx(t) Is Nothing = False Then
                                        #Region "Check if serial matches"
                                        ' Serials are compared case-insensitively, and the first
                                        ' matching line in this batch wins.
                                        If GasSensors(GasSensorsCount).GasDisplay.serialtext.Text.ToLower = trx(t).Serial.ToLower Then 'if the sensor is the same as the one
                                            readyfound = True
                                            SDAAutoResolution(GasSensors(GasSensorsCount), trx(t))

                                            RaiseEvent NewSDADataEvent(GasSensors(GasSensorsCount), trx(t))
                                            GasSensors(GasSensorsCount).DeviceLost = False
                                            Exit For
                                        End If
#End Region
                                    End If

                                Next
                                ' If no line in this read carried the sensor's serial, it is
                                ' treated the same as a failed query.
                                If readyfound = False Then
                                    If GasSensors(GasSensorsCount).DeviceLost = False Then
                                        Dim sdaarg As New NewSDADataEventArgs(GasSensors(GasSensorsCount).GasDisplay.serialtext.Text, 0, 0, Nothing, Nothing, Nothing, Nothing, DeviceLostStr)
                                        SDAAutoResolution(GasSensors(GasSensorsCount), sdaarg)
                                        RaiseEvent NewSDADataEvent(GasSensors(GasSensorsCount), sdaarg)

                                        GasSensors(GasSensorsCount).DeviceLost = True
                                    End If
                                End If
                            End If

                        Next
                    End If
                Next
            End If


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    '''     Update gassensor page data display and also update the datapage data display. 
    '''     Then do data logging operations for the gassensor
    ''' </summary>
    ''' <param name="gas">gassensor object for which data is being processed</param>
    ''' <param name="e">Data source</param>
    ''' <remarks></remarks>
    Private Sub SDAAutoResolution(gas As GasSensor, e As NewSDADataEventArgs)
        Try
            ' update gassensor page
            gas.GasDisplay.SDA_prefix.Text = e.Status
            gas.GasDisplay.sda_unit1.Text = e.Unit1
            gas.GasDisplay.sda1string.Text = e.DataStr1
            gas.GasDisplay.sda_unit2.Text = e.Unit2
            gas.GasDisplay.sda2string.Text = e.DataStr2
            ' update datapage
            For i As Integer = 0 To GasSensors.Count - 1
                ' Matched by reference to the sensor the display was created for, not by position.
                If My.Forms.Data_Page.SDA_DataDisplay(i).device Is gas Then
                    My.Forms.Data_Page.SDA_DataDisplay(i).SDA_prefix.Text = e.Status
                    My.Forms.Data_Page.SDA_DataDisplay(i).sda_unit1.Text = e.Unit1
                    My.Forms.Data_Page.SDA_DataDisplay(i).sda1string.Text = e.DataStr1
                    My.Forms.Data_Page.SDA_DataDisplay(i).sda_unit2.Text = e.Unit2
                    My.Forms.Data_Page.SDA_DataDisplay(i).sda2string.Text = e.DataStr2
                End If
            Next
        Catch ex As Exception
        End Try

        'Logging
        Try
            Dim Source1 As String
            Dim source1Measurement As String
            Dim source1Unit As String
            Dim newComment As New StringBuilder(FormatDate(Now))
            newComment.Append(VBsplitkey)
            newComment.Append(FormatTime(Now, False))
            newComment.Append(VBsplitkey)
            Source1 = e.Status
            newComment.Append(Source1)
            newComment.Append(VBsplitkey)
            source1Unit = e.Unit1
            newComment.Append(source1Unit)
            newComment.Append(VBsplitkey)
            ' Device-lost placeholders carry Nothing here, hence the check before Contains. Any
            ' VBsplitkey inside the value is turned back into Vs so the field count of the log
            ' line stays fixed, which reverses the swap done in ReadSDA.
            If e.DataStr1 IsNot Nothing AndAlso e.DataStr1.Contains(VBsplitkey) Then
                source1Measurement = e.DataStr1.Replace(VBsplitkey, Vs)
            Else
                source1Measurement = e.DataStr1
            End If
            newComment.Append(source1Measurement)
            SDALogComment(e.Serial, newComment.ToString)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    '''     store comment into logfile
    ''' </summary>
    ''' <param name="Source">logfile (uses the Source's serial name</param>
    ''' <param name="Comment">comment to save to file</param>
    ''' <remarks></remarks>
    Public Sub SDALogComment(Source As String, Comment As String)
        ' The log file path is folderdata plus the serial plus datatype, so each sensor serial
        ' gets its own file.
        Dim SpecificFile As String
        SpecificFile = My.Forms.Form1.folderdata & Source & datatype

        Dim lines = Comment
        Dim lngdesc As Integer
        lngdesc = 1
        Dim contentLine
        Dim i As Integer
        ' Rebuilds the comment with every space removed and adds a newline after the last
        ' character. "a b" becomes "ab" plus NewLine, and with a trailing space, "ab " also ends
        ' as "ab" plus NewLine.
        For i = 1 To Len(lines)
            If Mid(lines, i, 1) = " " Then
                contentLine = contentLine + Mid(lines, lngdesc, i - lngdesc)
                lngdesc = i + 1
            End If

            If i = Len(lines) Then contentLine = contentLine + Mid(lines, lngdesc, i - lngdesc + 1) + Environment.NewLine
        Next i

        Try
            ' Appends, so each call adds exactly one line to the file, and write failures are
            ' ignored.
            IO.File.AppendAllText(SpecificFile, contentLine, System.Text.Encoding.Default)
        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    '''     Creates a new gassensor object and a gassensor page (gas analyser) display object and a datapage display object. 
    '''     The display objects are linked to the sensor by a reference object.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub B_AddGasAnalyser_Click(sender As Object, e As EventArgs) Handles B_AddGasAnalyser.Click
        Add_GasAnalyser()
    End Sub
    ''' <summary>
    '''     Creates a new gassensor object and a gassensor page (gas analyser) display object and a datapage display object. 
    '''     The display objects are linked to the sensor by a reference object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Add_GasAnalyser()
        ' Creates two displays that both reference the same sensor and routes both Deleted events
        ' to GasSensorDeleted, so deleting from either page removes the sensor from both. The
        ' sensor and its Data_Page display are appended at the same moment, which keeps the two
        ' lists index-aligned.
        Dim GasSensor As New GasSensor
        GasSensor.GasDisplay = New UC_GasPageDataDisplay(GasSensor, SatSystems)
        GasSensor.GasDisplay.Dock = DockStyle.Top
        AddHandler GasSensor.GasDisplay.Deleted, AddressOf GasSensorDeleted
        Panel1.Controls.Add(GasSensor.GasDisplay)
        GasSensor.GasDisplay.BringToFront()
        GasSensors.Add(GasSensor)

        Dim SDADatDisplay As New UC_GasPageDataDisplay(GasSensor, SatSystems)

        SDADatDisplay.Dock = DockStyle.Top
        AddHandler SDADatDisplay.Deleted, AddressOf GasSensorDeleted
        My.Forms.Data_Page.R_UserData.Controls.Add(SDADatDisplay)
        SDADatDisplay.BringToFront()
        My.Forms.Data_Page.SDA_DataDisplay.Add(SDADatDisplay)

        B_AddGasAnalyser.BringToFront()
        ' Passes the whole current sensor list, not just the new sensor, to UC_Data.
        My.Forms.Form1.UC_Data.AddGasAnalysers(GasSensors)
        GasSensor.UpdateLicense(SatSystems)
    End Sub

    Private Sub GasSensorDeleted(RemoveDisplay As Object, e As GasAnalyserEventArgs)
        Try
            ' The sensor is found by reference, and its Data_Page display is removed at the same
            ' index, which relies on the two lists being kept aligned.
            Dim sensor As GasSensor = e.device
            For i As Integer = 0 To GasSensors.Count - 1
                If GasSensors(i) Is sensor Then
                    Panel1.Controls.Remove(GasSensors(i).GasDisplay)
                    GasSensors.RemoveAt(i)


                    Try
                        My.Forms.Data_Page.R_UserData.Controls.Remove(My.Forms.Data_Page.SDA_DataDisplay(i))
                        My.Forms.Data_Page.SDA_DataDisplay.RemoveAt(i)
                    Catch ex As Exception

                    End Try

                End If
            Next
        Catch ex As Exception

        End Try
        ' This runs outside the Try, so UC_Data gets the list in whatever state the removal loop
        ' left it.
        My.Forms.Form1.UC_Data.DeleteGasAnalysers(GasSensors)
    End Sub
End Class
