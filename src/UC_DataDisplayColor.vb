''' <summary>
''' A user control that shows one device's name and serial and lets the user pick a drawing color
''' for that device. Choosing an entry in the color combo box raises DataColorChangedEvnt with the
''' device and the matching Color. The constructors hook the name and serial text boxes of the
''' device's gas display, so the labels update whenever those boxes change. The read-only Friend
''' properties at the end expose the inner controls under other names.
''' </summary>
Public Class UC_DataDisplayColor
#Region "Members"
    Private device As DataDevice
    ''' <summary>
    ''' Text appended after " / " in the serial label; only the first constructor sets it, so with
    ''' the second one it stays Nothing and the label ends in " / ".
    ''' </summary>
    Private _seriename As String
#End Region

#Region "Events"
    Public Event DataColorChangedEvnt As DataColorEventHandler
#End Region

#Region "Contructor"
    Public Sub New(ByVal _device As DataDevice, ByVal _SerieName As String)
        MyBase.New
        InitializeComponent()
        Me.device = _device
        Me._seriename = _SerieName
        ' The device is stored first because this selection can fire SelectedIndexChanged, and
        ' that handler puts the device into the event args; no outside handler can be attached
        ' yet, so that first raise reaches no subscriber.
        Me.Cb_Color.SelectedIndex = 0
        ' If the device, its analyser, its display or a box is Nothing, the exception is swallowed
        ' and the labels simply stay unlinked; a failure on the first AddHandler also skips the
        ' second.
        Try
            AddHandler Me.device.gasanalyser.GasDisplay.NameBox.TextChanged, AddressOf NameBox_TextChanged
            AddHandler Me.device.gasanalyser.GasDisplay.SerienNummerBox.TextChanged, AddressOf SerienNummerBox_TextChanged
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same wiring as above, but without a series name for the serial label.
    ''' </summary>
    Public Sub New(ByVal _device As DataDevice)
        MyBase.New
        InitializeComponent()
        Me.device = _device
        Me.Cb_Color.SelectedIndex = 0
        Try
            AddHandler Me.device.gasanalyser.GasDisplay.NameBox.TextChanged, AddressOf NameBox_TextChanged
            AddHandler Me.device.gasanalyser.GasDisplay.SerienNummerBox.TextChanged, AddressOf SerienNummerBox_TextChanged
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "MySubs"
    ''' <summary>
    ''' Maps the item text to a Color and raises the event, e.g. "DarkGreen" gives Color.DarkGreen;
    ''' text not in the list falls back to Blue.
    ''' </summary>
    Private Sub Cb_Color_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb_Color.SelectedIndexChanged
        Try
            ' Late-bound call on sender; with no selection, SelectedItem is Nothing, the call
            ' throws, and no event is raised.
            Dim cb_selectedItem As String = sender.SelectedItem.ToString
            Select Case cb_selectedItem
                Case "Blue"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.Blue))
                Case "DarkBlue"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.DarkBlue))
                Case "Purple"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.Purple))
                Case "Fuchsia"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.Fuchsia))
                Case "Red"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.Red))
                Case "DarkRed"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.DarkRed))
                Case "Orange"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.Orange))
                Case "DarkOrange"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.DarkOrange))
                Case "Green"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.Green))
                Case "DarkGreen"
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.DarkGreen))
                Case Else
                    RaiseEvent DataColorChangedEvnt(Me, New DataColorEventArgs(Me.device, Drawing.Color.Blue))
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NameBox_TextChanged(sender As Object, e As EventArgs)
        Try
            Dim T_Box As TextBox = CType(sender, TextBox)
            Me.Lb_Name.Text = T_Box.Text
        Catch ex As Exception
            ' NOP
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the serial label on every change to the serial box.
    ''' </summary>
    Private Sub SerienNummerBox_TextChanged(sender As Object, e As EventArgs)
        Try
            Dim T_Box As TextBox = CType(sender, TextBox)
            ' Example: serial "1234" with series name "O2" gives "1234 / O2".
            Me.Lb_Serial.Text = T_Box.Text + " / " + Me._seriename
        Catch ex As Exception
            ' NOP
        End Try
    End Sub
#End Region

#Region "Names the data page, the depth options and the report use for the panel controls"
    Friend ReadOnly Property c As ComboBox
        Get
            Return Cb_Color
        End Get
    End Property
    Friend ReadOnly Property Lb_lastchange As Label
        Get
            Return Lb_Value
        End Get
    End Property
    ''' <summary>
    ''' This property and L_text both return Lb_Serial, so callers using either name change the same
    ''' label.
    ''' </summary>
    Friend ReadOnly Property Lb_AdressTitle As Label
        Get
            Return Lb_Serial
        End Get
    End Property
    Friend ReadOnly Property L_text As Label
        Get
            Return Lb_Serial
        End Get
    End Property
    Friend ReadOnly Property BG_title As Label
        Get
            Return Lb_Name
        End Get
    End Property
    Friend ReadOnly Property Lb_TItle As Label
        Get
            Return Lb_NameTitle
        End Get
    End Property
    Friend ReadOnly Property T_NewData As Label
        Get
            Return Lb_SerialTitle
        End Get
    End Property
    Friend ReadOnly Property Lb_lastchangetitle As Label
        Get
            Return Lb_ValueTitle
        End Get
    End Property
    Friend ReadOnly Property Lb_chart As Label
        Get
            Return Lb_ColorTitle
        End Get
    End Property
#End Region

End Class
