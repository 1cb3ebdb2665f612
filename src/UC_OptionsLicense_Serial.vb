''' <summary>
''' Layout only; the serial label is filled elsewhere.
''' </summary>
Public Class UC_OptionsLicense_Serial
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.


    End Sub
End Class
