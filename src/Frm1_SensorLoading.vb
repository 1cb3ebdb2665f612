''' <summary>
''' Runs a setup wizard of three panels: HD camera addresses on Panel2, depth-sensor ids on Panel1
''' and gas analysers on Panel3, using controls owned by the main form's option pages. Load moves
''' each of the eight depth devices' button and id box into this form's group boxes and starts
''' Timer1, which keeps counting connected devices. FormClosing hands those controls back, so
''' SensorPageSetup must record whether Load finished moving them. License check boxes decide which
''' panel opens first and where Next and Finish lead, and each finish copies the values entered here
''' back to the main form. A camera scan reports back through the HDcamScanned event.
''' </summary>
Public Class Frm1_SensorLoading

    ''' <summary>
    ''' Set only after Load has moved every device control and started Timer1; FormClosing returns
    ''' the controls and stops the timer only when it is True.
    ''' </summary>
    Dim SensorPageSetup As Boolean
    ''' <summary>
    ''' B_Finish2 pairs these by index with UC_Gas.GasSensors, so entry i must belong to gas sensor
    ''' i.
    ''' </summary>
    Public SDA_DataDisplay As New List(Of UC_GasPageDataDisplay)
    ''' <summary>
    ''' The gas page puts each entry of SDA_DataDisplay in this scrolling panel of the gas step.
    ''' </summary>
    Friend ReadOnly Property R_UserData As Panel
        Get
            Return Panel4
        End Get
    End Property

#Region "Language Variables"
    ''' <summary>
    ''' These texts are read by HDcamScan_Completed and SensorStatusCheck, and ApplyLanguage
    ''' replaces them; the initial values equal those of its Case Else.
    ''' </summary>
    Dim HD_FoundAll As String = ajd.alo.aZ
    Dim HD_FoundSome As String = ajd.alo.az
    Dim HD_FoundSomeNotFound As String = ajd.alo.BA
    Dim HD_NotFound As String = ajd.alo.Ba
    Dim ComStatus_NoneAvailable As String = ajd.alo.BB
    Dim ComStatus_NoneAvailable2 As String = ajd.alo.Bb
#End Region


    Private Sub Frm1_SensorLoading_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Adding a control to another container's Controls removes it from its current parent,
            ' so these buttons and id boxes leave the options page until FormClosing adds them
            ' back.
            Dim formGroupBox() As GroupBox = New GroupBox() {GroupBox0, GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7}

            ' The count of 8 assumes UC_OptionsDepth.Devices has at least eight entries; fewer
            ' throws, and the Catch closes the form.
            For i As Integer = 0 To 7

                formGroupBox(i).Controls.Add(GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceButton)
                formGroupBox(i).Controls.Add(GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox)

            Next

            Timer1.Start()
            SensorPageSetup = True

        Catch ex As Exception
            Me.Close()
        End Try

        Try

            ' Picks the first panel. With no HD camera, or no HD camera license, the depth panel
            ' opens instead. Without a depth-sensor license the gas panel opens. Otherwise the
            ' panels are left as they are.
            If videodevice(0).isHD = False Then
                Panel2.Visible = False
                Panel1.Visible = True

                If GlobalVariables.MainForm.UC_OptionsLicense.CB_DepthSensors.Checked = False Then
                    Panel1.Visible = False
                    Panel3.Visible = True
                End If

            Else
                If GlobalVariables.MainForm.UC_OptionsLicense.CB_HDCameras.Checked = False Then
                    Panel2.Visible = False
                    Panel1.Visible = True

                    If GlobalVariables.MainForm.UC_OptionsLicense.CB_DepthSensors.Checked = False Then
                        Panel1.Visible = False
                        Panel3.Visible = True
                    End If

                Else


                    Dim Labels As Label() = New Label() {Lb_HD0, Lb_HD1, Lb_HD2, Lb_HD3}
                    Dim Textboxes As TextBox() = New TextBox() {TB_HD0, TB_HD1, TB_HD2, TB_HD3}


                    ' Only four labels and text boxes exist, so deviceqty above 4 throws here and
                    ' the form closes. Each camera box starts with the id of the depth device at
                    ' the same index.
                    For i As Integer = 0 To deviceqty - 1
                        Labels(i).Visible = True
                        Textboxes(i).Visible = True
                        Textboxes(i).Text = GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox.Text
                    Next
                End If


            End If

        Catch ex As Exception
            Me.Close()
        End Try

    End Sub

    Private Sub B_Finish_Click(sender As Object, e As EventArgs) Handles B_Finish.Click

        Try
            ' The four camera addresses go back to the video options page before the step changes.
            ' A failure here is ignored so that the step change still runs.
            GlobalVariables.MainForm.UC_OptionsVideo.tb_HD0.Text = TB_HD0.Text
            GlobalVariables.MainForm.UC_OptionsVideo.tb_HD1.Text = TB_HD1.Text
            GlobalVariables.MainForm.UC_OptionsVideo.tb_HD2.Text = TB_HD2.Text
            GlobalVariables.MainForm.UC_OptionsVideo.tb_HD3.Text = TB_HD3.Text
        Catch ex As Exception

        End Try

        Try

            ' With a gas-analyser license the wizard moves on to the gas panel and is re-centred,
            ' because that panel can change the layout. Without the license the wizard ends.
            If GlobalVariables.MainForm.UC_OptionsLicense.CB_GasAnalysers.Checked = True Then
                Panel1.Visible = False
                Panel3.Visible = True
                SharedSub.CenterForm(Me, Nothing)
            Else
                Me.Close()
            End If

        Catch ex As Exception
            Me.Close()
        End Try


    End Sub

    Private Sub B_Finish2_Click(sender As Object, e As EventArgs) Handles B_Finish2.Click

        Try

            ' Copies each value and unit caption into the main gas display at the same index. Any
            ' failure, such as fewer GasSensors than SDA_DataDisplay entries, stops the copying,
            ' and the form still closes.
            For i = 0 To SDA_DataDisplay.Count - 1

                GlobalVariables.MainForm.UC_Gas.GasSensors(i).GasDisplay.Label2.Text = SDA_DataDisplay(i).Label2.Text
                GlobalVariables.MainForm.UC_Gas.GasSensors(i).GasDisplay.LabelUnits.Text = SDA_DataDisplay(i).LabelUnits.Text

            Next

        Catch ex As Exception

        End Try

        Me.Close()

    End Sub

    Private Sub Frm1_SensorLoading_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' Each device control goes back to its AllottedContainer. An id box whose button has
            ' FlatStyle.Flat is disabled again, so the id of a device in that state cannot be
            ' edited once it is back on the options page.
            If SensorPageSetup = True Then
                Dim formGroupBox() As GroupBox = New GroupBox() {GroupBox0, GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7}

                For i As Integer = 0 To 7

                    GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).AllottedContainer.Controls.Add(GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceButton)
                    GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).AllottedContainer.Controls.Add(GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox)

                    If GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceButton.FlatStyle = FlatStyle.Flat Then GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox.Enabled = False

                Next

                Timer1.Stop()

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckKeyPressIsNumeric(sender As Object, e As KeyPressEventArgs) Handles TB_HD0.KeyPress, TB_HD1.KeyPress, TB_HD2.KeyPress, TB_HD3.KeyPress
        ' Lets through backspace (code 8) and the digits 0 to 9 (codes 48 to 57). Marking any
        ' other key as handled keeps it out of the box. For example, "a" (97) is dropped.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub sel_textAll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_HD0.Click, TB_HD1.Click, TB_HD2.Click, TB_HD3.Click
        Try
            ' Clicking a camera box only opens the on-screen keyboard, and only when the setting
            ' asks for it. No text is selected here.
            If GlobalVariables.Settings.ShowVirtualKeyboard = True Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub B_Next_Click(sender As Object, e As EventArgs) Handles B_Next.Click

        Try

            ' Leaves the camera panel for the depth panel when depth sensors are licensed,
            ' otherwise ends the wizard.
            If GlobalVariables.MainForm.UC_OptionsLicense.CB_DepthSensors.Checked = True Then
                Panel2.Visible = False
                Panel1.Visible = True
            Else
                Me.Close()
            End If


        Catch ex As Exception
            Me.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick while the form is open. It counts how many of the eight device
    ''' buttons are exactly Color.Green. For example, three green buttons show "3" followed by
    ''' ComStatus_NoneAvailable2, and none shows ComStatus_NoneAvailable.
    ''' </summary>
    Private Sub SensorStatusCheck(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim ConnectedHD As Integer


        Try
            For i As Integer = 0 To 7
                If GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceButton.BackColor = Color.Green Then
                    ConnectedHD += 1
                End If
            Next


            If ConnectedHD = 0 Then
                Lb_DepthStatus.Text = ComStatus_NoneAvailable
            Else
                Lb_DepthStatus.Text = ConnectedHD.ToString & ComStatus_NoneAvailable2
            End If

        Catch ex As Exception
            Me.Close()
        End Try

    End Sub

    Private Sub ButtonAutoConfigure_Click(sender As Object, e As EventArgs) Handles ButtonAutoConfigure.Click

        Dim RetunvalDiff As Boolean = True

        Try


            ' With a single device the id checks are skipped and the progress bar is shown
            ' straight away.
            If GlobalVariables.MainForm.UC_OptionsDepth.Devices.Length > 1 Then

                For i As Integer = 0 To GlobalVariables.MainForm.UC_OptionsDepth.Devices.Length - 1
                    Try

                        ' Each id must parse to a value from 1 to 99, and an id equal to
                        ' ajd.alo.ap stops with a message. A text that fails Integer.Parse is
                        ' caught inside the loop, so that device is skipped and checking goes on.
                        If GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox.Text <> ajd.alo.ap Then

                            If Integer.Parse(GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox.Text) < 1 Or Integer.Parse(GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox.Text) > 99 Then
                                MessageBox.Show(ajd.alo.bB)
                                Exit Sub
                            End If

                        Else

                            MessageBox.Show(ajd.alo.bb)
                            Exit Sub

                        End If

                    Catch ex As Exception

                    End Try
                Next

                ' Compares every pair once (j starts at i + 1). Only devices whose buttons are
                ' both FlatStyle.Flat take part. For example, ids "5" and "5" on two flat buttons
                ' set RetunvalDiff False, but the same ids clash with nothing if either button is
                ' not flat.
                For i As Integer = 0 To GlobalVariables.MainForm.UC_OptionsDepth.Devices.Length - 2

                    Try

                        If GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceButton.FlatStyle = FlatStyle.Flat Then


                            For j As Integer = i + 1 To GlobalVariables.MainForm.UC_OptionsDepth.Devices.Length - 1

                                If GlobalVariables.MainForm.UC_OptionsDepth.Devices(j).DeviceButton.FlatStyle = FlatStyle.Flat Then


                                    If GlobalVariables.MainForm.UC_OptionsDepth.Devices(j).DeviceIdBox.Text = GlobalVariables.MainForm.UC_OptionsDepth.Devices(i).DeviceIdBox.Text Then
                                        RetunvalDiff = False
                                    End If

                                End If

                            Next


                        End If

                    Catch ex As Exception

                    End Try

                Next


            End If

            If RetunvalDiff = True Then
                ProgressBar1.Visible = True

                ' brings focus to Depth Senson Progres Bar
                ControlHelper.BringToFocus(ProgressBar1)

            Else
                MessageBox.Show(ajd.alo.bC)
            End If

        Catch ex As Exception
            Me.Close()
        End Try

    End Sub

    Private Sub B_CameraConnect_Click(sender As Object, e As EventArgs) Handles B_CameraConnect.Click

        Dim Textboxes As TextBox() = New TextBox() {TB_HD0, TB_HD1, TB_HD2, TB_HD3}

        Try

            ' With no cameras there is nothing to check or scan.
            If deviceqty <= 0 Then Exit Sub

            ' Camera numbers must lie from 12 to 99, unlike the 1 to 99 range for depth ids. A
            ' text that fails Integer.Parse reaches the outer Catch and closes the form.
            For i As Integer = 0 To deviceqty - 1
                If Textboxes(i).Text <> ajd.alo.ap Then
                    If Integer.Parse(Textboxes(i).Text) < 12 Or Integer.Parse(Textboxes(i).Text) > 99 Then
                        MessageBox.Show(ajd.alo.bc)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(ajd.alo.bb)
                    Exit Sub
                End If
            Next

            Dim CheckUniqueness As Boolean = True

            If deviceqty > 1 Then
                ' Pairwise duplicate check over the first deviceqty boxes. For example, "12",
                ' "15", "12" sets CheckUniqueness False on the pair (0, 2).
                For i As Integer = 0 To deviceqty - 2
                    For j As Integer = i + 1 To deviceqty - 1
                        If Textboxes(j).Text = Textboxes(i).Text Then
                            CheckUniqueness = False
                        End If
                    Next
                Next
            End If

            If CheckUniqueness = True Then


                ' All four boxes are passed whatever deviceqty is. HDcamScan_Completed reads
                ' results only for indexes below deviceqty.
                Dim ips(3) As String

                ips(0) = TB_HD0.Text
                ips(1) = TB_HD1.Text
                ips(2) = TB_HD2.Text
                ips(3) = TB_HD3.Text

                ProgressBar2.Visible = True
                ProgressBar2.Value = 10
                ' Disabling the button until the scan reports back keeps a second click from
                ' adding the handler twice.
                B_CameraConnect.Enabled = False

                ' The handler is attached before ScanForHD starts, so a result raised during the
                ' call is not missed.
                AddHandler HDcamScanned, AddressOf HDcamScan_Completed

                ScanForHD(ips)

            Else
                MessageBox.Show(ajd.alo.bD)
            End If
        Catch ex As Exception
            Me.Close()
        End Try

    End Sub

    Private Sub HDcamScan_Completed(sender As Object, e As HDscanEventArgs)

        Try
            ' Detaching first means a later scan started by another click does not run this
            ' handler twice.
            RemoveHandler HDcamScanned, AddressOf HDcamScan_Completed
            ProgressBar2.Value = 100

            B_CameraConnect.Enabled = True

            Dim status As Boolean


            ' When every camera answered, one summary text is shown. Otherwise the found and
            ' missing addresses are listed separately. For example, deviceqty 3 with HDfound True,
            ' False, True puts CamIP(0) and CamIP(2) in FoundCams and CamIP(1) in NotFoundCams.
            If e.HDqty = deviceqty Then
                status = True
                Lb_CamStatus.Text = HD_FoundAll
            Else
                status = e.HDqty > 0
                Dim FoundCams As String = HD_FoundSome & ajd.alo.bd
                Dim NotFoundCams As String = HD_FoundSomeNotFound & ajd.alo.bd
                For i As Integer = 0 To deviceqty - 1
                    If e.HDfound(i) = True Then
                        FoundCams &= e.CamIP(i) & ajd.alo.aQ
                    Else
                        NotFoundCams &= e.CamIP(i) & ajd.alo.aQ
                    End If
                Next

                ' Each list had ajd.alo.aQ appended after every address. The last character of
                ' both strings is removed before they are joined.
                FoundCams = FoundCams.Remove(FoundCams.Length - 1, 1)
                NotFoundCams = NotFoundCams.Remove(NotFoundCams.Length - 1, 1)

                Lb_CamStatus.Text = FoundCams & ajd.alo.bd & NotFoundCams
            End If

            ' status is False only when HDqty is 0. That replaces the list built above with
            ' HD_NotFound.
            If status = False Then
                Lb_CamStatus.Text = HD_NotFound
            End If

        Catch ex As Exception
            Me.Close()
        End Try

    End Sub

    Private Sub B_AddGasAnalyser_Click(sender As Object, e As EventArgs) Handles B_AddGasAnalyser.Click

        Try

            ' Adding an analyser is left entirely to UC_Gas, and its failures are ignored.
            GlobalVariables.MainForm.UC_Gas.Add_GasAnalyser()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub B_InitGasAnalyser_Click(sender As Object, e As EventArgs) Handles B_InitGasAnalyser.Click

        Try

            ' Port setup is delegated to UC_Gas.AutoConfigPorts, and any exception it throws is
            ' discarded.
            GlobalVariables.MainForm.UC_Gas.AutoConfigPorts()

        Catch ex As Exception

        End Try

    End Sub

    Public Sub ApplyLanguage(ByVal language As String)

        ' Each case sets every caption and the six message fields, then resets Lb_CamStatus and
        ' Lb_DepthStatus to their "none" texts. A call after a scan therefore clears the shown
        ' result, while the depth status is rewritten on the next Timer1 tick. The same caption
        ' serves B_CameraConnect, ButtonAutoConfigure and B_InitGasAnalyser, and both finish
        ' buttons share one.
        Select Case language
            Case ajd.alo.bE
                Label3.Text = ajd.alo.bf
                Lb_HD0.Text = ajd.alo.bG
                Lb_HD1.Text = ajd.alo.bg
                Lb_HD2.Text = ajd.alo.bH
                Lb_HD3.Text = ajd.alo.bh
                Label5.Text = ajd.alo.bI
                HD_FoundAll = ajd.alo.bi
                HD_FoundSome = ajd.alo.bJ
                HD_FoundSomeNotFound = ajd.alo.bj
                HD_NotFound = ajd.alo.bK
                Lb_CamStatus.Text = HD_NotFound
                B_CameraConnect.Text = ajd.alo.bk
                B_Next.Text = ajd.alo.bL
                Label1.Text = ajd.alo.bl
                Label2.Text = ajd.alo.bI
                ComStatus_NoneAvailable = ajd.alo.bM
                ComStatus_NoneAvailable2 = ajd.alo.bm
                Lb_DepthStatus.Text = ComStatus_NoneAvailable
                ButtonAutoConfigure.Text = ajd.alo.bk
                B_Finish.Text = ajd.alo.bN
                Label4.Text = ajd.alo.bn
                B_AddGasAnalyser.Text = ajd.alo.bO
                B_InitGasAnalyser.Text = ajd.alo.bk
                B_Finish2.Text = ajd.alo.bN
            ' This case matches the lowercased text of ajd.alo.be(), not the value itself.
            Case LCase(ajd.alo.be())
                Label3.Text = ajd.alo.bo
                Lb_HD0.Text = ajd.alo.bP
                Lb_HD1.Text = ajd.alo.bp
                Lb_HD2.Text = ajd.alo.bQ
                Lb_HD3.Text = ajd.alo.bq
                Label5.Text = ajd.alo.bR
                HD_FoundAll = ajd.alo.br
                HD_FoundSome = ajd.alo.bS
                HD_FoundSomeNotFound = ajd.alo.bs
                HD_NotFound = ajd.alo.bT
                Lb_CamStatus.Text = HD_NotFound
                B_CameraConnect.Text = ajd.alo.bt
                B_Next.Text = ajd.alo.bU
                Label1.Text = ajd.alo.bu
                Label2.Text = ajd.alo.bR
                ComStatus_NoneAvailable = ajd.alo.bV
                ComStatus_NoneAvailable2 = ajd.alo.bv
                Lb_DepthStatus.Text = ComStatus_NoneAvailable
                ButtonAutoConfigure.Text = ajd.alo.bt
                B_Finish.Text = ajd.alo.bW
                Label4.Text = ajd.alo.bw
                B_AddGasAnalyser.Text = ajd.alo.bX
                B_InitGasAnalyser.Text = ajd.alo.bt
                B_Finish2.Text = ajd.alo.bW
            Case ajd.alo.bF
                Label3.Text = ajd.alo.bx
                Lb_HD0.Text = ajd.alo.bY
                Lb_HD1.Text = ajd.alo.by
                Lb_HD2.Text = ajd.alo.bZ
                Lb_HD3.Text = ajd.alo.bz
                Label5.Text = ajd.alo.Bi
                HD_FoundAll = ajd.alo.CA
                HD_FoundSome = ajd.alo.Ca
                HD_FoundSomeNotFound = ajd.alo.CB
                HD_NotFound = ajd.alo.Cb
                Lb_CamStatus.Text = HD_NotFound
                B_CameraConnect.Text = ajd.alo.CC
                B_Next.Text = ajd.alo.Cc
                Label1.Text = ajd.alo.CD
                Label2.Text = ajd.alo.Bi
                ComStatus_NoneAvailable = ajd.alo.Cd
                ComStatus_NoneAvailable2 = ajd.alo.CE
                Lb_DepthStatus.Text = ComStatus_NoneAvailable
                ButtonAutoConfigure.Text = ajd.alo.CC
                B_Finish.Text = ajd.alo.Ce
                Label4.Text = ajd.alo.CF
                B_AddGasAnalyser.Text = ajd.alo.Cf
                B_InitGasAnalyser.Text = ajd.alo.CC
                B_Finish2.Text = ajd.alo.Ce
            ' Any unmatched language gets the same message texts as the field initializers.
            Case Else
                Label3.Text = ajd.alo.Br
                Lb_HD0.Text = ajd.alo.BN
                Lb_HD1.Text = ajd.alo.BM
                Lb_HD2.Text = ajd.alo.BL
                Lb_HD3.Text = ajd.alo.BK
                Label5.Text = ajd.alo.Bi
                HD_FoundAll = ajd.alo.aZ
                HD_FoundSome = ajd.alo.az
                HD_FoundSomeNotFound = ajd.alo.BA
                HD_NotFound = ajd.alo.Ba
                Lb_CamStatus.Text = HD_NotFound
                B_CameraConnect.Text = ajd.alo.CG
                B_Next.Text = ajd.alo.BT
                Label1.Text = ajd.alo.BC
                Label2.Text = ajd.alo.Bi
                ComStatus_NoneAvailable = ajd.alo.BB
                ComStatus_NoneAvailable2 = ajd.alo.Bb
                Lb_DepthStatus.Text = ComStatus_NoneAvailable
                ButtonAutoConfigure.Text = ajd.alo.CG
                B_Finish.Text = ajd.alo.BD
                Label4.Text = ajd.alo.BY
                B_AddGasAnalyser.Text = ajd.alo.Bw
                B_InitGasAnalyser.Text = ajd.alo.CG
                B_Finish2.Text = ajd.alo.BD
        End Select

    End Sub
 
End Class
