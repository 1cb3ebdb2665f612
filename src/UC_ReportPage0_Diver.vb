''' <summary>
''' A user control for one diver and tender pair on a report page. The constructor takes a
''' zero-based diver index, numbers the diver and tender labels from it, and empties both name combo
''' boxes. Language rewrites the labels for the chosen language. Clicking the bank or bailout boxes
''' can open the on-screen keyboard. Read-only properties give other code access to the diver combo
''' box and the device combo box under more than one name.
''' </summary>
Public Class UC_ReportPage0_Diver

    Dim divernbr As Integer

    Public Sub New(ByVal _divernbr As Integer)

        InitializeComponent()
        divernbr = _divernbr
        ' Labels show the index plus one, so index 0 shows number 1.
        Me.Lb_Diver.Text = lng.Diver_English & (divernbr + 1).ToString
        Me.Lb_Tender.Text = lng.Tender_English & (divernbr + 1).ToString
        Me.Cb_Diver.Items.Clear()
        Me.Cb_Tender.Items.Clear()

    End Sub

    Public Sub Language(ByVal _language As String)
        Try
            ' Any value that matches no case falls through to the English labels. An exception
            ' partway through leaves the labels already set and is ignored.
            Select Case _language
                Case lng.Lng_Dutch ' Nederlands
                    Me.Lb_Diver.Text = lng.Diver_Dutch & (divernbr + 1).ToString
                    Me.Lb_Tender.Text = lng.Tender_Dutch & (divernbr + 1).ToString
                    Me.Lb_Bank1.Text = lng.Bank1
                    Me.Lb_Bank2.Text = lng.Bank2
                    Me.Lb_Bailout.Text = lng.Bailout

                Case lng.Lng_French 'Française 
                    Me.Lb_Diver.Text = lng.Diver_French & (divernbr + 1).ToString
                    Me.Lb_Tender.Text = lng.Tender_English & (divernbr + 1).ToString
                    Me.Lb_Bank1.Text = lng.Bank1_French
                    Me.Lb_Bank2.Text = lng.Bank2_French
                    Me.Lb_Bailout.Text = lng.Bailout_French

                Case lng.Lng_Spanish ' Spanish
                    Me.Lb_Diver.Text = lng.Diver_Spanish & (divernbr + 1).ToString
                    Me.Lb_Tender.Text = lng.Tender_Spanish & (divernbr + 1).ToString
                    Me.Lb_Bank1.Text = lng.Bank1
                    Me.Lb_Bank2.Text = lng.Bank2
                    Me.Lb_Bailout.Text = lng.Bailout

                Case Else ' Anders Engels
                    Me.Lb_Diver.Text = lng.Diver_English & (divernbr + 1).ToString
                    Me.Lb_Tender.Text = lng.Tender_English & (divernbr + 1).ToString
                    Me.Lb_Bank1.Text = lng.Bank1
                    Me.Lb_Bank2.Text = lng.Bank2
                    Me.Lb_Bailout.Text = lng.Bailout

            End Select
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' One handler serves all three text boxes. The keyboard opens only when the user setting is
    ''' on, and any error is ignored.
    ''' </summary>
    Private Sub UC_ReportPage0_Diver_Click(sender As Object, e As EventArgs) Handles TB_Bank2.Click, TB_Bank1.Click, TB_Bailout.Click

        Try
            If My.Settings.ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception

        End Try

    End Sub


    ' Diver details written to the report log, and the dive device this diver uses.
    Friend B_gsm As New TextBox
    Friend B_email As New TextBox
    Friend b_life As New TextBox
    Friend b_death As New TextBox
    Friend b_incident As New TextBox
    Friend CBDevice As New ComboBox

    ''' <summary>
    ''' Both this property and txt_DiverName return the same Cb_Diver instance.
    ''' </summary>
    Friend ReadOnly Property B_fullname As ComboBox
        Get
            Return Cb_Diver
        End Get
    End Property

    Friend ReadOnly Property txt_DiverName As ComboBox
        Get
            Return Cb_Diver
        End Get
    End Property

    ''' <summary>
    ''' Returns CBDevice, which is created with the fields above and is not filled here.
    ''' </summary>
    Friend ReadOnly Property DevicesNumberUC_Dive As ComboBox
        Get
            Return CBDevice
        End Get
    End Property

End Class
