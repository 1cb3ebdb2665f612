''' <summary>
''' A user control that shows one GasSensor as a row in TableLayoutPanel1, with name and serial text
''' boxes, a status label and two value and unit label pairs. The constructor stores the sensor and
''' then sizes columns 5 and 6 through UpdateLicense. Edits to the name and serial boxes are copied
''' into the sensor's GasDisplay. The delete button raises Deleted carrying the sensor, and the
''' Friend properties give other code several names for the same child controls.
''' </summary>
Public Class UC_GasPageDataDisplay
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The sensor this row stands for. The text-changed handlers dereference it and its GasDisplay,
    ''' and Deleted passes it on.
    ''' </summary>
    Public device As GasSensor

    ''' <summary>
    ''' Raised only from the delete button. The row does not remove itself, so whoever handles this
    ''' event decides what deletion means.
    ''' </summary>
    Public Event Deleted As GasAnalyserHandler


#Region "Other names of the controls"
    ' The names the gas page, the data page and the setup dialog use for this row's name and
    ' serial boxes and its status, mode and value labels.
    Friend ReadOnly Property nametext As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property NameBox As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property LevelAnalyser As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property SN As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property Lb_Name As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property Label2 As TextBox
        Get
            Return Tb_Name
        End Get
    End Property
    Friend ReadOnly Property serialtext As TextBox
        Get
            Return Tb_Serial
        End Get
    End Property
    Friend ReadOnly Property SerienNummerBox As TextBox
        Get
            Return Tb_Serial
        End Get
    End Property
    Friend ReadOnly Property labeladdress As TextBox
        Get
            Return Tb_Serial
        End Get
    End Property
    Friend ReadOnly Property Address As TextBox
        Get
            Return Tb_Serial
        End Get
    End Property
    Friend ReadOnly Property Lb_Serial As TextBox
        Get
            Return Tb_Serial
        End Get
    End Property
    Friend ReadOnly Property SDA_prefix As Label
        Get
            Return Lb_Status
        End Get
    End Property
    Friend ReadOnly Property sda_unit1 As Label
        Get
            Return Lb_Unit1
        End Get
    End Property
    Friend ReadOnly Property LabelUnits As Label
        Get
            Return Lb_Unit1
        End Get
    End Property
    Friend ReadOnly Property sda1string As Label
        Get
            Return Lb_Value1
        End Get
    End Property
    Friend ReadOnly Property sda_unit2 As Label
        Get
            Return Lb_Unit2
        End Get
    End Property
    Friend ReadOnly Property sda2string As Label
        Get
            Return Lb_Value2
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The device is assigned after InitializeComponent. Only then can UpdateLicense set the column
    ''' styles, because the TableLayoutPanel exists only after InitializeComponent.
    ''' </summary>
    Public Sub New(ByVal _device As GasSensor, ByVal SatSystems As Boolean)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        device = _device

        UpdateLicense(SatSystems)

    End Sub

    ''' <summary>
    ''' Can be called again later to show or hide columns 5 and 6 on an existing row. Passing True
    ''' makes both columns size to their content.
    ''' </summary>
    Public Sub UpdateLicense(ByVal SatSystems As Boolean)
        If SatSystems Then
            TableLayoutPanel1.ColumnStyles(5).SizeType = Windows.Forms.SizeType.AutoSize
            TableLayoutPanel1.ColumnStyles(6).SizeType = Windows.Forms.SizeType.AutoSize
        Else
            ' An Absolute size type with Width 0 collapses the column, so its controls take up no
            ' room. Setting only the width would have no effect while the column is still
            ' AutoSize.
            TableLayoutPanel1.ColumnStyles(5).SizeType = Windows.Forms.SizeType.Absolute
            TableLayoutPanel1.ColumnStyles(5).Width = 0
            TableLayoutPanel1.ColumnStyles(6).SizeType = Windows.Forms.SizeType.Absolute
            TableLayoutPanel1.ColumnStyles(6).Width = 0
        End If

    End Sub

    ''' <summary>
    ''' Switches the row to a raised 3D border while the pointer is over the delete button, marking
    ''' which row the click would delete.
    ''' </summary>
    Private Sub UC_GasPageDataDisplay_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles B_DeleteChart.MouseHover
        BorderStyle = Windows.Forms.BorderStyle.Fixed3D
    End Sub

    Private Sub UC_GasPageDataDisplay_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles B_DeleteChart.MouseLeave
        BorderStyle = Windows.Forms.BorderStyle.FixedSingle
    End Sub


    'Klick löschen button
    Private Sub B_DeleteChart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_DeleteChart.Click
        ' The event arguments carry the sensor rather than this control, so handlers identify the
        ' row by its device.
        RaiseEvent Deleted(Me, New GasAnalyserEventArgs(device))
    End Sub


    Private Sub Tb_Serial_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tb_Serial.TextChanged
        ' Keeps the device's GasDisplay serial box in step with this box on every keystroke.
        ' Throws if GasDisplay is Nothing.
        device.GasDisplay.Lb_Serial.Text = Tb_Serial.Text
    End Sub
    Private Sub Tb_Name_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tb_Name.TextChanged
        ' Same mirroring as for the serial box, applied to the name.
        device.GasDisplay.Lb_Name.Text = Tb_Name.Text
    End Sub

End Class
