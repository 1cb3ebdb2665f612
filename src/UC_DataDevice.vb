''' <summary>
''' A user control showing one device row with a name box, an address label and a toggle button. The
''' device constructor subscribes to the gas analyser's display text boxes and license event. The
''' name and address then follow those boxes, and a license-off event can hide the row. The button
''' and the license handler both raise DeviceCheckedEvnt with the row index, the on/off state and
''' the device. The index-only constructor leaves the device Nothing.
''' </summary>
Public Class UC_DataDevice

#Region "variable"

    Dim _indexMembership As Integer
    Dim _device As DataDevice
    Dim _SerieName As String

#End Region


    Public Event DeviceCheckedEvnt As DataCheckedEventHandler
    Public Event Tb_TextChanged As EventHandler

    Public Sub New(_device As DataDevice, _SerieName As String)

        InitializeComponent()
        Me._device = _device
        Me._SerieName = _SerieName
        AddHandler _device.gasanalyser.GasDisplay.SN.TextChanged, AddressOf SN_textChanged
        AddHandler _device.gasanalyser.GasDisplay.Address.TextChanged, AddressOf A_TextChanged
        AddHandler _device.gasanalyser.UpdateLicenseEventHandler, AddressOf UpdateLicense

    End Sub

    ''' <summary>
    ''' The device is left Nothing here, so checked events from this row carry no device.
    ''' </summary>
    Public Sub New(_index As Integer)
        InitializeComponent()
        Me._indexMembership = _index
    End Sub

    Private Sub UCGroupDevice_OnDeviceCheckedEvnt(sender As Object, e As EventArgs) Handles B_Check.Click
        ' Only the exact SVC_CAG text counts as on, so any other text, such as the designer's
        ' initial caption, switches the button to on.
        If B_Check.Text = COMMON.SVC_CAG Then
            B_Check.Text = DAS.OFF

            RaiseEvent DeviceCheckedEvnt(Me, New DataCheckedEventArgs(_indexMembership, False, _device))
        Else
            B_Check.Text = COMMON.SVC_CAG
            RaiseEvent DeviceCheckedEvnt(Me, New DataCheckedEventArgs(_indexMembership, True, _device))
        End If
    End Sub

    Private Sub Name_textChanged(sender As Object, e As EventArgs) Handles Tb_Name.TextChanged
        If Not IsNothing(_device) Then
            If IsNothing(_device.gasanalyser) Then
                ' Forwarding is skipped while DASS.ChangingSensorName is set.
                If Not DASS.ChangingSensorName Then
                    DASS.SensorName_TextChanged(_indexMembership, Tb_Name.Text)
                End If
            End If
        End If
    End Sub

    Private Sub SN_textChanged(sender As Object, e As EventArgs)
        Try
            ' If the sender is not a TextBox, the cast throws and the empty Catch leaves Tb_Name
            ' unchanged.
            Dim t As TextBox = CType(sender, TextBox)
            Tb_Name.Text = t.Text

        Catch ex As Exception
        End Try
    End Sub

    Private Sub A_TextChanged(sender As Object, e As EventArgs)
        Try
            Dim t As TextBox = CType(sender, TextBox)
            ' Builds the address text, then AT, then the series name.
            Lb_Address.Text = t.Text + AT + _SerieName
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UpdateLicense(sender As Object, e As BoolEventArgs)
        Try
            ' Only rows whose series name equals LANG.GetStrET react. A false value hides the row
            ' and raises an unchecked event so listeners drop it.
            If _SerieName = LANG.GetStrET Then
                If e.val Then
                    Me.Visible = True
                Else
                    Me.Visible = False
                    B_Check.Text = DAS.OFF
                    RaiseEvent DeviceCheckedEvnt(Me, New DataCheckedEventArgs(_indexMembership, False, _device))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Names the data page, the depth options and the report use for the row controls"
    ''' <summary>
    ''' These properties give three more names for Tb_Name, two for Lb_Address and one for B_Check.
    ''' </summary>
    Friend ReadOnly Property Lb_NameTitle0 As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property Label_Name_Device As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property c As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property Lb_AddressTitle0 As Label
        Get
            Return Lb_Address
        End Get
    End Property
    Friend ReadOnly Property TB_Data As Label
        Get
            Return Lb_Address
        End Get
    End Property
    Friend ReadOnly Property CB_Active As Button
        Get
            Return B_Check
        End Get
    End Property
#End Region

End Class
