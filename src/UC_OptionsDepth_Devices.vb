''' <summary>
''' Holds the options panel for one depth sensor, whose zero-based index into
''' DeviceMANAGER_Master.gAllDevices comes from the constructor. The activate and set-zero buttons
''' act as toggles, and their FlatStyle is the state: Standard means off, while Flat (set through
''' ButtonDesign) means on. Name edits go to MainDataFrame only after construction finishes, and
''' address edits are copied to two entries on the data page. Clicking any of the three text boxes
''' can bring up the virtual keyboard.
''' </summary>
Public Class UC_OptionsDepth_Devices

    ''' <summary>
    ''' Zero-based sensor index; it also selects the data-page entries devicID and devicID + 8.
    ''' </summary>
    Private devicID As Integer
    Public isInit As Boolean = False
    Dim tempstring As String

    Public Sub New(_devID As Byte)
        Me.DoubleBuffered = True
        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        devicID = _devID
        ' The label is one-based, so device 0 becomes "dSENMAN1".
        tempstring = "dSENMAN" + (devicID + 1).ToString()
        Tb_SensorName.Text = tempstring


        B_ActivateSensor.Text = Tb_SensorName.Text

        ' This is set only after the name text is assigned, so the TextChanged raised above is not
        ' forwarded to MainDataFrame.
        isInit = True


    End Sub


#Region "Other names of the controls"
    ' The names the depth page, the data page, the dive pages and the setup dialog use for this
    ' control's address box, activate button, name box and reading labels.
    Friend ReadOnly Property TextBoxDeviceAddress As TextBox
        Get
            Return TB_SensorAddress
        End Get
    End Property
    Friend ReadOnly Property DeviceIdBox As TextBox
        Get
            Return TB_SensorAddress
        End Get
    End Property
    Friend ReadOnly Property LB_ModelSerialNo As TextBox
        Get
            Return TB_SensorAddress
        End Get
    End Property
    Friend ReadOnly Property ButtonDiveStart As Button
        Get
            Return B_ActivateSensor
        End Get
    End Property
    Friend ReadOnly Property DeviceButton As Button
        Get
            Return B_ActivateSensor
        End Get
    End Property
    Friend ReadOnly Property CB_Devices As Button
        Get
            Return B_ActivateSensor
        End Get
    End Property
    Friend ReadOnly Property LabelSensorName As TextBox
        Get
            Return Tb_SensorName
        End Get
    End Property
    Friend ReadOnly Property T_DeviceName As TextBox
        Get
            Return Tb_SensorName
        End Get
    End Property
    Friend ReadOnly Property txt_name As TextBox
        Get
            Return Tb_SensorName
        End Get
    End Property
    Friend ReadOnly Property TB_Nickname As TextBox
        Get
            Return Tb_SensorName
        End Get
    End Property
    Friend ReadOnly Property LabelTemperature As Label
        Get
            Return Lb_ActualTemp
        End Get
    End Property
    Friend ReadOnly Property LabelPressure As Label
        Get
            Return Lb_ActualPressure
        End Get
    End Property
    Friend ReadOnly Property AllottedContainer As GroupBox
        Get
            Return groupbox0
        End Get
    End Property
    Friend Function c() As Label
        Return Lb_InitialPressure
    End Function
#End Region

    Private Sub B_ActivateSensor_Click(sender As Object, e As EventArgs) Handles B_ActivateSensor.Click
        Try
            ' Standard style means the sensor is currently inactive, so this click activates it.
            If B_ActivateSensor.FlatStyle = FlatStyle.Standard Then
                ' CInt throws on empty or non-numeric text; the empty Catch then skips the rest,
                ' leaving the device inactive and the button unchanged.
                Dim newAddress As Integer = CInt(TB_SensorAddress.Text)
                DeviceMANAGER_Master.gAllDevices(devicID).isActive = True
                DeviceMANAGER_Master.gAllDevices(devicID).DeviceAddress = newAddress
                ButtonDesign(B_ActivateSensor, Color.White, Color.Maroon, FlatStyle.Flat)
                ' The address is locked while the sensor is active and is unlocked again on
                ' deactivation.
                TB_SensorAddress.Enabled = False
            Else
                DeviceMANAGER_Master.gAllDevices(devicID).isActive = False
                ' Deactivating also clears ZeroLocked, which activation never sets.
                DeviceMANAGER_Master.gAllDevices(devicID).ZeroLocked = False
                ButtonDesign(B_ActivateSensor, Color.Black, Color.Transparent, FlatStyle.Standard)
                TB_SensorAddress.Enabled = True

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TB_SensorAddress_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles TB_SetZero.KeyPress


        ' Backspace (8), comma (44) and period (46) always pass; any other character passes only
        ' if it is a digit (48 to 57). For example, "a" (97) is marked handled and never reaches
        ' the box.
        If (Asc(e.KeyChar) <> 8) And (Asc(e.KeyChar) <> 44) And (Asc(e.KeyChar) <> 46) Then
            If (Asc(e.KeyChar)) < 48 Or (Asc(e.KeyChar)) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub B_SetZero_Click(sender As Object, e As EventArgs) Handles B_SetZero.Click
        If B_SetZero.FlatStyle = FlatStyle.Standard Then

            ' If the box still shows the header text, the default value replaces it before
            ' conversion.
            If (TB_SetZero.Text = Loc.ALERTS_COMMON_HEADER) Then
                TB_SetZero.Text = Loc.SETTINGS_DEVICE_SENSOR_ZEROCAL_DEFAULTVALUE

            End If
            DeviceMANAGER_Master.gAllDevices(devicID).CustomZero = True
            DeviceMANAGER_Master.gAllDevices(devicID).CustomZeroValue = ConvertTextToDouble(TB_SetZero.Text)
            ButtonDesign(B_SetZero, Color.White, Color.Maroon, FlatStyle.Flat)
        Else
            ' Turning the custom zero off keeps the stored CustomZeroValue, so only the flag
            ' changes.
            DeviceMANAGER_Master.gAllDevices(devicID).CustomZero = False
            ButtonDesign(B_SetZero, Color.Black, Color.Transparent, FlatStyle.Standard)
        End If
    End Sub

    Private Sub TB_SensorName_TextChanged(sender As Object, e As EventArgs) Handles Tb_SensorName.TextChanged
        ' Forwarding is skipped while MainDataFrame reports ChangingSensorName, and it is also
        ' skipped before construction has finished.
        If (Not MainDataFrame.Instance().ChangingSensorName) Then
            If (isInit) Then
                MainDataFrame.Instance().SensorName_TextChanged(devicID, Tb_SensorName.Text)
            End If
        End If


    End Sub
    Private Sub TB_SensorAddress_TextChanged(sender As Object, e As EventArgs) Handles TB_SensorAddress.TextChanged

        Try

            ' Each sensor is shown twice on the data page: device 2, for example, updates entries
            ' 2 and 10. Any failure, such as a missing entry, is silently ignored.
            MainDataFrame.Instance().UC_Data.DataDevices(devicID).UcDataDevice.TB_Data.Text = TB_SensorAddress.Text
            MainDataFrame.Instance().UC_Data.DataDevices(devicID + 8).UcDataDevice.TB_Data.Text = TB_SensorAddress.Text
            MainDataFrame.Instance().UC_Data.DataDevices(devicID).DeviceColor.L_text.Text = TB_SensorAddress.Text
            MainDataFrame.Instance().UC_Data.DataDevices(devicID + 8).DeviceColor.L_text.Text = TB_SensorAddress.Text
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TB_SensorName_Click(sender As Object, e As EventArgs) Handles TB_SetZero.Click, TB_SensorAddress.Click, Tb_SensorName.Click
        Try
            ' The keyboard appears only when the setting is enabled; errors from either call are
            ' ignored.
            If MainDataFrame.Settings().ShowVirtualKeyboard Then VirtualKeyboard.ShowVirtualKeyboard()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TB_SetZero_TextChanged(sender As Object, e As EventArgs) Handles TB_SetZero.TextChanged

    End Sub
End Class
