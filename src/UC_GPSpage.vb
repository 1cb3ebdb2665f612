' Scans serial ports for a GPS receiver, then polls it on a timer and shows the parsed position.
' StartGPS stops polling and calls Detect_GPS_Port, which tries each port for about three seconds
' until SDAtxtToGPSdataEventArgs recognizes a sentence, and keeps that port in GPS_ComPort. The
' timer, wired by Init, then calls GPS_Timer every 1.5 seconds. GPS_Timer reads the port, parses
' the text and writes the results through the private property setters, which also update the
' labels. A progress bar tracks the scan and is hidden at 100. Init must run before StartGPS, or
' the timer has no Tick handler.
Imports System.Data.SqlClient
Imports System.Management
Imports System.ComponentModel
Imports System.IO.Ports

Public Class UC_GPSpage

    ''' <summary>
    ''' Replaced by Detect_GPS_Port only when a port yields a recognized sentence; a scan that finds
    ''' nothing leaves the earlier port in place, and GPS_Timer keeps reading from it.
    ''' </summary>
    Public GPS_ComPort As SerialComPort

    ''' <summary>
    ''' A DispatcherTimer ticks on the UI thread, so GPS_Timer can set label text and colors
    ''' directly.
    ''' </summary>
    Private GPSTimer As New System.Windows.Threading.DispatcherTimer

    Private _FullGPSstring As String
    Private _Latitude As String '緯度
    Private _Longitude As String '經度


    ''' <summary>
    ''' GPS_Timer fills these before it assigns the coordinates, because the Latitude and Longitude
    ''' setters append them to the label text.
    ''' </summary>
    Private LatitudeDirection As String '緯度項 N or S
    Private LongitudeDirection As String '經度項 E or W

    Public Property Latitude As String

        Get
            ' The getter rebuilds the same composite text that the label shows: the decimal-degree
            ' string, localized text 718 and the direction letter.
            Return _Latitude & LS.opLS.GetLocalizeText(718) & LatitudeDirection
        End Get

        Private Set(value As String)
            _Latitude = value
            Lb_Latitude.Text = value & LS.opLS.GetLocalizeText(718) & LatitudeDirection
        End Set
    End Property

    Public Property Longitude As String

        Get
            Return _Longitude & LS.opLS.GetLocalizeText(718) & LongitudeDirection
        End Get

        Private Set(value As String)
            _Longitude = value
            Lb_Longitude.Text = value & LS.opLS.GetLocalizeText(718) & LongitudeDirection
        End Set
    End Property

    Public Property FullGPSstring As String

        Get
            Return _FullGPSstring
        End Get

        Private Set(value As String)
            _FullGPSstring = value
            Lb_GPSstring.Text = _FullGPSstring
        End Set
    End Property


    ''' <summary>
    ''' Sets a 1500 ms interval and attaches the tick handler. Each call attaches another handler,
    ''' so call it once, before StartGPS.
    ''' </summary>
    Public Sub Init()
        '初始化
        GPSTimer.Interval = New TimeSpan(0, 0, 0, 0, 1500)
        AddHandler GPSTimer.Tick, Sub()
                                      GPS_Timer()
                                  End Sub
    End Sub


    Private Async Sub B_StartGPS_Click(sender As Object, e As EventArgs) Handles B_StartGPS.Click
        Await StartGPS()
    End Sub

    Public Async Function StartGPS() As Task

        Try

            ' Stopping first keeps ticks from reading the current port while the scan may close or
            ' replace it.
            GPSTimer.Stop() '停止更新GPS資訊
            SetProgressBar(5)

            Await Detect_GPS_Port()

            ' Polling restarts only if some port ended up open; otherwise it stays stopped and the
            ' bar is simply hidden at 100.
            If GPS_ComPort IsNot Nothing AndAlso GPS_ComPort.ComportOpen Then

                GPSTimer.Start() '開始更新GPS資訊

            End If

            SetProgressBar(100)

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Each tick has three outcomes. If every field parsed, the panel turns green. If the sentence
    ''' was recognized but a field is missing, it turns yellow and that field keeps its earlier
    ''' value. If no sentence was recognized, it turns red. Nothing happens while no port is open.
    ''' </summary>
    Public Sub GPS_Timer()

        Dim FullDataString As GPSdataEventArgs

        Dim ex As Exception
        Dim DataIsNothing As Boolean

        Try

            '讀取GPS資料
            If GPS_ComPort IsNot Nothing AndAlso GPS_ComPort.ComportOpen Then

                Try
                    ' A failed read is treated like unrecognized text and leads to the red state
                    ' below.
                    FullDataString = SDAtxtToGPSdataEventArgs(GPS_ComPort.SDA_read())
                Catch ex
                    FullDataString = Nothing
                End Try

                If FullDataString IsNot Nothing Then
                    '如果取到資料後

                    If FullDataString.LatitudeDirection IsNot Nothing Then

                        ' Directions are stored before the coordinates because the coordinate
                        ' setters read them when building the label text.
                        LatitudeDirection = FullDataString.LatitudeDirection
                    Else
                        DataIsNothing = True

                    End If


                    If FullDataString.LongitudeDirection IsNot Nothing Then

                        LongitudeDirection = FullDataString.LongitudeDirection
                    Else
                        DataIsNothing = True
                    End If


                    If FullDataString.Latitude IsNot Nothing Then

                        Latitude = FullDataString.Latitude
                    Else
                        DataIsNothing = True

                    End If


                    If FullDataString.Longitude IsNot Nothing Then

                        Longitude = FullDataString.Longitude
                    Else
                        DataIsNothing = True

                    End If

                    ' The raw sentence is shown even when some fields failed to parse.
                    FullGPSstring = FullDataString.FullGPRMData
                    '更新所有已開啟錄影的目錄
                    For i As Integer = 0 To WindowMap.pagecount.UC_Video.Length - 1
                        WindowMap.pagecount.UC_Video(i).SetCustomText()
                    Next
                    If DataIsNothing = True Then
                        Panel2.BackColor = Color.Yellow
                        Lb_State.Text = LS.opLS.GetLocalizeText(712)

                    Else
                        Panel2.BackColor = Color.Green
                        Lb_State.Text = LS.opLS.GetLocalizeText(713)
                    End If

                Else
                    Panel2.BackColor = Color.Red
                    Lb_State.Text = LS.opLS.GetLocalizeText(714)
                    FullGPSstring = LS.opLS.GetLocalizeText(715)
                End If

            End If
        Catch ex

        End Try


    End Sub

    ''' <summary>
    ''' For each port name, opens the port and tries a read about once a second until three seconds
    ''' have passed. The first port that yields a recognized sentence becomes GPS_ComPort and ends
    ''' the scan; every other port is closed. An exception on one port skips to the next port.
    ''' </summary>
    Public Async Function Detect_GPS_Port() As Task


        Dim MyComport As SerialComPort
        Dim Portname As String
        Dim PortFill As Integer    '進度條用填補值
        Dim PortsCount As Integer '進度條用每次遞增的值
        Dim ScanStartTime As DateTime
        Dim DetectDataIsSuccessful As Boolean
        Dim TimeSpan As TimeSpan

        Try

            DetectDataIsSuccessful = False
            PortFill = 5
            PortsCount = 0

            TimeSpan = Now.Subtract(Now)

            ScanStartTime = Now
            '掃描Com Port
            Try
                If SerialPort.GetPortNames().Length > 0 Then
                    ' The step shares the 95 points left after the starting 5 among about four
                    ' failed reads per port. For example, 2 ports give Floor(95 / 2 / 4) =
                    ' Floor(11.875) = 11.
                    PortsCount = Math.Floor(95 / SerialPort.GetPortNames().Length / 4)
                Else
                    PortsCount = 0
                End If
            Catch ex As Exception

            End Try

            For Each Portname In SerialPort.GetPortNames()

                Try

                    MyComport = New SerialComPort(Portname)

                    MyComport.openComport()

                    ' Elapsed time restarts here, so each port gets its own three-second window.
                    ScanStartTime = Now

                    TimeSpan = Now.Subtract(Now)

                    'Read 3s
                    DetectDataIsSuccessful = False
                    ' Reads happen near 0, 1, 2 and 3 seconds. Elapsed time is measured before
                    ' each one-second delay, so the check after the fourth read sees about 3000 ms
                    ' and ends the loop.
                    Do Until TimeSpan.TotalMilliseconds >= 3000


                        If SDAtxtToGPSdataEventArgs(MyComport.SDA_read) IsNot Nothing Then
                            DetectDataIsSuccessful = True
                            Exit Do
                        Else
                            'Scan port fail

                            PortFill = PortFill + PortsCount
                            SetProgressBar(PortFill) '更新進度條


                        End If

                        TimeSpan = Now.Subtract(ScanStartTime)
                        Await Task.Delay(1000)
                    Loop

                    If DetectDataIsSuccessful = True Then
                        'Read Data Is Successful

                        If GPS_ComPort IsNot Nothing AndAlso GPS_ComPort IsNot MyComport AndAlso GPS_ComPort.ComportOpen Then
                            GPS_ComPort.closeComport()
                        End If
                        GPS_ComPort = MyComport
                        Exit For
                    Else
                        'Close Port
                        MyComport.closeComport()
                        PortFill = PortFill + PortsCount
                        SetProgressBar(PortFill) '更新進度條

                    End If

                Catch ex As Exception

                End Try

            Next

        Catch ex As Exception

        End Try

    End Function


    ''' <summary>
    ''' Splits the text into lines and takes the first line whose first field passes both header
    ''' checks. It converts that line's ddmm.mmmm latitude and dddmm.mmmm longitude to decimal
    ''' degrees with six decimals, and returns them with the raw line and the direction letters.
    ''' Returns Nothing when no line matches or the input raises an error, including Nothing input.
    ''' </summary>
    Private Function SDAtxtToGPSdataEventArgs(Alltext As String) As GPSdataEventArgs

        '將GPS字串轉為格式化文字+
        Dim ReturnGPSdataEventArgs As GPSdataEventArgs = Nothing
        Dim SDA_Split As String()
        Dim MyData As String()
        Dim LatitudeConverted As String
        Dim LongitudeConverted As String
        Dim LatitudeDirection As String
        Dim LongitudeDirection As String


        Try
            If Alltext.Contains(Environment.NewLine) Then
                SDA_Split = Split(Alltext, Environment.NewLine)
            Else
                ' Single-line input is wrapped in a one-element array so the same loop handles
                ' both cases.
                ReDim SDA_Split(0)
                SDA_Split(0) = Alltext
            End If

            For i As Integer = 0 To SDA_Split.Length - 1
                Try

                    ' MyData(0) is the sentence header; field 2 is the status and fields 3 to 6
                    ' hold latitude, N/S, longitude and E/W.
                    MyData = Split(SDA_Split(i), LS.opLS.GetLocalizeText(719))

                    '保證是從"GPRMC"開始
                    If MyData(0).StartsWith(LS.opLS.GetLocalizeText(720)) AndAlso MyData(0).Contains(LS.opLS.GetLocalizeText(721)) Then

                        Try

                            '1. 字串'xxyy.yyyy' xx: 緯度 (degree) (00 ~ 90) yy.yyyy: 緯度 (minutes) (00.0000 ~ 59.9999)
                            Dim Latitude_Degree As Double = SharedSub.ConvertTextToDouble(MyData(3).Substring(0, 2))
                            ' Minutes divided by 60 become a fraction of a degree. For example,
                            ' "2503.1234" gives 25 + 3.1234 / 60 = "25.052057".
                            Dim Latitude_Minutes As Double = SharedSub.ConvertTextToDouble(MyData(3).Substring(2)) / 60
                            LatitudeConverted = (Latitude_Degree + Latitude_Minutes).ToString("0.000000")

                            '2. 字串'xxxyy.yyyy' xxx: 經度 (degree) (000 ~ 180) yy.yyyy: 經度 (minutes) (00.0000 ~ 59.9999)
                            Dim Longitude_Degree As Double = SharedSub.ConvertTextToDouble(MyData(5).Substring(0, 3))
                            ' For example, "12130.5000" gives 121 + 30.5 / 60 = "121.508333".
                            Dim Longitude_Minutes As Double = SharedSub.ConvertTextToDouble(MyData(5).Substring(3)) / 60
                            LongitudeConverted = (Longitude_Degree + Longitude_Minutes).ToString("0.000000")


                            ' Directions are assigned only after both conversions succeed, so any
                            ' conversion failure leaves both directions Nothing.
                            LatitudeDirection = MyData(4)

                            LongitudeDirection = MyData(6)

                        Catch ex2 As Exception

                        End Try

                        ' The result is still built when a conversion failed, carrying Nothing for
                        ' the fields that were not set; GPS_Timer shows this as the yellow state,
                        ' not red.
                        ReturnGPSdataEventArgs = New GPSdataEventArgs(SDA_Split(i), LatitudeConverted, LongitudeConverted, LatitudeDirection, LongitudeDirection)
                        ' Only the first matching line is used; later lines from the same read are
                        ' ignored.
                        Exit For

                    End If

                Catch ex1 As Exception
                    ReturnGPSdataEventArgs = Nothing
                End Try

            Next

        Catch ex As Exception

            ReturnGPSdataEventArgs = Nothing

        End Try

        Return ReturnGPSdataEventArgs


    End Function

    ''' <summary>
    ''' A value of 100 means done and hides the bar. Any other value shows the bar, and Refresh
    ''' repaints it at once because the scan runs on the UI thread between awaits. Errors from
    ''' values the bar rejects are swallowed here.
    ''' </summary>
    Private Sub SetProgressBar(i As Integer)

        Try
            If i = 100 Then

                ProgressBar1.Value = 100
                ProgressBar1.Visible = False

            Else

                ProgressBar1.Visible = True

                ProgressBar1.Value = i
                ProgressBar1.Refresh()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Holds the result of one parse, with no setters. A Nothing field marks a part that could not
    ''' be read.
    ''' </summary>
    Private Class GPSdataEventArgs
        Inherits EventArgs

        Private _FullGPRMData As String
        Private _Latitude As String
        Private _Longitude As String
        Private _LatitudeDirection As String
        Private _LongitudeDirection As String

        Public Sub New(GPRMData As String, LatitudeValue As String, LongitudeValue As String, LatitudeDirectionValue As String, LongitudeDirectionValue As String)
            _FullGPRMData = GPRMData
            _Latitude = LatitudeValue
            _Longitude = LongitudeValue
            _LatitudeDirection = LatitudeDirectionValue
            _LongitudeDirection = LongitudeDirectionValue
        End Sub

        Public ReadOnly Property FullGPRMData As String
            Get
                Return _FullGPRMData
            End Get
        End Property

        Public ReadOnly Property Latitude As String
            Get
                Return _Latitude
            End Get
        End Property

        Public ReadOnly Property Longitude As String
            Get
                Return _Longitude
            End Get
        End Property

        Public ReadOnly Property LatitudeDirection As String
            Get
                Return _LatitudeDirection
            End Get
        End Property

        Public ReadOnly Property LongitudeDirection As String
            Get
                Return _LongitudeDirection
            End Get
        End Property
    End Class

End Class
