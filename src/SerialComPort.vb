Imports System.IO.Ports

''' <summary>
''' One serial port of the station, shared by the depth gauges (Keller bus: F48 initialise, F73 read
''' float, CRC-16 0xA001 sent high byte first), the gas analysers (streamed lines, or the polled
''' Sat-system reply) and the GPS receiver (NMEA lines). All use one line setting: BaudRate (app
''' setting "SerialBaudRate", default 9600), 8 data bits, no parity, one stop bit, no handshake.
''' A port already open in this program is not opened twice, as Windows refuses it.
''' </summary>
Public Class SerialComPort

    Public Shared BaudRate As Integer = CInt(If(Configuration.ConfigurationManager.AppSettings("SerialBaudRate"), "9600"))
    ''' <summary>Milliseconds a gauge has to answer a frame; a silent address costs this much.</summary>
    Public Shared KellerTimeout As Integer = 200
    ''' <summary>Milliseconds a Sat-system analyser has to answer its read command.</summary>
    Public Shared SatTimeout As Integer = 500

    Private Port As SerialPort
    Private Echo As Boolean
    Private EchoChecked As Boolean

    Public Sub New(ByVal portName As String)
        Port = New SerialPort(portName, BaudRate, Parity.None, 8, StopBits.One)
        Port.Handshake = Handshake.None
        Port.ReadTimeout = KellerTimeout
        Port.WriteTimeout = 1000
    End Sub

    Public ReadOnly Property PortName As String
        Get
            Return Port.PortName
        End Get
    End Property

    Public ReadOnly Property ComportOpen As Boolean
        Get
            Return Port.IsOpen
        End Get
    End Property

#Region "Open / Close"

    ''' <summary>
    ''' False when the port cannot be opened or is already open in this program; never throws.
    ''' </summary>
    Public Function openComport() As Boolean
        Try
            SyncLock AllSerialComPorts
                For Each other As SerialComPort In AllSerialComPorts
                    If other IsNot Me AndAlso other.PortName = PortName AndAlso other.ComportOpen Then Return False
                Next
                If Not Port.IsOpen Then Port.Open()
                If Not AllSerialComPorts.Contains(Me) Then AllSerialComPorts.Add(Me)
            End SyncLock
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub closeComport()
        Try
            SyncLock AllSerialComPorts
                AllSerialComPorts.Remove(Me)
                If Port.IsOpen Then Port.Close()
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An RS-485 converter may echo what is sent. The next frame finds out: if its reply starts with
    ''' the request itself, the echo is skipped from then on.
    ''' </summary>
    Public Sub checkEcho()
        Echo = False
        EchoChecked = False
    End Sub

#End Region

#Region "Keller bus"

    ''' <summary>Initialise (ping) the gauge at addr; throws when it does not answer.</summary>
    Public Sub F48(ByVal addr As Integer)
        Exchange(New Byte() {CByte(addr), 48}, 10)
    End Sub

    ''' <summary>Reads channel ch (1 pressure in bar, 4 temperature in °C) as an IEEE-754 float.</summary>
    Public Function F73(ByVal addr As Integer, ByVal ch As Integer) As Double
        Dim reply() As Byte = Exchange(New Byte() {CByte(addr), 73, CByte(ch)}, 9)
        Dim value() As Byte = {reply(5), reply(4), reply(3), reply(2)}
        Return BitConverter.ToSingle(value, 0)
    End Function

    Private Function Exchange(ByVal body() As Byte, ByVal replyLength As Integer) As Byte()
        SyncLock Me
            Dim request(body.Length + 1) As Byte
            Array.Copy(body, request, body.Length)
            Dim crc As Integer = CRC16(request, body.Length)
            request(body.Length) = CByte(crc >> 8)
            request(body.Length + 1) = CByte(crc And &HFF)
            Port.ReadTimeout = KellerTimeout
            Port.DiscardInBuffer()
            Port.Write(request, 0, request.Length)

            Dim reply() As Byte = ReadBytes(2)
            If Not EchoChecked Or Echo Then
                Dim head() As Byte = ReadBytes(request.Length - 2)
                Dim same As Boolean = reply(0) = request(0) And reply(1) = request(1)
                For i As Integer = 0 To head.Length - 1
                    If head(i) <> request(i + 2) Then same = False
                Next
                If Not EchoChecked Then
                    Echo = same
                    EchoChecked = True
                End If
                If Echo Then
                    reply = ReadBytes(2)
                Else
                    reply = Join(reply, head)
                End If
            End If
            If reply(1) And &H80 Then
                ' Exception reply [addr][fn or 0x80][code][CRC_H][CRC_L]
                If reply.Length < 5 Then reply = Join(reply, ReadBytes(5 - reply.Length))
                Throw New IO.IOException("Keller exception " & reply(2).ToString())
            End If
            If reply.Length < replyLength Then reply = Join(reply, ReadBytes(replyLength - reply.Length))
            crc = CRC16(reply, replyLength - 2)
            If reply(0) <> request(0) Or reply(1) <> request(1) Or reply(replyLength - 2) <> (crc >> 8) Or reply(replyLength - 1) <> (crc And &HFF) Then
                Throw New IO.IOException("Keller frame error")
            End If
            Return reply
        End SyncLock
    End Function

    Private Function ReadBytes(ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            got += Port.Read(buffer, got, count - got)
        End While
        Return buffer
    End Function

    Private Shared Function Join(ByVal a() As Byte, ByVal b() As Byte) As Byte()
        Dim result(a.Length + b.Length - 1) As Byte
        a.CopyTo(result, 0)
        b.CopyTo(result, a.Length)
        Return result
    End Function

    ''' <summary>CRC-16, polynomial 0xA001, initial 0xFFFF, over the first count bytes.</summary>
    Public Shared Function CRC16(ByVal data() As Byte, ByVal count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To count - 1
            crc = crc Xor data(i)
            For b As Integer = 0 To 7
                If (crc And 1) = 1 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc = crc >> 1
                End If
            Next
        Next
        Return crc
    End Function

#End Region

#Region "Gas analysers and GPS"

    ''' <summary>
    ''' All text received since the last call, or "" when nothing waits (Mono's ReadExisting would
    ''' block on an empty buffer). Throws when the port is closed.
    ''' </summary>
    Public Function SDA_read() As String
        SyncLock Me
            If Port.BytesToRead = 0 Then Return ""
            Return Port.ReadExisting()
        End SyncLock
    End Function

    ''' <summary>
    ''' Asks the Sat-system analyser with this (decimal) serial for a reading: "#" and the serial in
    ''' hex, then CR. Returns its reply line without the line end; throws when none comes in time.
    ''' </summary>
    Public Function SatSystem_ReadCommand(ByVal serial As String) As String
        SyncLock Me
            Port.DiscardInBuffer()
            Port.Write("#" & Convert.ToInt64(serial).ToString("X") & vbCr)
            Dim line As New Text.StringBuilder
            Dim deadline As Date = Now.AddMilliseconds(SatTimeout)
            Port.ReadTimeout = SatTimeout
            Do
                Dim c As Integer = Port.ReadChar()
                If c = 13 Or c = 10 Then
                    If line.Length > 0 Then Exit Do
                Else
                    line.Append(ChrW(c))
                End If
                If Now > deadline Then Throw New TimeoutException()
            Loop
            Return line.ToString()
        End SyncLock
    End Function

#End Region

End Class

''' <summary>
''' Every SerialComPort open in this program, whoever owns it (depth gauges, gas analysers, GPS):
''' openComport adds it and closeComport removes it, so a scan can skip ports in use.
''' </summary>
Public Module SerialComPorts
    Public AllSerialComPorts As New List(Of SerialComPort)
End Module
