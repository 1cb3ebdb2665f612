''' <summary>
''' STAND-IN for the licence-key decoder LK_Main, which is missing from the first commit. Its key format is
''' not in the code and is not invented here: this class decodes no key. Every key given to KeyCode is kept
''' as typed and refused: SerialNo is a value that no device serial, hardware id or empty field can equal
''' (it starts with a NUL character and is neither numeric nor six characters long), ProductID is empty
''' (no expiry date) and OptionEnabled is False for every option.
''' </summary>
Public Class LK_Main
    Private Const NoSerial As String = ControlChars.NullChar & "no key decoded"
    Private _keycode As String = String.Empty

    ''' <summary>The key as entered (upper-cased by the callers). Setting it decodes nothing.</summary>
    Public Property KeyCode As String
        Get
            Return _keycode
        End Get
        Set(value As String)
            _keycode = value
        End Set
    End Property

    ''' <summary>The serial the key would be bound to: never one a device, a hardware id or an empty field has.</summary>
    Public ReadOnly Property SerialNo As String
        Get
            Return NoSerial
        End Get
    End Property

    ''' <summary>The product id whose first eight characters would be the expiry date: empty, no date.</summary>
    Public ReadOnly Property ProductID As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>Whether option n is licensed: no option is.</summary>
    Public Function OptionEnabled(n As Integer) As Boolean
        Return False
    End Function
End Class
