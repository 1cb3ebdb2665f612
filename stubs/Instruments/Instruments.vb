' Instruments: stand-ins for the diving station's serial instruments (depth gauges, gas analysers, GPS
' receiver), so TalneVik can run and be tested without the hardware. Each one talks on the instrument end
' (/tmp/NAME.dev) of a pseudo-terminal made by serial-pty NAME (beside this file); the program sees the other end
' as /dev/NAME (e.g. /dev/ttyUSB7) and needs the LD_PRELOAD that serial-pty prints to open it under Mono.
'
'   mono Instruments.exe gauge /tmp/ttyUSB7.dev 1=1.334:21.5 2=1.013:20
'       Keller-bus depth gauges, one per ADDRESS=PRESSURE:TEMPERATURE (bar absolute, degC). Answers
'       F48 (initialise, 10-byte reply) and F73 channel 1 (pressure) / 4 (temperature) as IEEE-754 floats,
'       CRC-16 (0xA001, start 0xFFFF) sent high byte first; silent for any other address.
'   mono Instruments.exe gas /tmp/ttyUSB8.dev SDA1234=20.9:% [--sat] [--status TEXT]
'       Gas analysers, one per SERIAL=VALUE:UNIT[:VALUE2:UNIT2]. Streamed (default): every second one line
'       per analyser "yyyy-MM-dd,HH:mm:ss,STATUS,UNIT,VALUE,SERIAL" + this machine's line end (the page
'       splits on it). --sat: answers the request "#" + serial in hex + CR with
'       "#HEX,STATUS,VALUE UNIT,VALUE2 UNIT2" + CR LF (decimal serials).
'       STATUS is EY unless given: the good status word as the gas page's string table gives it.
'   mono Instruments.exe gps /tmp/ttyUSB9.dev 59.912345 10.754321
'       NMEA-0183 receiver: every second one fix sentence with that position, in the fields of RMC (time,
'       status A/V, latitude ddmm.mmmm, N/S, longitude dddmm.mmmm, E/W, ...) and its *checksum, CR LF. The GPS page
'       takes the sentence start, the sentence id and the field separator from its hidden table
'       (texts 720, 721, 719): the stand-in writes them as that table gives them, "GetLocalizeText" & n.
'
' Lines on standard input change a running stand-in: the same KEY=VALUE forms as the arguments, KEY=off to
' make a gauge or analyser fall silent, "LAT LON" to move the GPS, "broken" / "good" to send GPS sentences
' with the position fields empty or filled. Each handled line is answered with "ok" on standard output.
Imports System.Globalization
Imports System.IO
Imports System.Threading

Module Program

    Private Port As FileStream
    Private ReadOnly Values As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
    Private Latitude As Double
    Private Longitude As Double
    Private Broken As Boolean
    Private Status As String = "EY"
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: Instruments gauge|gas|gps /tmp/NAME.dev ...")
            Return 2
        End If
        Dim kind As String = args(0).ToLower
        Port = New FileStream(args(1), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim sat As Boolean = False
        Dim rest As New List(Of String)
        For i As Integer = 2 To args.Length - 1
            If args(i) = "--sat" Then
                sat = True
            ElseIf args(i) = "--status" AndAlso i + 1 < args.Length Then
                i += 1
                Status = args(i)
            Else
                rest.Add(args(i))
            End If
        Next
        If kind = "gps" Then
            SetPosition(String.Join(" ", rest))
        Else
            For Each a As String In rest
                SetValue(a)
            Next
        End If

        Dim worker As Thread
        Select Case kind
            Case "gauge"
                worker = New Thread(AddressOf GaugeLoop)
            Case "gas"
                If sat Then worker = New Thread(AddressOf SatLoop) Else worker = New Thread(AddressOf GasStreamLoop)
            Case "gps"
                worker = New Thread(AddressOf GpsLoop)
            Case Else
                Console.Error.WriteLine("unknown instrument " & kind)
                Return 2
        End Select
        worker.IsBackground = True
        worker.Start()
        Console.WriteLine("ready")

        Dim line As String = Console.ReadLine()
        While line IsNot Nothing
            line = line.Trim()
            If line = "broken" Then
                Broken = True
            ElseIf line = "good" Then
                Broken = False
            ElseIf kind = "gps" Then
                SetPosition(line)
            ElseIf line.Length > 0 Then
                SetValue(line)
            End If
            Console.WriteLine("ok")
            line = Console.ReadLine()
        End While
        worker.Join() ' no more input: keep answering until the port closes
        Return 0
    End Function

    Private Sub SetValue(ByVal text As String)
        Dim kv() As String = text.Split("="c)
        SyncLock Values
            If kv(1).ToLower = "off" Then
                Values.Remove(kv(0))
            Else
                Values(kv(0)) = kv(1).Split(":"c)
            End If
        End SyncLock
    End Sub

    Private Sub SetPosition(ByVal text As String)
        Dim p() As String = text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Latitude = Double.Parse(p(0), Inv)
        Longitude = Double.Parse(p(1), Inv)
    End Sub

    Private Function Lookup(ByVal key As String) As String()
        SyncLock Values
            If Values.ContainsKey(key) Then Return Values(key)
        End SyncLock
        Return Nothing
    End Function

    Private Sub Send(ByVal data() As Byte)
        SyncLock Port
            Port.Write(data, 0, data.Length)
            Port.Flush()
        End SyncLock
    End Sub

    Private Sub Send(ByVal text As String)
        Send(System.Text.Encoding.ASCII.GetBytes(text))
    End Sub

    Private Function ReadByte() As Integer
        Dim b As Integer = Port.ReadByte()
        If b < 0 Then Environment.Exit(0)
        Return b
    End Function

#Region "Depth gauges (Keller bus)"

    Private Sub GaugeLoop()
        Dim addr As Integer = ReadByte()
        Do
            Dim fn As Integer = ReadByte()
            Dim frame As New List(Of Byte) From {CByte(addr), CByte(fn)}
            Dim extra As Integer
            If fn = 48 Then
                extra = 2
            ElseIf fn = 73 Then
                extra = 3
            Else
                addr = fn ' out of step: try the next byte as an address
                Continue Do
            End If
            For i As Integer = 1 To extra
                frame.Add(CByte(ReadByte()))
            Next
            Dim bytes() As Byte = frame.ToArray()
            Dim crc As Integer = CRC16(bytes, bytes.Length - 2)
            Dim v() As String = Lookup(addr.ToString())
            If bytes(bytes.Length - 2) = (crc >> 8) AndAlso bytes(bytes.Length - 1) = (crc And &HFF) AndAlso v IsNot Nothing Then
                If fn = 48 Then
                    Reply(New Byte() {CByte(addr), 48, 5, 20, 24, 10, 0, 0})
                Else
                    Dim value As Single
                    If bytes(2) = 1 Then value = Single.Parse(v(0), Inv) Else value = Single.Parse(v(1), Inv)
                    Dim f() As Byte = BitConverter.GetBytes(value)
                    Reply(New Byte() {CByte(addr), 73, f(3), f(2), f(1), f(0), 0})
                End If
            End If
            addr = ReadByte()
        Loop
    End Sub

    Private Sub Reply(ByVal body() As Byte)
        Dim frame(body.Length + 1) As Byte
        body.CopyTo(frame, 0)
        Dim crc As Integer = CRC16(body, body.Length)
        frame(body.Length) = CByte(crc >> 8)
        frame(body.Length + 1) = CByte(crc And &HFF)
        Send(frame)
    End Sub

    Private Function CRC16(ByVal data() As Byte, ByVal count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To count - 1
            crc = crc Xor data(i)
            For b As Integer = 0 To 7
                If (crc And 1) = 1 Then crc = (crc >> 1) Xor &HA001 Else crc = crc >> 1
            Next
        Next
        Return crc
    End Function

#End Region

#Region "Gas analysers"

    Private Sub GasStreamLoop()
        Do
            Dim lines As New System.Text.StringBuilder
            SyncLock Values
                For Each kv As KeyValuePair(Of String, String()) In Values
                    lines.Append(Now.ToString("yyyy-MM-dd,HH:mm:ss", Inv) & "," & Status & "," & kv.Value(1) & "," & kv.Value(0) & "," & kv.Key & Environment.NewLine)
                Next
            End SyncLock
            If lines.Length > 0 Then Send(lines.ToString())
            Thread.Sleep(1000)
        Loop
    End Sub

    Private Sub SatLoop()
        Dim request As New System.Text.StringBuilder
        Do
            Dim c As Integer = ReadByte()
            If c = 13 Or c = 10 Then
                Dim text As String = request.ToString()
                request.Clear()
                If text.StartsWith("#") Then
                    For Each kv As KeyValuePair(Of String, String()) In Values.ToArray()
                        Dim hex As String = Convert.ToInt64(kv.Key).ToString("X")
                        If String.Equals(hex, text.Substring(1), StringComparison.OrdinalIgnoreCase) Then
                            Dim v() As String = kv.Value
                            Dim second As String = If(v.Length >= 4, v(2) & " " & v(3), v(0) & " " & v(1))
                            Send("#" & hex & "," & Status & "," & v(0) & " " & v(1) & "," & second & vbCrLf)
                        End If
                    Next
                End If
            Else
                request.Append(ChrW(c))
            End If
        Loop
    End Sub

#End Region

#Region "GPS receiver (NMEA-0183)"

    ' Sentence start, sentence id and field separator as the GPS page's table gives them (texts 720, 721, 719).
    Private ReadOnly Start As String = "GetLocalizeText720"
    Private ReadOnly SentenceId As String = "GetLocalizeText721"
    Private ReadOnly Sep As String = "GetLocalizeText719"

    Private Sub GpsLoop()
        Do
            Dim status As String = "V", lat As String = "", ns As String = "", lon As String = "", ew As String = ""
            If Not Broken Then
                status = "A"
                lat = NmeaAngle(Latitude, 2)
                ns = If(Latitude < 0, "S", "N")
                lon = NmeaAngle(Longitude, 3)
                ew = If(Longitude < 0, "W", "E")
            End If
            Dim t As String = Date.UtcNow.ToString("HHmmss.00", Inv)
            Send(Nmea(String.Join(Sep, {SentenceId, t, status, lat, ns, lon, ew, "0.0", "0.0", Date.UtcNow.ToString("ddMMyy", Inv), "", ""})))
            Thread.Sleep(1000)
        Loop
    End Sub

    ''' <summary>Degrees as NMEA ddmm.mmmm (latitude, 2 degree digits) or dddmm.mmmm (longitude, 3).</summary>
    Private Function NmeaAngle(ByVal value As Double, ByVal digits As Integer) As String
        value = Math.Abs(value)
        Dim deg As Integer = CInt(Math.Floor(value))
        Return deg.ToString(New String("0"c, digits), Inv) & ((value - deg) * 60).ToString("00.0000", Inv)
    End Function

    Private Function Nmea(ByVal body As String) As String
        Dim sum As Integer = 0
        For Each ch As Char In body
            sum = sum Xor AscW(ch)
        Next
        Return Start & body & "*" & sum.ToString("X2") & vbCrLf
    End Function

#End Region

End Module
