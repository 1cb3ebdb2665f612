''' <summary>
''' Layout only; the serial label is filled elsewhere.
''' </summary>
Public Class UC_OptionsLicense_Serial
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.


    End Sub

    'Other names the program uses for the serial label and its caption
    Public ReadOnly Property SerialNumber As Label
        Get
            Return Lb_SerialNbr
        End Get
    End Property
    Public ReadOnly Property SerialBox As Label
        Get
            Return Lb_SerialNbr
        End Get
    End Property
    Public ReadOnly Property TextBoxSerial As Label
        Get
            Return Lb_SerialNbr
        End Get
    End Property
    Public ReadOnly Property t_serial As Label
        Get
            Return Lb_SerialNbr
        End Get
    End Property
    Public ReadOnly Property TB_Serial As Label
        Get
            Return Lb_SerialNbr
        End Get
    End Property
    Public ReadOnly Property LabelDataSerials2 As Label
        Get
            Return Lb_SerialText
        End Get
    End Property
End Class
