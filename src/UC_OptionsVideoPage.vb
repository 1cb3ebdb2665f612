''' <summary>
''' Holds the video options page: it builds per-device audio, streaming and level controls for
''' deviceqty devices, and it writes each change straight into shared program state such as
''' VO_isNTSC, VD_cameraorder, Slice and the videodevice objects. Init must run before the other
''' members, because it sizes StreamParams, ControlList and ParamsRecoveredFromSave and subscribes
''' to RecordingEvent and HDcamScanned. Saved settings travel as ObjGralLng.Eu-separated text. The
''' Save functions write that text, the matching Init…Parameters subs parse it by field position,
''' and the Default… subs set fixed values instead. Several buttons are two-state toggles whose
''' state lives in Reordering, configHD or the button caption itself, so Language rebuilds those
''' captions after it swaps strings. Changecontrols ties the enabling of the settings groups to
''' recording activity, and it stays inert until the Load event sets InitOver.
''' </summary>
Public Class UC_OptionsVideoPage
    ''' <summary>
    ''' Stays False until the Load event, and Changecontrols returns at once while it is False, so
    ''' its Invoke calls run only after the control has loaded.
    ''' </summary>
    Dim InitOver As Boolean = False
    ''' <summary>
    ''' Set at the end of InitGlobalVideoParameters on every path, including the early exit for
    ''' short input. Until then a change of the preview combo box stores the renderer but does not
    ''' restart devices.
    ''' </summary>
    Dim ParamsLoaded As Boolean = False

    ''' <summary>
    ''' Success flags for loaded settings: slot 0 is for the global string and slot devID + 1 for
    ''' each device string. Init gives it upper bound deviceqty, which makes deviceqty + 1 slots. A
    ''' slot stays False when its parse fails partway.
    ''' </summary>
    Public ParamsRecoveredFromSave() As Boolean
    ''' <summary>
    ''' One audio panel per device, created only when device 0 is not HD. The HD path uses
    ''' AudioControlHD instead, so the code that touches ControlList checks isHD first.
    ''' </summary>
    Dim ControlList As UC_OptionsVideo_Audio()
    ''' <summary>
    ''' The single audio panel for all devices, created only on the HD path of Init.
    ''' </summary>
    Public AudioControlHD As UC_OptionsVideo_AudioHD
    ''' <summary>
    ''' Streaming parameters
    ''' </summary>
    Public StreamParams() As UC_OptionsVideo_Stream

    ''' <summary>
    ''' Reordering of devices = True
    ''' </summary>
    Public Reordering As Boolean = False

    ''' <summary>
    ''' Configuring HD devices = True
    ''' </summary>
    Public configHD As Boolean = False

    ''' <summary>
    ''' Selected video video quality
    ''' </summary>
    Public selectedQuality As Integer = 0

    ''' <summary>
    ''' Public caption strings that Language replaces with the chosen language's text.
    ''' </summary>
    Public strspaceleft0 As String = ObjGralLng.Zx
    Public strspaceleft1 As String = ObjGralLng.ZY
    Public strvideohoursleft As String = ObjGralLng.Zy

    ''' <summary>
    ''' Captions for the two states of the three toggle buttons: camera assignment, stream apply and
    ''' HD config. ButtonApplyStreamParams_Click finds its state by comparing its caption with
    ''' ApplyAssignButtonString, so Language must set both strings before it re-captions the
    ''' buttons.
    ''' </summary>
    Dim ApplyAssignButtonString As String = ObjGralLng.dI
    Dim AssignButtonString As String = ObjGralLng.iu
    Dim HDconfigString As String = ObjGralLng.ZZ

    Sub Init()

        ' X position of the next column of audio panels. It starts with a 5-pixel margin and grows
        ' by one panel width after each pair.
        Dim maxwidth As Integer = 5

        ' Removes the camera-assignment entries beyond the device count, matching them by text.
        ' One device removes three entries, two remove two, three remove one, and four or more
        ' remove none.
        Select Case deviceqty
            Case 1
                ListBoxCameraAssign.Items.Remove(ObjGralLng.zD)
                ListBoxCameraAssign.Items.Remove(ObjGralLng.zc)
                ListBoxCameraAssign.Items.Remove(ObjGralLng.zC)
            Case 2
                ListBoxCameraAssign.Items.Remove(ObjGralLng.zD)
                ListBoxCameraAssign.Items.Remove(ObjGralLng.zc)
            Case 3
                ListBoxCameraAssign.Items.Remove(ObjGralLng.zD)
        End Select

        ' Upper bound deviceqty gives one extra slot, because slot 0 is the flag for the global
        ' settings.
        ReDim ParamsRecoveredFromSave(deviceqty)
        ReDim StreamParams(deviceqty - 1)

        ' Whether the page is HD is judged from device 0 alone, and that choice governs the whole
        ' page.
        If videodevice(0).isHD = False Then
            ReDim ControlList(deviceqty - 1)
            For i As Integer = 0 To deviceqty - 1
                ControlList(i) = New UC_OptionsVideo_Audio
                ControlList(i).devID = i
                PanelAudio.Controls.Add(ControlList(i))
                ControlList(i).GroupBoxCamera.Text = i.ToString
                ' Panels go in columns of two: even indices on the top row, odd ones below, and
                ' the column moves right after each odd panel. With 200-pixel-wide panels of
                ' height H and four devices, the panels land at (5,0), (5,H), (205,0) and (205,H).
                If i Mod 2 = 0 Then
                    ControlList(i).Location = New Point(maxwidth, 0)
                Else
                    ControlList(i).Location = New Point(maxwidth, ControlList(i).Height)
                    maxwidth += ControlList(i).Width

                End If

            Next
        Else
            AudioControlHD = New UC_OptionsVideo_AudioHD
            PanelAudio.Controls.Add(AudioControlHD)
            AudioControlHD.Dock = DockStyle.Fill
        End If

        ' Each new tab is appended after the tab already at index 0, so device i's tab sits at
        ' index i + 1 while this loop runs.
        For i As Integer = 0 To deviceqty - 1
            StreamParams(i) = New UC_OptionsVideo_Stream
            StreamParams(i).Dock = DockStyle.Fill
            TabControlStreaming.TabPages.Add(ObjGralLng.Fe + (i + 1).ToString)
            TabControlStreaming.TabPages(i + 1).BackColor = Color.DarkOrange
            TabControlStreaming.TabPages(i + 1).BorderStyle = BorderStyle.Fixed3D
            TabControlStreaming.TabPages(i + 1).Controls.Add(StreamParams(i))
        Next

        ' Removing that first tab shifts each device tab down to index i. Language and
        ' ButtonAssign_Click rely on this when they address TabPages(i) for slot i.
        TabControlStreaming.TabPages.RemoveAt(0)

        ' Sliders and devices both start at the mid value 128 for contrast, saturation and
        ' brightness and at 0 for hue, so the sliders match what the loop below sends to the
        ' devices.
        sldContrast.Value = &H80
        sldSaturation.Value = &H80
        sldBrightness.Value = &H80
        sldHue.Value = &H0

        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetBrightness(&H80)
            videodevice(i).SetContrast(&H80)
            videodevice(i).SetSaturation(&H80)
            videodevice(i).SetHUE(&H0)
        Next

        GroupBoxHD.Visible = False
        ' For HD devices the quality and encoding groups are disabled here. Changecontrols
        ' re-enables them only when device 0 is not HD, so they stay disabled.
        If videodevice(0).isHD Then
            GroupBoxHD.Visible = True
            ButtonNTSC.Text = ObjGralLng.aaD
            ButtonPAL.Text = ObjGralLng.aad
            ButtonQ0.Text = ObjGralLng.aAD
            ButtonQ1.Text = ObjGralLng.aAB
            ButtonQ2.Text = ObjGralLng.aaE
            GroupBoxQuality.Enabled = False
            GroupBoxEncoding.Enabled = False
            ButtonDesign(ButtonNTSC, Color.White, Color.DarkOrange, FlatStyle.Flat)
            ButtonDesign(ButtonPAL, Color.Black, Color.Transparent, FlatStyle.Standard)
            ButtonDesign(ButtonQ2, Color.White, Color.DarkOrange, FlatStyle.Flat)
            ButtonDesign(ButtonQ1, Color.Black, Color.Transparent, FlatStyle.Standard)
            ButtonDesign(ButtonQ0, Color.Black, Color.Transparent, FlatStyle.Standard)
            ' Only the quality highlight and selectedQuality are set here.
            ' InitGlobalVideoParameters and DefaultGlobalParams are the members that also call
            ' SetVideoQuality.
            selectedQuality = 0
        End If

        ' Lists each screen by device name. ComboBoxScreen_Click rebuilds the same list whenever
        ' the box is clicked.
        CB_SCREEN.Items.Clear()
        For i As Integer = 0 To System.Windows.Forms.Screen.AllScreens.Length - 1
            CB_SCREEN.Items.Add(System.Windows.Forms.Screen.AllScreens(i).DeviceName)
        Next

        CB_SCREEN.SelectedIndex = 0

        ' Returns at once if Load has not yet set InitOver; the Load handler then repeats the
        ' call.
        Changecontrols(Me, Nothing)

        ' From here on, recording changes and finished HD scans call back into this page. Each run
        ' of Init adds these handlers again.
        AddHandler RecordingEvent, AddressOf Changecontrols
        AddHandler HDcamScanned, AddressOf FillHDparamaters

    End Sub

    ''' <summary>
    ''' Save global video parameters
    ''' </summary>
    ''' <returns>Return the parameters to a string to be save into file</returns>
    Function SaveGlobalVideoParameters(secdisplay As Boolean) As String
        ' Field order, split by ObjGralLng.Eu: fields 0 and 1 are fixed markers, 2 is the camera
        ' order joined by ObjGralLng.aQ, 3 NTSC, 4 black and white, 5 auto restart, 6 quality
        ' index, 7 minutes per file, 8 snapshot time and 9 the secondary-display token. These are
        ' followed by UC_VideoMulti's text, the recording-engine token and the preview index.
        Dim launchSettings As New Text.StringBuilder
        launchSettings.Append(ObjGralLng.aB)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(ObjGralLng.My)
        launchSettings.Append(ObjGralLng.Eu)
        ' With three devices and order 2, 0, 1 this builds "2", aQ, "0", aQ, "1".
        Dim str As String = VD_cameraorder(0).ToString
        If deviceqty > 1 Then
            For i As Integer = 1 To deviceqty - 1
                str &= ObjGralLng.aQ & VD_cameraorder(i).ToString
            Next
        End If

        launchSettings.Append(str)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(VO_isNTSC.ToString)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(VO_isBnW.ToString)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(VO_AutoRecordRestart.ToString)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(selectedQuality)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(NumericUpDownMaxMinutesFile.Value.ToString)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(NumericUpDownSnapshotTime.Value.ToString)
        launchSettings.Append(ObjGralLng.Eu)
        If secdisplay Then
            launchSettings.Append(ObjGralLng.aae)
            launchSettings.Append(ObjGralLng.Eu)
        Else
            launchSettings.Append(ObjGralLng.aaF)
            launchSettings.Append(ObjGralLng.Eu)
        End If
        ' InitGlobalVideoParameters reads the engine token at field 12 and the preview index at
        ' field 13. The positions line up only when UC_VideoMulti.SaveConfig's text fills exactly
        ' fields 10 and 11, that is, when it contains one ObjGralLng.Eu.
        launchSettings.Append(frmMain.UC_VideoMulti.SaveConfig)
        launchSettings.Append(ObjGralLng.Eu)
        If RecordUsingFFmpeg Then
            launchSettings.Append(ObjGralLng.aae)
        Else
            launchSettings.Append(ObjGralLng.aaF)
        End If
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(ComboBoxVidPreview.SelectedIndex)

        Return launchSettings.ToString
    End Function


    ''' <summary>
    ''' Initialization of global paramaters recovered from save file
    ''' </summary>
    ''' <param name="Params">String return by save options page configuration</param>
    Sub InitGlobalVideoParameters(ByVal Params As String)
        Dim separator As String()

        Dim index As Integer
        ' The binary compare splits only on an exact, case-sensitive match of the separator.
        separator = Strings.Split(Params, ObjGralLng.Eu, Compare:=CompareMethod.Binary)
        ' With fewer than 12 fields no global setting is applied: the page keeps what Init set and
        ' ParamsRecoveredFromSave(0) stays False. Fields 12 and 13 are optional, because each has
        ' its own Try with a fallback.
        If separator.Count < 12 Then
            ParamsLoaded = True
            Exit Sub
        End If
        Try
            Dim [paramarray] As String() = Strings.Split(separator(2), ObjGralLng.aQ, Compare:=CompareMethod.Binary)

            If [paramarray].Length > 0 Then
                ' A saved count that differs from deviceqty resets the order to the identity 0, 1,
                ' 2 and so on.
                If [paramarray].Length = deviceqty Then

                    For i As Integer = 0 To deviceqty - 1
                        VD_cameraorder(i) = Integer.Parse([paramarray](i))
                    Next

                    ' Sum check: the saved entries must add up to 0 + 1 + … + (deviceqty − 1). For
                    ' three devices that sum is 3, so "2,0,1" is kept, while "2,2,0" sums to 4 and
                    ' resets to 0, 1, 2.
                    Dim intsum As Integer = 0
                    Dim orgsum As Integer = 0

                    For i As Integer = 0 To deviceqty - 1
                        intsum += i
                        orgsum += VD_cameraorder(i)
                    Next
                    If intsum <> orgsum Then
                        For i As Integer = 0 To deviceqty - 1

                            VD_cameraorder(i) = i
                        Next
                    End If

                Else
                    For i As Integer = 0 To deviceqty - 1
                        VD_cameraorder(i) = i
                    Next
                End If

                ' Rebuilds the assignment list in slot order, each entry showing camera number
                ' VD_cameraorder(i) + 1. ButtonAssign_Click later finds entries by that same text.
                ListBoxCameraAssign.Items.Clear()
                For i As Integer = 0 To deviceqty - 1
                    ListBoxCameraAssign.Items.Add(ObjGralLng.aaf & (VD_cameraorder(i) + 1).ToString)
                Next
            End If


            ' Boolean.Parse accepts only true or false text, in any case. Anything else throws to
            ' the outer Catch, which skips every later field.
            VO_isNTSC = System.Boolean.Parse(separator(3))

            If VO_isNTSC Then
                ButtonDesign(ButtonNTSC, Color.White, Color.DarkOrange, FlatStyle.Flat)
                ButtonDesign(ButtonPAL, Color.Black, Color.Transparent, FlatStyle.Standard)

            Else
                ButtonDesign(ButtonNTSC, Color.Black, Color.Transparent, FlatStyle.Standard)
                ButtonDesign(ButtonPAL, Color.White, Color.DarkOrange, FlatStyle.Flat)
            End If
            VO_isBnW = System.Boolean.Parse(separator(4))

            ' The saturation slider mirrors the choice, at 0 for black and white and at 128 for
            ' colour.
            If VO_isBnW Then
                sldSaturation.Value = 0
                ButtonDesign(ButtonColor, Color.Black, Color.Transparent, FlatStyle.Standard)
                ButtonDesign(ButtonBW, Color.White, Color.DarkOrange, FlatStyle.Flat)
            Else
                sldSaturation.Value = &H80
                ButtonDesign(ButtonBW, Color.Black, Color.Transparent, FlatStyle.Standard)
                ButtonDesign(ButtonColor, Color.White, Color.DarkOrange, FlatStyle.Flat)
            End If

            VO_AutoRecordRestart = System.Boolean.Parse(separator(5))
            If VO_AutoRecordRestart Then
                ButtonDesign(ButtonAutoRecordRestart, Color.White, Color.Maroon, FlatStyle.Flat)
            Else
                ButtonDesign(ButtonAutoRecordRestart, Color.Black, Color.Transparent, FlatStyle.Standard)

            End If

            ' Quality index: 0 and 2 are taken as they are, and any other number, including 1,
            ' selects quality 1.
            index = Integer.Parse(separator(6))

            Select Case index
                Case 0
                    ButtonDesign(ButtonQ0, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(ButtonQ1, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonQ2, Color.Black, Color.Transparent, FlatStyle.Standard)
                    selectedQuality = 0
                    SetVideoQuality(0)
                Case 2
                    ButtonDesign(ButtonQ2, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(ButtonQ0, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonQ1, Color.Black, Color.Transparent, FlatStyle.Standard)
                    selectedQuality = 2
                    SetVideoQuality(2)
                Case Else
                    ButtonDesign(ButtonQ1, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(ButtonQ0, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonQ2, Color.Black, Color.Transparent, FlatStyle.Standard)
                    selectedQuality = 1
                    SetVideoQuality(1)
            End Select

            ' Slice holds the minutes times 60, so 10 minutes gives 600. Setting the control also
            ' runs its ValueChanged handler, but that handler does not fire when the value is
            ' unchanged, so the next line sets Slice explicitly.
            NumericUpDownMaxMinutesFile.Value = Integer.Parse(separator(7))
            Slice = Integer.Parse(separator(7)) * 60
            ' The snapshot time has no ValueChanged handler, so SnapshotDisplayTime is copied by
            ' hand.
            NumericUpDownSnapshotTime.Value = Integer.Parse(separator(8))
            SnapshotDisplayTime = NumericUpDownSnapshotTime.Value

            ' Field 9 decides whether the main form shows the secondary panel or the video config
            ' group.
            frmMain.UC_SecPl.display = Boolean.Parse(separator(9))

            If frmMain.UC_SecPl.display Then
                frmMain.UC_SecPl.Visible = True
                frmMain.UC_SecPl.FlowPanel.Visible = True
                frmMain.GroupBoxVideoConfig.Visible = False
            Else
                frmMain.UC_SecPl.Visible = False
                frmMain.UC_SecPl.FlowPanel.Visible = False
                frmMain.GroupBoxVideoConfig.Visible = True
                frmMain.GroupBoxVideoConfig.BringToFront()
            End If

            ' Field 11 is handed to UC_VideoMulti only when field 10 equals ObjGralLng.aaG. Any
            ' failure there is ignored so that the later fields still load.
            Try
                If separator(10) = ObjGralLng.aaG Then frmMain.UC_VideoMulti.InitConfig(separator(11))
            Catch ex As Exception

            End Try

            ' Field 12 picks the recording engine, and missing or unreadable text falls back to
            ' RecordUsingFFmpeg = False. The caption ObjGralLng.ge marks the chosen button and
            ' ObjGralLng.ap the other, as in the two click handlers.
            Try
                If CBool(separator(12)) Then
                    ButtonRecordFFmpeg.Text = ObjGralLng.ge
                    ButtonRecordSensoray.Text = ObjGralLng.ap
                    RecordUsingFFmpeg = True
                Else
                    ButtonRecordFFmpeg.Text = ObjGralLng.ap
                    ButtonRecordSensoray.Text = ObjGralLng.ge
                    RecordUsingFFmpeg = False
                End If
            Catch exec As Exception
                ButtonRecordFFmpeg.Text = ObjGralLng.ap
                ButtonRecordSensoray.Text = ObjGralLng.ge
                RecordUsingFFmpeg = False
            End Try

            'ComboBoxVidPreview
            Try

                ' Setting the index raises SelectedIndexChanged, but ParamsLoaded is still False
                ' here, so the handler stores VO_renderer without restarting devices. An index
                ' that fails to parse or is out of range falls back to 0.
                ComboBoxVidPreview.SelectedIndex = Integer.Parse(separator(13))

            Catch exp As Exception

                ComboBoxVidPreview.SelectedIndex = 0

            End Try

            ' Reached only when every field up to field 9 has parsed.
            ParamsRecoveredFromSave(0) = True

        Catch ex As Exception

        End Try
        ' Set even after a failure, so that later changes of the preview combo box restart the
        ' devices.
        ParamsLoaded = True
    End Sub

    ''' <summary>
    ''' Apply the default global parameters
    ''' </summary>
    Sub DefaultGlobalParams()

        ' Defaults are NTSC, colour at saturation 128, auto restart on, quality 1, 10 minutes per
        ' file and snapshot time 3, with the main video config group shown instead of the
        ' secondary panel. Camera order, recording engine and preview choice are left as they are.
        VO_isNTSC = True
        ButtonDesign(ButtonNTSC, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonPAL, Color.Black, Color.Transparent, FlatStyle.Standard)

        VO_isBnW = False
        sldSaturation.Value = &H80
        ButtonDesign(ButtonColor, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonBW, Color.Black, Color.Transparent, FlatStyle.Standard)

        VO_AutoRecordRestart = True
        ButtonDesign(ButtonAutoRecordRestart, Color.White, Color.Maroon, FlatStyle.Flat)

        ButtonDesign(ButtonQ1, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonQ0, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(ButtonQ2, Color.Black, Color.Transparent, FlatStyle.Standard)
        selectedQuality = 1
        SetVideoQuality(1)
        ' When the value actually changes, its ValueChanged handler sets Slice to 600.
        NumericUpDownMaxMinutesFile.Value = 10
        NumericUpDownSnapshotTime.Value = 3
        SnapshotDisplayTime = NumericUpDownSnapshotTime.Value

        frmMain.UC_SecPl.Visible = False
        frmMain.UC_SecPl.FlowPanel.Visible = False
        frmMain.GroupBoxVideoConfig.Visible = True
        frmMain.GroupBoxVideoConfig.BringToFront()

        frmMain.UC_VideoMulti.DefaultParams()


    End Sub

    ''' <summary>
    ''' Save individual video parameters
    ''' </summary>
    ''' <param name="devID"> individual device ID</param>
    ''' <returns>Return the parameters to a string to be save into file</returns>
    Function SaveIndividualVideoParameters(ByVal devID As Integer) As String
        ' Fields are separated by ObjGralLng.Eu: 0 marker, 1 device id, 2 five OSD flags and three
        ' OSD strings joined by ObjGralLng.aQ, 3 camera order, 4 audio preview, 5 stream enabled,
        ' 6 stream format index, 7 and 8 the two stream paths. The loader reads 2 and 4 to 8 by
        ' position.
        Dim launchSettings As New Text.StringBuilder
        launchSettings.Append(ObjGralLng.aB)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(devID.ToString)
        launchSettings.Append(ObjGralLng.Eu)
        ' Boolean.ToString writes True or False, the form Boolean.Parse reads back in
        ' InitIndividualVideoParameters. The three OSD strings are written raw, so they must
        ' contain neither ObjGralLng.aQ nor ObjGralLng.Eu, or the fields shift when loaded.
        Dim str As String = OSDmsg(devID, 0).ToString
        For i As Integer = 1 To 4
            str &= ObjGralLng.aQ + OSDmsg(devID, i).ToString
        Next
        For i As Integer = 0 To 2
            str &= ObjGralLng.aQ + OSDstr(devID, i)
        Next
        launchSettings.Append(str)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(VD_cameraorder(devID).ToString)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(VO_AudioPreviewON(devID).ToString)
        launchSettings.Append(ObjGralLng.Eu)
        ' The checkbox state is written as Boolean text and the format as the plain combo index.
        launchSettings.Append(StreamParams(devID).CheckBoxStreamEnable.Checked)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(StreamParams(devID).ComboBoxStreamFormat.SelectedIndex)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(StreamParams(devID).TextBoxStreamPath1.Text)
        launchSettings.Append(ObjGralLng.Eu)
        launchSettings.Append(StreamParams(devID).TextBoxStreamPath2.Text)

        Return launchSettings.ToString
    End Function

    ''' <summary>
    ''' Initialization of individual paramaters recovered from save file
    ''' </summary>
    ''' <param name="Params">String return by save options page configuration</param>
    ''' <param name="devID">individual device ID</param>
    Sub InitIndividualVideoParameters(ByVal Params As String, ByVal devID As Integer)


        ' At least 8 fields are needed, and positions 2 and 4 to 8 are read.
        Dim separator() As String = Strings.Split(Params, ObjGralLng.Eu, Compare:=CompareMethod.Binary)
        If separator.Count < 8 Then Exit Sub
        Try
            ' On an HD page only device 0 takes its audio preview flag from the file, and the
            ' other devices are forced off. The single HD panel's button is restyled only when
            ' device 0's flag is on.
            If videodevice(0).isHD Then
                If devID = 0 Then
                    VO_AudioPreviewON(devID) = System.Boolean.Parse(separator(4))
                    If VO_AudioPreviewON(devID) Then
                        ButtonDesign(AudioControlHD.ButtonPreview, Color.White, Color.Maroon, FlatStyle.Flat)
                        AudioControlHD.ButtonPreview.Text = ObjGralLng.Hd
                    End If
                Else
                    VO_AudioPreviewON(devID) = False
                End If
            Else
                ' On a non-HD page each device's own panel button shows on (Maroon with the
                ' ObjGralLng.Hd caption) or off (ObjGralLng.Ha).
                VO_AudioPreviewON(devID) = System.Boolean.Parse(separator(4))
                If VO_AudioPreviewON(devID) Then
                    ButtonDesign(ControlList(devID).ButtonAudioMuteOnOff, Color.White, Color.Maroon, FlatStyle.Flat)
                    ControlList(devID).ButtonAudioMuteOnOff.Text = ObjGralLng.Hd
                Else
                    ButtonDesign(ControlList(devID).ButtonAudioMuteOnOff, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ControlList(devID).ButtonAudioMuteOnOff.Text = ObjGralLng.Ha
                End If

            End If

            ' Field 2 splits into OSD flags at entries 0 to 4 and OSD strings at entries 5 to 7.
            ' Fewer than eight entries throws and abandons the rest, stream settings included.
            Dim osd() As String = Strings.Split(separator(2), ObjGralLng.aQ, Compare:=CompareMethod.Binary)
            For i As Integer = 0 To 4
                OSDmsg(devID, i) = System.Boolean.Parse(osd(i))
            Next
            For i As Integer = 0 To 2
                OSDstr(devID, i) = osd(5 + i)
            Next
            ' Fields 5 to 8 fill this device's stream panel. Field 3, the camera order, is not
            ' read here, because InitGlobalVideoParameters restores the order from the global
            ' string.
            StreamParams(devID).CheckBoxStreamEnable.Checked = System.Boolean.Parse(separator(5))
            StreamParams(devID).ComboBoxStreamFormat.SelectedIndex = Integer.Parse(separator(6))
            StreamParams(devID).TextBoxStreamPath1.Text = separator(7)
            StreamParams(devID).TextBoxStreamPath2.Text = separator(8)
            ' Set only after every field of this device has been applied.
            ParamsRecoveredFromSave(devID + 1) = True
        Catch ex As Exception

        End Try

    End Sub



    ''' <summary>
    ''' Fallback audio preview: device 0 on and all others off. On an HD page the single panel
    ''' reflects device 0 only, so for other devices just the flag changes.
    ''' </summary>
    Sub DefaultIndividualParams(ByVal devId As Integer)

        If devId = 0 Then
            VO_AudioPreviewON(devId) = True
            If videodevice(0).isHD Then
                ButtonDesign(AudioControlHD.ButtonPreview, Color.White, Color.Maroon, FlatStyle.Flat)
                AudioControlHD.ButtonPreview.Text = ObjGralLng.Hd
            Else
                ButtonDesign(ControlList(devId).ButtonAudioMuteOnOff, Color.White, Color.Maroon, FlatStyle.Flat)
                ControlList(devId).ButtonAudioMuteOnOff.Text = ObjGralLng.Hd
            End If
        Else
            VO_AudioPreviewON(devId) = False
            If videodevice(0).isHD = False Then
                ButtonDesign(ControlList(devId).ButtonAudioMuteOnOff, Color.Black, Color.Transparent, FlatStyle.Standard)
                ControlList(devId).ButtonAudioMuteOnOff.Text = ObjGralLng.Ha
            End If

        End If

    End Sub


    ''' <summary>
    ''' Change the controls (enable/disable) if recording or not.
    ''' </summary>
    ''' <param name="sender">Object that triggered the event</param>
    ''' <param name="e"> Event arguments</param>
    Private Sub Changecontrols(sender As Object, e As EventArgs)
        ' Invoke needs the control's handle, and the Load handler sets InitOver; before that this
        ' method does nothing.
        If Not InitOver Then Exit Sub
        Dim nrec As Byte = 0

        ' Counts the devices currently recording.
        For i As Integer = 0 To deviceqty - 1
            If videodevice(i).IsRecording Then
                nrec += 1
            End If
        Next

        ' While any device records, the quality, encoding, recording, assignment and camera-type
        ' groups are locked. Each change goes through Invoke, which runs it on the thread that
        ' owns the control, whichever thread raised RecordingEvent.
        If nrec > 0 Then 'One o more devices are recording.

            GroupBoxCameraType.Invoke(New MethodInvoker(Sub()
                                                            GroupBoxQuality.Enabled = False
                                                        End Sub))
            GroupBoxCameraType.Invoke(New MethodInvoker(Sub()
                                                            GroupBoxEncoding.Enabled = False
                                                        End Sub))
            GroupBoxRecording.Invoke(New MethodInvoker(Sub()
                                                           GroupBoxRecording.Enabled = False
                                                       End Sub))
            GroupBoxCameraType.Invoke(New MethodInvoker(Sub()
                                                            GroupBoxAssignCameras.Enabled = False
                                                        End Sub))
            GroupBoxCameraType.Invoke(New MethodInvoker(Sub()
                                                            GroupBoxCameraType.Enabled = False
                                                        End Sub))

        Else

            ' Quality and encoding unlock only for non-HD devices, so an HD page keeps the
            ' disabled state Init gave them.
            If videodevice(0).isHD = False Then

                GroupBoxCameraType.Invoke(New MethodInvoker(Sub()
                                                                GroupBoxQuality.Enabled = True
                                                            End Sub))

                GroupBoxCameraType.Invoke(New MethodInvoker(Sub()
                                                                GroupBoxEncoding.Enabled = True
                                                            End Sub))
            End If
            GroupBoxRecording.Invoke(New MethodInvoker(Sub()
                                                           GroupBoxRecording.Enabled = True
                                                       End Sub))

            GroupBoxCameraType.Invoke(New MethodInvoker(Sub()
                                                            GroupBoxCameraType.Enabled = True
                                                        End Sub))

            GroupBoxAssignCameras.Invoke(New MethodInvoker(Sub()
                                                               GroupBoxAssignCameras.Enabled = True
                                                           End Sub))
        End If

    End Sub


    ''' <summary>
    ''' Highlights the chosen standard, stores it in VO_isNTSC and then calls RestartDevices.
    ''' ButtonPAL_Click is its mirror image with False.
    ''' </summary>
    Private Sub ButtonNTSC_Click(sender As Object, e As EventArgs) Handles ButtonNTSC.Click
        ButtonDesign(ButtonNTSC, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonPAL, Color.Black, Color.Transparent, FlatStyle.Standard)
        VO_isNTSC = True

        RestartDevices()

    End Sub

    Private Sub ButtonPAL_Click(sender As Object, e As EventArgs) Handles ButtonPAL.Click

        ButtonDesign(ButtonPAL, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonNTSC, Color.Black, Color.Transparent, FlatStyle.Standard)
        VO_isNTSC = False

        RestartDevices()
    End Sub


    ''' <summary>
    ''' VO_renderer takes the preview index. Devices restart only once settings loading has
    ''' finished, so the index set while loading does not trigger a restart.
    ''' </summary>
    Private Sub CB_render_ValueChanged(sender As Object, e As EventArgs) Handles ComboBoxVidPreview.SelectedIndexChanged

        VO_renderer = ComboBoxVidPreview.SelectedIndex

        If ParamsLoaded Then RestartDevices()

    End Sub


    ''' <summary>
    ''' Colour restores saturation 128 on the slider and on each device.
    ''' </summary>
    Private Sub ButtonColor_Click(sender As Object, e As EventArgs) Handles ButtonColor.Click
        ButtonDesign(ButtonColor, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonBW, Color.Black, Color.Transparent, FlatStyle.Standard)
        VO_isBnW = False
        sldSaturation.Value = &H80

        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetSaturation(&H80)
        Next

    End Sub

    ''' <summary>
    ''' Black and white is saturation 0 on the slider and on each device.
    ''' </summary>
    Private Sub ButtonBW_Click(sender As Object, e As EventArgs) Handles ButtonBW.Click
        ButtonDesign(ButtonBW, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonColor, Color.Black, Color.Transparent, FlatStyle.Standard)
        VO_isBnW = True
        sldSaturation.Value = &H0
        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetSaturation(0)
        Next
    End Sub

    ''' <summary>
    ''' Returns all four levels to the starting values used in Init and switches back to colour.
    ''' </summary>
    Private Sub ButtonDefaults_Click(sender As Object, e As EventArgs) Handles ButtonDefaults.Click
        ButtonDesign(ButtonColor, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonBW, Color.Black, Color.Transparent, FlatStyle.Standard)
        VO_isBnW = False
        sldBrightness.Value = &H80
        sldContrast.Value = &H80
        sldSaturation.Value = &H80
        sldHue.Value = &H0
        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetBrightness(&H80)
            videodevice(i).SetContrast(&H80)
            videodevice(i).SetSaturation(&H80)
            videodevice(i).SetHUE(&H0)
        Next
    End Sub

    ''' <summary>
    ''' Each slider value goes to every device alike; there are no per-device levels on this page.
    ''' </summary>
    Private Sub sldBrightness_Scroll(sender As Object, e As EventArgs) Handles sldBrightness.Scroll
        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetBrightness(sldBrightness.Value)
        Next

    End Sub

    Private Sub sldContrast_Scroll(sender As Object, e As EventArgs) Handles sldContrast.Scroll
        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetContrast(sldContrast.Value)
        Next

    End Sub

    Private Sub sldSaturation_Scroll(sender As Object, e As EventArgs) Handles sldSaturation.Scroll
        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetSaturation(sldSaturation.Value)
        Next
        ' Saturation 0 counts as black and white and any other value as colour, which keeps the
        ' two buttons and VO_isBnW in step with the slider.
        If sldSaturation.Value = 0 Then
            ButtonDesign(ButtonBW, Color.White, Color.DarkOrange, FlatStyle.Flat)
            ButtonDesign(ButtonColor, Color.Black, Color.Transparent, FlatStyle.Standard)
            VO_isBnW = True
        Else
            ButtonDesign(ButtonColor, Color.White, Color.DarkOrange, FlatStyle.Flat)
            ButtonDesign(ButtonBW, Color.Black, Color.Transparent, FlatStyle.Standard)
            VO_isBnW = False
        End If
    End Sub


    ''' <summary>
    ''' Hue is sent as one byte in sign-and-magnitude form: the low byte of the absolute value
    ''' (index 0 on little-endian machines), with bit 7 set for negatives. −20 gives 20 Or 128 =
    ''' 148, while +20 stays 20.
    ''' </summary>
    Private Sub sldHue_Scroll(sender As Object, e As EventArgs) Handles sldHue.Scroll

        Dim byt As Byte = BitConverter.GetBytes(Math.Abs(sldHue.Value))(0)
        If sldHue.Value < 0 Then
            byt = byt Or 128
        End If

        For i As Integer = 0 To deviceqty - 1
            videodevice(i).SetHUE(byt)
        Next

    End Sub

    ''' <summary>
    ''' Each quality button highlights itself, stores selectedQuality (saved as field 6), applies it
    ''' through SetVideoQuality and calls frmMain.UpdateRecordingLeft. ButtonQ1 and ButtonQ2 differ
    ''' only in the index.
    ''' </summary>
    Private Sub ButtonQ0_Click(sender As Object, e As EventArgs) Handles ButtonQ0.Click
        ButtonDesign(ButtonQ0, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonQ1, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(ButtonQ2, Color.Black, Color.Transparent, FlatStyle.Standard)
        selectedQuality = 0
        SetVideoQuality(0)
        frmMain.UpdateRecordingLeft()
    End Sub

    Private Sub ButtonQ1_Click(sender As Object, e As EventArgs) Handles ButtonQ1.Click
        ButtonDesign(ButtonQ1, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonQ0, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(ButtonQ2, Color.Black, Color.Transparent, FlatStyle.Standard)
        selectedQuality = 1
        SetVideoQuality(1)
        frmMain.UpdateRecordingLeft()
    End Sub

    Private Sub ButtonQ2_Click(sender As Object, e As EventArgs) Handles ButtonQ2.Click
        ButtonDesign(ButtonQ2, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(ButtonQ0, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(ButtonQ1, Color.Black, Color.Transparent, FlatStyle.Standard)
        selectedQuality = 2
        SetVideoQuality(2)
        frmMain.UpdateRecordingLeft()
    End Sub

    ''' <summary>
    ''' Time for recording files
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonMinutesByFilePlus_Click(sender As Object, e As EventArgs) Handles ButtonMinutesByFilePlus.Click
        ' The two buttons step the minutes per file within 1 to 360, and each change runs
        ' ValueChanged, which updates Slice.
        If NumericUpDownMaxMinutesFile.Value < 360 Then
            NumericUpDownMaxMinutesFile.Value += 1
        End If
    End Sub

    Private Sub ButtonMinutesByFileMinus_Click(sender As Object, e As EventArgs) Handles ButtonMinutesByFileMinus.Click
        If NumericUpDownMaxMinutesFile.Value > 1 Then
            NumericUpDownMaxMinutesFile.Value -= 1
        End If
    End Sub

    Private Sub ButtonSnapshotTimePlus_Click(sender As Object, e As EventArgs) Handles ButtonSnapshotTimePlus.Click

        ' The buttons step the snapshot time within 1 to 120. SnapshotDisplayTime is copied by
        ' hand because that control has no ValueChanged handler.
        If NumericUpDownSnapshotTime.Value < 120 Then
            NumericUpDownSnapshotTime.Value += 1
            SnapshotDisplayTime = NumericUpDownSnapshotTime.Value
        End If

    End Sub
    Private Sub ButtonSnapshotTimeMinus_Click(sender As Object, e As EventArgs) Handles ButtonSnapshotTimeMinus.Click
        If NumericUpDownSnapshotTime.Value > 1 Then
            NumericUpDownSnapshotTime.Value -= 1
            SnapshotDisplayTime = NumericUpDownSnapshotTime.Value
        End If
    End Sub

    Private Sub ButtonAssignUp_Click(sender As Object, e As EventArgs) Handles ButtonAssignUp.Click
        ' With nothing selected the first entry becomes the selection, and moving up then does
        ' nothing.
        If ListBoxCameraAssign.SelectedIndex = -1 Then ListBoxCameraAssign.SelectedIndex = 0

        If ListBoxCameraAssign.SelectedIndex > 0 Then
            ' Example: the entry at position 2 moves to position 1 and the selection follows it to
            ' 1; the top entry cannot move.
            Dim cameraindex As Integer = ListBoxCameraAssign.SelectedIndex - 1

            ListBoxCameraAssign.Items.Insert(cameraindex, ListBoxCameraAssign.SelectedItem)
            ListBoxCameraAssign.Items.RemoveAt(ListBoxCameraAssign.SelectedIndex)
            ListBoxCameraAssign.SelectedIndex = cameraindex
        End If
    End Sub

    Private Sub ButtonAssignDown_Click(sender As Object, e As EventArgs) Handles ButtonAssignDown.Click

        If ListBoxCameraAssign.SelectedIndex = -1 Then ListBoxCameraAssign.SelectedIndex = 0

        If ListBoxCameraAssign.SelectedIndex < ListBoxCameraAssign.Items.Count - 1 Then
            ' The insert goes two places down so that the copy lands after the next entry, and
            ' removing the old one leaves the entry one place lower. With four entries and
            ' selection 1, insert at 3, remove at 1, and the entry ends at 2 with the selection
            ' set to 2.
            Dim cameraindex As Integer = ListBoxCameraAssign.SelectedIndex + 2

            ListBoxCameraAssign.Items.Insert(cameraindex, ListBoxCameraAssign.SelectedItem)
            ListBoxCameraAssign.Items.RemoveAt(ListBoxCameraAssign.SelectedIndex)
            ListBoxCameraAssign.SelectedIndex = cameraindex - 1

        End If

    End Sub

    Private Sub ButtonAssign_Click(sender As Object, e As EventArgs) Handles ButtonApplyAssign.Click

        ' Two-state toggle: the first click unlocks the list and sets Reordering, and the second
        ' click applies the new order.
        If Reordering Then

            ' For each camera number i + 1, the position of its entry becomes the slot:
            ' VD_cameraorder(position) = i. A list showing cameras 2, 1, 3 gives VD_cameraorder =
            ' 1, 0, 2.
            For i As Integer = 0 To deviceqty - 1
                VD_cameraorder(ListBoxCameraAssign.Items.IndexOf(ObjGralLng.aaf & (i + 1).ToString)) = i
            Next
            ReorderDevices()

            ' Re-parents the stream panels so that tab i holds the panel of device
            ' VD_cameraorder(i). Clearing first leaves each tab with one panel only.
            For i As Integer = 0 To deviceqty - 1
                TabControlStreaming.TabPages(i).Controls.Clear()
            Next

            For i As Integer = 0 To deviceqty - 1
                TabControlStreaming.TabPages(i).Controls.Add(StreamParams(VD_cameraorder(i)))

            Next


            ' Streaming returns to its editable state, with the apply caption and every panel
            ' enabled, which is the first branch ButtonApplyStreamParams_Click checks for.
            ButtonApplyStreamParams.Text = ApplyAssignButtonString

            For i As Integer = 0 To deviceqty - 1
                StreamParams(i).Enabled = True
            Next

            ' Each video view's buttons are restyled to their off look, its type label is set to
            ' ObjGralLng.ap and its five OSD flags are cleared. ApplyOSD then pushes the cleared
            ' flags for each device.
            For i As Integer = 0 To deviceqty - 1
                ButtonDesign(frmMain.UC_Video(i).ButtonOn, Color.Black, Color.Transparent, FlatStyle.Standard)
                ButtonDesign(frmMain.UC_Video(i).ButtonBlack, Color.Black, Color.Transparent, FlatStyle.Standard)
                ButtonDesign(frmMain.UC_Video(i).Button_AdvancedOptions, Color.Black, Color.Transparent, FlatStyle.Standard)
                frmMain.UC_Video(i).LabelVideoType.Text = ObjGralLng.ap
                For j As Integer = 0 To 4
                    OSDmsg(i, j) = False
                Next

            Next

            For i As Integer = 0 To deviceqty - 1
                ApplyOSD(i)
            Next

            ' Locks the list again and restores the idle caption before the main form's preview is
            ' rebuilt.
            ListBoxCameraAssign.Enabled = False
            ButtonAssignUp.Enabled = False
            ButtonAssignDown.Enabled = False
            ButtonApplyAssign.Text = AssignButtonString
            Reordering = False

            frmMain.SetPreviewWindow()
        Else


            ListBoxCameraAssign.Enabled = True
            ButtonAssignUp.Enabled = True
            ButtonAssignDown.Enabled = True
            ButtonApplyAssign.Text = ApplyAssignButtonString
            Reordering = True

        End If

    End Sub

    Private Sub ButtonAutoRecordRestart_Click(sender As Object, e As EventArgs) Handles ButtonAutoRecordRestart.Click

        ' The on/off state is read from the button's FlatStyle, where Flat means on.
        If ButtonAutoRecordRestart.FlatStyle = FlatStyle.Standard Then
            ButtonDesign(ButtonAutoRecordRestart, Color.White, Color.Maroon, FlatStyle.Flat)
            VO_AutoRecordRestart = True

        Else
            ButtonDesign(ButtonAutoRecordRestart, Color.Black, Color.Transparent, FlatStyle.Standard)
            VO_AutoRecordRestart = False
        End If
    End Sub

    Private Sub ButtonApplyStreamParams_Click(sender As Object, e As EventArgs) Handles ButtonApplyStreamParams.Click

        ' The caption decides the state: ApplyAssignButtonString means the panels are editable, so
        ' this click applies the settings and locks the panels.
        If ButtonApplyStreamParams.Text = ApplyAssignButtonString Then
            ButtonApplyStreamParams.Text = AssignButtonString
            For i As Integer = 0 To deviceqty - 1
                StreamParams(i).Enabled = False
                If StreamParams(i).CheckBoxStreamEnable.Checked Then
                    isStreamEnabled(i) = True
                    OnlinePath(i) = StreamParams(i).TextBoxOnlinePath.Text
                    ' OnlineFormat is a single shared value, so with several enabled devices the
                    ' last one in index order decides, and an index outside 0 to 2 leaves it
                    ' unchanged. Example: device 0 at index 0 and device 1 at index 1, both
                    ' enabled, gives Vf_qcif.
                    Select Case StreamParams(i).ComboBoxStreamFormat.SelectedIndex
                        Case 0
                            OnlineFormat = CameraParams.Vf_cif
                        Case 1
                            OnlineFormat = CameraParams.Vf_qcif
                        Case 2
                            OnlineFormat = CameraParams.Vf_icif_d1
                    End Select
                Else
                    isStreamEnabled(i) = False
                End If
            Next
        Else
            ' The second click unlocks the panels and turns streaming off for every device until
            ' it is applied again.
            ButtonApplyStreamParams.Text = ApplyAssignButtonString
            For i As Integer = 0 To deviceqty - 1
                StreamParams(i).Enabled = True
                isStreamEnabled(i) = False
            Next
        End If

    End Sub


    ''' <summary>
    ''' To avoid non number entries.
    ''' </summary>
    ''' <param name="sender">Object that triggered the event</param>
    ''' <param name="e"> Event arguments</param>
    Private Sub TextBoxHDAddress0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxHDAddress0.KeyPress, TextBoxHDAddress1.KeyPress,
                                                                                                  TextBoxHDAddress2.KeyPress, TextBoxHDAddress3.KeyPress

        ' Lets through backspace (code 8) and the digits 0 to 9 (codes 48 to 57). Other keys are
        ' marked handled and are not entered.
        If Asc(e.KeyChar) <> 8 Then

            If (Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57) Then
                e.Handled = True

            End If
        End If

    End Sub


    ''' <summary>
    ''' HD devices configuration
    ''' </summary>
    ''' <param name="sender">Object that triggered the event</param>
    ''' <param name="e"> Event arguments</param>
    Private Sub ButtonHDConfig_Click(sender As Object, e As EventArgs) Handles ButtonHDconfig.Click

        ' Four fixed address boxes; only the first deviceqty are checked and enabled.
        Dim textboxes() As TextBox, labels() As Label
        textboxes = New TextBox() {TextBoxHDAddress0, TextBoxHDAddress1, TextBoxHDAddress2, TextBoxHDAddress3}
        labels = New Label() {LabelHDAddress0, LabelHDAddress1, LabelHDAddress2, LabelHDAddress3}

        ' configHD True means the boxes are unlocked, so this click validates the addresses and
        ' starts the scan.
        If configHD Then
            If deviceqty > 0 Then
                For i As Integer = 0 To deviceqty - 1

                    ' Each checked box must differ from ObjGralLng.ap and hold a number from 12 to
                    ' 100. On failure a message shows and the method exits with configHD still
                    ' True, so the user can correct the entry.
                    If textboxes(i).Text <> ObjGralLng.ap Then
                        If Integer.Parse(textboxes(i).Text) < 12 Or Integer.Parse(textboxes(i).Text) > 100 Then
                            MessageBox.Show(ObjGralLng.bc)
                            Exit Sub
                        End If
                    Else
                        MessageBox.Show(ObjGralLng.bb)
                        Exit Sub
                    End If

                Next
                ' Any two equal boxes among the first deviceqty fail this check; with addresses
                ' 20, 21, 20, boxes 0 and 2 match.
                Dim IP_OK As Boolean = True
                If deviceqty > 1 Then
                    For j As Integer = 0 To deviceqty - 2
                        For i As Integer = j + 1 To deviceqty - 1
                            If textboxes(i).Text = textboxes(j).Text Then
                                IP_OK = False
                            End If
                        Next
                    Next
                End If
                ' The scan gets all four texts. The button stays disabled and the progress bar at
                ' 10 until FillHDparamaters handles the HDcamScanned result.
                If IP_OK Then
                    Dim address As String() = New String() {TextBoxHDAddress0.Text, TextBoxHDAddress1.Text, TextBoxHDAddress2.Text, TextBoxHDAddress3.Text}
                    ProgressBar2.Visible = True
                    ProgressBar2.Value = 10
                    ButtonHDconfig.Enabled = False
                    ScanForHD(address)
                Else
                    MessageBox.Show(ObjGralLng.bD)
                    Exit Sub
                End If

            End If
            ' After a scan starts, or when deviceqty is 0, all four boxes lock and the toggle
            ' returns to idle.
            For i As Integer = 0 To 3
                textboxes(i).Enabled = False
                labels(i).Enabled = False
            Next
            ButtonHDconfig.Text = AssignButtonString
            configHD = False

        Else
            ' The first click unlocks only the boxes for the devices present.
            ButtonHDconfig.Text = ApplyAssignButtonString
            For i As Integer = 0 To deviceqty - 1
                textboxes(i).Enabled = True
                labels(i).Enabled = True
            Next
            configHD = True

        End If


    End Sub

    ''' <summary>
    ''' When all the HD devices are scanned for
    ''' </summary>
    ''' <param name="sender">Object that triggered the event</param>
    ''' <param name="e"> Event arguments</param>
    Private Sub FillHDparamaters(ByVal sender As Object, ByVal e As HDscanEventArgs)
        ' Finishes the progress that ButtonHDConfig_Click started and re-enables its button.
        ProgressBar2.Value = 100
        ButtonHDconfig.Enabled = True
        Dim scanDone As Boolean
        ' When every device is found the status shows ObjGralLng.aZ. Otherwise the found and
        ' missing addresses are listed after their prefixes, each followed by ObjGralLng.aQ, and
        ' the last character is trimmed, which is the trailing separator when aQ is one character.
        If e.HDqty = deviceqty Then
            scanDone = True
            Lb_CamStatus.Text = ObjGralLng.aZ

        Else
            scanDone = e.HDqty > 0
            Dim Success1 As String = ObjGralLng.aag
            Dim Failure1 As String = ObjGralLng.aaH

            For i As Integer = 0 To deviceqty - 1
                If e.HDfound(i) Then
                    Success1 &= e.CamIP(i) & ObjGralLng.aQ
                Else
                    Failure1 &= e.CamIP(i) & ObjGralLng.aQ
                End If

            Next

            Success1 = Success1.Remove(Success1.Length - 1, 1)
            Failure1 = Failure1.Remove(Failure1.Length - 1, 1)
            Lb_CamStatus.Text = Success1 & ObjGralLng.bd & Failure1
        End If
        ' When no camera at all was found, ObjGralLng.Ba replaces the list.
        If Not scanDone Then

            Lb_CamStatus.Text = ObjGralLng.Ba

        End If
    End Sub

    ''' <summary>
    '''  Change language depending language string
    ''' </summary>
    ''' <param name="_language">languaje string identifier</param>
    Sub Language(ByVal _language As String)
        ' Chooses a string set by comparing _language with three language keys, and any other
        ' value takes Case Else. Each branch also rebuilds the three toggle captions from
        ' StreamParams(0).Enabled, Reordering and configHD after replacing the two caption
        ' strings, so the caption comparisons keep working.
        Select Case _language

            Case ObjGralLng.bE

                GroupBoxCameraType.Text = ObjGralLng.aah
                GroupBoxVideoColor.Text = ObjGralLng.aaI
                ButtonColor.Text = ObjGralLng.aai
                ButtonBW.Text = ObjGralLng.aaJ
                GroupBoxAudio.Text = ObjGralLng.aaj
                GroupBoxRecording.Text = ObjGralLng.aaK
                LabelMinuteByFile.Text = ObjGralLng.aak
                GroupBoxQuality.Text = ObjGralLng.aaL
                GroupBoxEncoding.Text = ObjGralLng.aal
                LabelRecordFFmpeg.Text = ObjGralLng.aaM
                LabelRecordDefault.Text = ObjGralLng.aam
                LabelHDD.Text = ObjGralLng.aaN

                strspaceleft0 = ObjGralLng.aan
                strspaceleft1 = ObjGralLng.aaO
                strvideohoursleft = ObjGralLng.aao

                GroupBoxVidPreview.Text = ObjGralLng.aaP
                GroupBoxLevels.Text = ObjGralLng.aap
                LabelBrigthness.Text = ObjGralLng.aaQ
                LabelContrast.Text = ObjGralLng.aaq
                LabelSaturation.Text = ObjGralLng.zS
                LabelHue.Text = ObjGralLng.aaR
                ButtonDefaults.Text = ObjGralLng.aar
                GroupBoxAssignCameras.Text = ObjGralLng.aaS
                ButtonApplyAssign.Text = ObjGralLng.aas
                GroupBoxSnapshotPreview.Text = ObjGralLng.aaT
                LabelSnapshotPreview.Text = ObjGralLng.aat
                GroupBoxFailureOptions.Text = ObjGralLng.aaU
                LabelFailureOptions.Text = ObjGralLng.aau
                HDconfigString = ObjGralLng.aaV
                ButtonAutoRecordRestart.Text = ObjGralLng.aav
                GroupBoxStreaming.Text = ObjGralLng.aaW

                ApplyAssignButtonString = ObjGralLng.PY
                AssignButtonString = ObjGralLng.aaw

                ' StreamParams(0).Enabled stands for the state of every panel, because apply and
                ' unlock always switch them together.
                If StreamParams(0).Enabled Then
                    ButtonApplyStreamParams.Text = ApplyAssignButtonString
                Else
                    ButtonApplyStreamParams.Text = AssignButtonString
                End If

                ' Tab captions are set by index, which relies on Init removing the first tab so
                ' that tab i belongs to slot i.
                For i As Integer = 0 To deviceqty - 1
                    TabControlStreaming.TabPages(i).Text = ObjGralLng.Ff + (i + 1).ToString
                    StreamParams(i).LabelStreamFormat.Text = ObjGralLng.aaX
                    StreamParams(i).BtnBrowse.Text = ObjGralLng.aax
                    StreamParams(i).ComboBoxStreamProtocol.Text = ObjGralLng.aaY
                    StreamParams(i).LabelStreamPath.Text = ObjGralLng.aay
                    StreamParams(i).CheckBoxStreamEnable.Text = ObjGralLng.aaZ
                Next

                If Reordering Then
                    ButtonApplyAssign.Text = ApplyAssignButtonString
                Else
                    ButtonApplyAssign.Text = AssignButtonString
                End If
                GroupBoxHD.Text = ObjGralLng.aaz

                If configHD Then
                    ButtonHDconfig.Text = ApplyAssignButtonString
                Else
                    ButtonHDconfig.Text = AssignButtonString
                End If

                LabelHDAddress0.Text = ObjGralLng.aBA
                LabelHDAddress1.Text = ObjGralLng.aBa
                LabelHDAddress2.Text = ObjGralLng.aBB
                LabelHDAddress3.Text = ObjGralLng.aBb

            ' Same steps as the first branch, using this language's strings.
            Case ObjGralLng.be

                GroupBoxCameraType.Text = ObjGralLng.aBC
                GroupBoxVideoColor.Text = ObjGralLng.aBc
                ButtonColor.Text = ObjGralLng.Ew
                ButtonBW.Text = ObjGralLng.aBD
                GroupBoxAudio.Text = ObjGralLng.aBd
                GroupBoxRecording.Text = ObjGralLng.aBE
                LabelMinuteByFile.Text = ObjGralLng.aBe
                GroupBoxQuality.Text = ObjGralLng.aBF
                GroupBoxEncoding.Text = ObjGralLng.aBf
                LabelRecordFFmpeg.Text = ObjGralLng.aBG
                LabelRecordDefault.Text = ObjGralLng.aBg
                LabelHDD.Text = ObjGralLng.aBH

                strspaceleft0 = ObjGralLng.aan
                strspaceleft1 = ObjGralLng.aaO
                strvideohoursleft = ObjGralLng.aBh

                GroupBoxVidPreview.Text = ObjGralLng.aBI
                GroupBoxLevels.Text = ObjGralLng.aBi
                LabelBrigthness.Text = ObjGralLng.aBJ
                LabelContrast.Text = ObjGralLng.aBj
                LabelSaturation.Text = ObjGralLng.aBK
                LabelHue.Text = ObjGralLng.aBk
                ButtonDefaults.Text = ObjGralLng.aBL
                GroupBoxAssignCameras.Text = ObjGralLng.aBl
                ButtonApplyAssign.Text = ObjGralLng.aBM
                GroupBoxSnapshotPreview.Text = ObjGralLng.aBm
                LabelSnapshotPreview.Text = ObjGralLng.aBN
                GroupBoxFailureOptions.Text = ObjGralLng.aBn
                LabelFailureOptions.Text = ObjGralLng.aBO
                HDconfigString = ObjGralLng.aBo
                ButtonAutoRecordRestart.Text = ObjGralLng.aBP
                GroupBoxStreaming.Text = ObjGralLng.aBp

                ApplyAssignButtonString = ObjGralLng.pI
                AssignButtonString = ObjGralLng.aBQ

                If StreamParams(0).Enabled Then
                    ButtonApplyStreamParams.Text = ApplyAssignButtonString
                Else
                    ButtonApplyStreamParams.Text = AssignButtonString
                End If

                For i As Integer = 0 To deviceqty - 1
                    TabControlStreaming.TabPages(i).Text = ObjGralLng.FH + (i + 1).ToString
                    StreamParams(i).LabelStreamFormat.Text = ObjGralLng.aBq
                    StreamParams(i).BtnBrowse.Text = ObjGralLng.aBR
                    StreamParams(i).ComboBoxStreamProtocol.Text = ObjGralLng.eT
                    StreamParams(i).LabelStreamPath.Text = ObjGralLng.aBr
                    StreamParams(i).CheckBoxStreamEnable.Text = ObjGralLng.aBS
                Next

                If Reordering Then
                    ButtonApplyAssign.Text = ApplyAssignButtonString
                Else
                    ButtonApplyAssign.Text = AssignButtonString
                End If
                GroupBoxHD.Text = ObjGralLng.aBs

                If configHD Then
                    ButtonHDconfig.Text = ApplyAssignButtonString
                Else
                    ButtonHDconfig.Text = AssignButtonString
                End If

                LabelHDAddress0.Text = ObjGralLng.aBT
                LabelHDAddress1.Text = ObjGralLng.aBt
                LabelHDAddress2.Text = ObjGralLng.aBU
                LabelHDAddress3.Text = ObjGralLng.aBu

            ' Same steps again, using this language's strings.
            Case ObjGralLng.bF

                GroupBoxCameraType.Text = ObjGralLng.aBV
                GroupBoxVideoColor.Text = ObjGralLng.aBv
                ButtonColor.Text = ObjGralLng.aBW
                ButtonBW.Text = ObjGralLng.aBw
                GroupBoxAudio.Text = ObjGralLng.aBX
                GroupBoxRecording.Text = ObjGralLng.aBx
                LabelMinuteByFile.Text = ObjGralLng.aBY
                GroupBoxQuality.Text = ObjGralLng.aBy
                GroupBoxEncoding.Text = ObjGralLng.aBZ
                LabelRecordFFmpeg.Text = ObjGralLng.aBz
                LabelRecordDefault.Text = ObjGralLng.abA
                LabelHDD.Text = ObjGralLng.aba

                strspaceleft0 = ObjGralLng.abB
                strspaceleft1 = ObjGralLng.abb
                strvideohoursleft = ObjGralLng.abC

                GroupBoxVidPreview.Text = ObjGralLng.abc
                GroupBoxLevels.Text = ObjGralLng.abD
                LabelBrigthness.Text = ObjGralLng.abd
                LabelContrast.Text = ObjGralLng.abE
                LabelSaturation.Text = ObjGralLng.abe
                LabelHue.Text = ObjGralLng.aBW
                ButtonDefaults.Text = ObjGralLng.LM
                GroupBoxAssignCameras.Text = ObjGralLng.abF
                ButtonApplyAssign.Text = ObjGralLng.abf
                GroupBoxSnapshotPreview.Text = ObjGralLng.abG
                LabelSnapshotPreview.Text = ObjGralLng.abg
                GroupBoxFailureOptions.Text = ObjGralLng.abH
                LabelFailureOptions.Text = ObjGralLng.abh
                HDconfigString = ObjGralLng.abI
                ButtonAutoRecordRestart.Text = ObjGralLng.abi
                GroupBoxStreaming.Text = ObjGralLng.abJ

                ApplyAssignButtonString = ObjGralLng.Xm
                AssignButtonString = ObjGralLng.abj

                If StreamParams(0).Enabled Then
                    ButtonApplyStreamParams.Text = ApplyAssignButtonString
                Else
                    ButtonApplyStreamParams.Text = AssignButtonString
                End If

                For i As Integer = 0 To deviceqty - 1
                    TabControlStreaming.TabPages(i).Text = ObjGralLng.Fi + (i + 1).ToString
                    StreamParams(i).LabelStreamFormat.Text = ObjGralLng.abK
                    StreamParams(i).BtnBrowse.Text = ObjGralLng.abk
                    StreamParams(i).ComboBoxStreamProtocol.Text = ObjGralLng.abL
                    StreamParams(i).LabelStreamPath.Text = ObjGralLng.abl
                    StreamParams(i).CheckBoxStreamEnable.Text = ObjGralLng.abM
                Next

                If Reordering Then
                    ButtonApplyAssign.Text = ApplyAssignButtonString
                Else
                    ButtonApplyAssign.Text = AssignButtonString
                End If
                GroupBoxHD.Text = ObjGralLng.abm
                If configHD Then
                    ButtonHDconfig.Text = ApplyAssignButtonString
                Else
                    ButtonHDconfig.Text = AssignButtonString
                End If
                LabelHDAddress0.Text = ObjGralLng.abN
                LabelHDAddress1.Text = ObjGralLng.abn
                LabelHDAddress2.Text = ObjGralLng.abO
                LabelHDAddress3.Text = ObjGralLng.abo

            ' Fallback set, using the same strings the fields at the top of the class start with.
            Case Else
                GroupBoxCameraType.Text = ObjGralLng.aAK
                GroupBoxVideoColor.Text = ObjGralLng.aAh
                ButtonColor.Text = ObjGralLng.Ew
                ButtonBW.Text = ObjGralLng.abP
                GroupBoxAudio.Text = ObjGralLng.aAN
                GroupBoxRecording.Text = ObjGralLng.abp
                LabelMinuteByFile.Text = ObjGralLng.abQ
                GroupBoxQuality.Text = ObjGralLng.zZ
                GroupBoxEncoding.Text = ObjGralLng.zV
                LabelRecordFFmpeg.Text = ObjGralLng.abq
                LabelRecordDefault.Text = ObjGralLng.abR
                LabelHDD.Text = ObjGralLng.abr

                strspaceleft0 = ObjGralLng.Zx
                strspaceleft1 = ObjGralLng.ZY
                strvideohoursleft = ObjGralLng.Zy

                GroupBoxVidPreview.Text = ObjGralLng.aaA
                GroupBoxLevels.Text = ObjGralLng.zM
                LabelBrigthness.Text = ObjGralLng.abS
                LabelContrast.Text = ObjGralLng.zT
                LabelSaturation.Text = ObjGralLng.zS
                LabelHue.Text = ObjGralLng.zq
                ButtonDefaults.Text = ObjGralLng.zN
                GroupBoxAssignCameras.Text = ObjGralLng.abs
                GroupBoxSnapshotPreview.Text = ObjGralLng.zf
                LabelSnapshotPreview.Text = ObjGralLng.zH
                GroupBoxFailureOptions.Text = ObjGralLng.zJ
                LabelFailureOptions.Text = ObjGralLng.zL
                HDconfigString = ObjGralLng.ZZ
                ButtonAutoRecordRestart.Text = ObjGralLng.zK
                GroupBoxStreaming.Text = ObjGralLng.aAo

                ApplyAssignButtonString = ObjGralLng.dI
                AssignButtonString = ObjGralLng.iu

                If StreamParams(0).Enabled Then
                    ButtonApplyStreamParams.Text = ApplyAssignButtonString
                Else
                    ButtonApplyStreamParams.Text = AssignButtonString
                End If

                For i As Integer = 0 To deviceqty - 1
                    TabControlStreaming.TabPages(i).Text = ObjGralLng.Fe + (i + 1).ToString
                    StreamParams(i).LabelStreamFormat.Text = ObjGralLng.abT
                    StreamParams(i).BtnBrowse.Text = ObjGralLng.abt
                    StreamParams(i).ComboBoxStreamProtocol.Text = ObjGralLng.abL
                    StreamParams(i).LabelStreamPath.Text = ObjGralLng.abU
                    StreamParams(i).CheckBoxStreamEnable.Text = ObjGralLng.abu
                Next

                If Reordering Then
                    ButtonApplyAssign.Text = ApplyAssignButtonString
                Else
                    ButtonApplyAssign.Text = AssignButtonString
                End If
                GroupBoxHD.Text = ObjGralLng.aAR
                If configHD Then
                    ButtonHDconfig.Text = ApplyAssignButtonString
                Else
                    ButtonHDconfig.Text = AssignButtonString
                End If
                LabelHDAddress0.Text = ObjGralLng.aBA
                LabelHDAddress1.Text = ObjGralLng.aBa
                LabelHDAddress2.Text = ObjGralLng.aBB
                LabelHDAddress3.Text = ObjGralLng.aBb

        End Select

    End Sub

    ''' <summary>
    ''' Shows the virtual keyboard when the setting is on. Any exception from reading the setting or
    ''' showing the keyboard is swallowed.
    ''' </summary>
    Private Sub TextBoxHDAddress0_Click(sender As Object, e As EventArgs) Handles TextBoxHDAddress0.Click, TextBoxHDAddress1.Click,
                                                                                  TextBoxHDAddress2.Click, TextBoxHDAddress3.Click
        Try
            If My.Settings.ShowVirtualKeyboard Then ShowVirtualKeyboard()

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the list on each click so that screens added or removed since Init appear. The
    ''' previous choice is kept by device name, or else the first screen is selected.
    ''' </summary>
    Private Sub ComboBoxScreen_Click(sender As Object, e As EventArgs) Handles CB_SCREEN.Click

        Dim boh As String = CB_SCREEN.SelectedItem.ToString()

        CB_SCREEN.Items.Clear()

        For i As Integer = 0 To System.Windows.Forms.Screen.AllScreens.Length - 1
            CB_SCREEN.Items.Add(System.Windows.Forms.Screen.AllScreens(i).DeviceName)
        Next

        If CB_SCREEN.Items.Contains(boh) Then

            CB_SCREEN.SelectedItem = boh

        Else

            CB_SCREEN.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' The caption ObjGralLng.ge marks the chosen recording engine and ObjGralLng.ap the other.
    ''' Clicking the unchosen button selects it, and clicking the chosen one switches to the other.
    ''' ButtonRecordFFmpeg_Click is the mirror for the second button.
    ''' </summary>
    Private Sub ButtonRecordDefault_Click(sender As Object, e As EventArgs) Handles ButtonRecordFFmpeg.Click
        If ButtonRecordFFmpeg.Text = ObjGralLng.ap Then
            ButtonRecordFFmpeg.Text = ObjGralLng.ge
            ButtonRecordSensoray.Text = ObjGralLng.ap
            RecordUsingFFmpeg = True
        Else
            ButtonRecordFFmpeg.Text = ObjGralLng.ap
            ButtonRecordSensoray.Text = ObjGralLng.ge
            RecordUsingFFmpeg = False
        End If

        frmMain.UpdateRecordingLeft()

    End Sub

    Private Sub ButtonRecordFFmpeg_Click(sender As Object, e As EventArgs) Handles ButtonRecordSensoray.Click
        If ButtonRecordSensoray.Text = ObjGralLng.ap Then
            ButtonRecordSensoray.Text = ObjGralLng.ge
            ButtonRecordFFmpeg.Text = ObjGralLng.ap
            RecordUsingFFmpeg = False
        Else
            ButtonRecordSensoray.Text = ObjGralLng.ap
            ButtonRecordFFmpeg.Text = ObjGralLng.ge
            RecordUsingFFmpeg = True

        End If
        frmMain.UpdateRecordingLeft()
    End Sub

    ''' <summary>
    ''' Slice follows the control as minutes times 60, so 360 minutes gives 21600.
    ''' </summary>
    Private Sub NumericUpDownMaxMinutesFile_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownMaxMinutesFile.ValueChanged
        Slice = NumericUpDownMaxMinutesFile.Value * 60
    End Sub

    ''' <summary>
    ''' Marks the page as loaded and then runs the first real Changecontrols pass.
    ''' </summary>
    Private Sub UC_OptionsVideoPage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitOver = True
        Changecontrols(Me, Nothing)

    End Sub

#Region "Names other forms use for this page's controls"
    ''' <summary>
    ''' Disk space and recording time left (Frm1_Main.UpdateRecordingLeft), the minutes per file
    ''' (Frm1_Main.VideoDeviceCheck, and with its two buttons the demo licence lock) and the screen
    ''' of the popped-out video.
    ''' </summary>
    Friend ReadOnly Property t_spaceleft As Label
        Get
            Return LabelSpaceFree
        End Get
    End Property
    Friend ReadOnly Property t_videohoursleft As Label
        Get
            Return LabelVideoRemaining
        End Get
    End Property
    Friend ReadOnly Property n_maxrecordtime As NumericUpDown
        Get
            Return NumericUpDownMaxMinutesFile
        End Get
    End Property
    ''' <summary>
    ''' Same control as n_maxrecordtime, so both names read and write one value.
    ''' </summary>
    Friend ReadOnly Property NumericUpDown5 As NumericUpDown
        Get
            Return NumericUpDownMaxMinutesFile
        End Get
    End Property
    Friend ReadOnly Property Button5 As Button
        Get
            Return ButtonMinutesByFilePlus
        End Get
    End Property
    Friend ReadOnly Property Button10 As Button
        Get
            Return ButtonMinutesByFileMinus
        End Get
    End Property
    Friend ReadOnly Property cmb_screennbr As ComboBox
        Get
            Return CB_SCREEN
        End Get
    End Property
    ''' <summary>
    ''' The HD camera address boxes (Frm1_SensorLoading).
    ''' </summary>
    Friend ReadOnly Property tb_HD0 As TextBox
        Get
            Return TextBoxHDAddress0
        End Get
    End Property
    Friend ReadOnly Property tb_HD1 As TextBox
        Get
            Return TextBoxHDAddress1
        End Get
    End Property
    Friend ReadOnly Property tb_HD2 As TextBox
        Get
            Return TextBoxHDAddress2
        End Get
    End Property
    Friend ReadOnly Property tb_HD3 As TextBox
        Get
            Return TextBoxHDAddress3
        End Get
    End Property
#End Region
End Class
