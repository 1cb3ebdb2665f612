''' <summary>
''' One gas analyser reading as UC_GasPage parses it: serial, up to two values (number and text)
''' with their units, and the status word.
''' </summary>
Public Class NewSDADataEventArgs
    Inherits EventArgs
    ''' <summary>
    ''' Each field is set once by the constructor and only read afterwards, so handlers cannot
    ''' change a reading after it is raised.
    ''' </summary>
    Private _serial As String
    Private _data1 As Double
    Private _data2 As Double
    Private _datastr1 As String
    Private _datastr2 As String
    Private _unit1 As String
    Private _unit2 As String
    Private _status As String
    ''' <summary>
    ''' Arguments are stored as given, with no checks or conversion, so a Nothing string stays
    ''' Nothing and its property returns Nothing.
    ''' </summary>
    Public Sub New(Serial As String, Data1 As Double, Data2 As Double, DataStr1 As String, DataStr2 As String, Unit1 As String, Unit2 As String, Status As String)
        _serial = Serial
        _data1 = Data1
        _data2 = Data2
        _datastr1 = DataStr1
        _datastr2 = DataStr2
        _unit1 = Unit1
        _unit2 = Unit2
        _status = Status
    End Sub
    Public ReadOnly Property Serial As String
        Get
            Return _serial
        End Get
    End Property
    ''' <summary>
    ''' The numeric and text forms of each value are kept in separate fields, and nothing here makes
    ''' them agree, so a handler gets whichever form the caller filled.
    ''' </summary>
    Public ReadOnly Property Data1 As Double
        Get
            Return _data1
        End Get
    End Property
    Public ReadOnly Property Data2 As Double
        Get
            Return _data2
        End Get
    End Property
    Public ReadOnly Property DataStr1 As String
        Get
            Return _datastr1
        End Get
    End Property
    Public ReadOnly Property DataStr2 As String
        Get
            Return _datastr2
        End Get
    End Property
    Public ReadOnly Property Unit1 As String
        Get
            Return _unit1
        End Get
    End Property
    Public ReadOnly Property Unit2 As String
        Get
            Return _unit2
        End Get
    End Property
    Public ReadOnly Property Status As String
        Get
            Return _status
        End Get
    End Property
End Class
