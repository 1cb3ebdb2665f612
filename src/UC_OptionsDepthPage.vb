' Backs the depth options page. It builds the eight sensor device controls, holds the temperature
' unit, depth unit, supplementary-device and automatic-report settings, and shows live readings
' for each sensor. Settings are written as separator-joined strings by the two Save functions and
' read back by the matching Init functions, and the Default methods reset them when needed;
' ParamsRecoveredFromSave records which records loaded. The depth unit buttons rescale stored
' measures and chart points in place. Init must run first, because it creates Devices and
' subscribes the handlers that update each device's display and the log.
Imports System.Text

Public Class UC_OptionsDepthPage
    ''' <summary>
    ''' Slot 0 is set by InitGlobalDepthParameters and slots 1 to 8 by InitIndividualDepthParameters
    ''' for devices 0 to 7 (devID + 1). A slot becomes True only after its record was applied
    ''' without an exception, so a False slot shows the record did not load.
    ''' </summary>
    Public ParamsRecoveredFromSave(8) As Boolean
    ''' <summary>
    ''' Indices 0 to 3 sit in PanelDevices and 4 to 7 in Panel_SuppDevices. Entries stay Nothing
    ''' until Init runs, so every other member that indexes Devices needs Init to have run first.
    ''' </summary>
    Public Devices(7) As UC_OptionsDepth_Devices
    Const MaxSensorNumber As Integer = 7
    ''' <summary>
    ''' Per-sensor flag set by NewDiveDiveError and cleared by NewDiveDataReception once it logs the
    ''' reconnection. This keeps the reconnect message to one per run of errors.
    ''' </summary>
    Private LogSensorComError(MaxSensorNumber) As Boolean
    ''' <summary>
    ''' Mirrors the supplementary-devices toggle. It is written as field 4 of the global record and
    ''' restored from it.
    ''' </summary>
    Private KellerLogged As Boolean
    ''' <summary>
    ''' CommentHeader, KellerErrorMessage and KellerConnectedMessage are filled by Language and
    ''' concatenated into log lines. Until Language runs they are Nothing, which Visual Basic
    ''' concatenation treats as empty text.
    ''' </summary>
    Private CommentHeader As String
    Private KellerErrorMessage As String
    Private KellerConnectedMessage As String
    ''' <summary>
    ''' Kept paired with the look of B_AutoGenReport: every place that restyles that button also
    ''' sets this field. SaveGlobalDepthParameters reads the button style, not this field, so the
    ''' two must stay in step.
    ''' </summary>
    Public AutomaticReportGeneration As Boolean = False

    ''' <summary>
    ''' Must run once before any other member. A second call would create a second set of device
    ''' controls and subscribe the event handlers again, so each event would be handled twice.
    ''' </summary>
    Public Sub Init()
        'INITIALIZE ALL THE SENSORS:
        Global.A.D.DepthMeterDefault()

        For I = 0 To 3
            ' The constructor receives the device index, which is the same index used for
            ' DiveProfileList, MainTab.UC_Dive and the event SensorIndex.
            Devices(I) = New UC_OptionsDepth_Devices(I)
            PanelDevices.Controls.Add(Devices(I))
            ' DiveProfileList must already hold an entry for each index from 0 to 7 at this point.
            ' Otherwise this line throws.
            DiveProfileList(I).ZeroLocked = False
        Next

        For J = 4 To 7
            Devices(J) = New UC_OptionsDepth_Devices(J)
            Panel_SuppDevices.Controls.Add(Devices(J))
            DiveProfileList(J).ZeroLocked = False
        Next

        ' In WinForms, controls docked to the left are laid out from the back of the z-order to
        ' the front. Bringing each device to the front in index order therefore places the lowest
        ' index leftmost in each panel.
        For K = 0 To MaxSensorNumber
            Devices(K).Dock = DockStyle.Left
            Devices(K).BringToFront()
        Next

        ' Both handlers index Devices with the event's SensorIndex, so the events may only be
        ' raised for sensors 0 to 7.
        AddHandler Dive.NewDiveData, AddressOf NewDiveDataReception
        AddHandler Dive.DiveError, AddressOf NewDiveDiveError

    End Sub

    ''' <summary>
    ''' Builds the global record as BoxHeader, ChildPage, temperature flag, depth unit text,
    ''' KellerLogged and the auto-report flag, each followed by a separator. After Split these
    ''' fields sit at indices 0 to 5, which are the positions InitGlobalDepthParameters reads.
    ''' </summary>
    Public Function SaveGlobalDepthParameters() As String
        Dim DepthParameters As New System.Text.StringBuilder

        DepthParameters.Append(Global_Strings.BoxHeader)
        DepthParameters.Append(SaveSeparationChar)
        DepthParameters.Append(Global_Strings.ChildPage)

        DepthParameters.Append(SaveSeparationChar)
        ' The stored flag is True for Celsius and False for Fahrenheit. InitGlobalDepthParameters
        ' reads it the same way, so the two must change together.
        Dim tempFarenheit As Boolean = False
        Select Case GlobalTemperatureUnit
            Case TemperatureUnit.F
                tempFarenheit = False
            Case TemperatureUnit.C
                tempFarenheit = True
        End Select
        DepthParameters.Append(tempFarenheit.ToString)

        DepthParameters.Append(SaveSeparationChar)
        ' Starts as the feet-sea-water text, so an unlisted unit is saved as FSW. On load, that
        ' same text falls through to the FSW branch.
        Dim DepthUnitString As String = Global_Strings.FeetSeaWater
        Select Case GlobalDepthUnit
            Case DepthUnit.FSW
                DepthUnitString = Global_Strings.FeetSeaWater
            Case DepthUnit.FFW
                DepthUnitString = Global_Strings.FeetFreshWater
            Case DepthUnit.MSW
                DepthUnitString = Global_Strings.MeterSeaWater
            Case DepthUnit.MFW
                DepthUnitString = Global_Strings.MeterFreshWater
        End Select
        DepthParameters.Append(DepthUnitString)

        DepthParameters.Append(SaveSeparationChar)
        DepthParameters.Append(KellerLogged.ToString)
        DepthParameters.Append(SaveSeparationChar)

        ' Parsed as (FlatStyle = Flat) = True. The saved flag therefore follows whether the button
        ' is drawn flat, which ButtonDesign sets to Flat only when auto-report is on.
        If Me.B_AutoGenReport.FlatStyle = Windows.Forms.FlatStyle.Flat = True Then
            DepthParameters.Append(Global_Strings.TRUE)
            DepthParameters.Append(SaveSeparationChar)
        Else
            DepthParameters.Append(Global_Strings.FALSE)
            DepthParameters.Append(SaveSeparationChar)
        End If

        ' Because a separator follows the last field, Split on load returns one extra empty
        ' element. For this record that gives seven elements.
        Return DepthParameters.ToString
    End Function

    ''' <summary>
    ''' Builds one device record: BoxHeader, devID, address text, active flag, sensor label, then
    ''' chart x max, x min, y max and y min. After Split these are indices 0 to 8, matching
    ''' InitIndividualDepthParameters.
    ''' </summary>
    Public Function SaveIndividualDepthParameters(ByVal devID As Integer) As String
        Dim IndivParams As New System.Text.StringBuilder
        IndivParams.Append(Global_Strings.BoxHeader)
        IndivParams.Append(SaveSeparationChar)
        IndivParams.Append(devID.ToString)
        IndivParams.Append(SaveSeparationChar)
        IndivParams.Append(Devices(devID).TextBoxDeviceAddress.Text)       '//SENSOR ADDRESS
        IndivParams.Append(SaveSeparationChar)
        IndivParams.Append(DiveProfileList(devID).isActive.ToString)
        IndivParams.Append(SaveSeparationChar)
        IndivParams.Append(Devices(devID).LabelSensorName.Text)
        IndivParams.Append(SaveSeparationChar)

        ' If MainTab.UC_Dive has no usable entry for devID, the catch writes four text markers in
        ' place of the bounds. Any bounds already appended before the failure stay in the string.
        ' On load the markers fail Integer.Parse, so the bounds that were current are kept.
        Try
            IndivParams.Append(MainTab.UC_Dive(devID).Chartxmax.ToString)
            IndivParams.Append(SaveSeparationChar)
            IndivParams.Append(MainTab.UC_Dive(devID).Chartxmin.ToString)
            IndivParams.Append(SaveSeparationChar)
            IndivParams.Append(MainTab.UC_Dive(devID).Chartymax.ToString)
            IndivParams.Append(SaveSeparationChar)
            IndivParams.Append(MainTab.UC_Dive(devID).Chartymin.ToString)
        Catch ex As Exception
            IndivParams.Append(Global_Strings.Error_)
            IndivParams.Append(SaveSeparationChar)
            IndivParams.Append(Global_Strings.Chart)
            IndivParams.Append(SaveSeparationChar)
            IndivParams.Append(Global_Strings.Error_)
            IndivParams.Append(SaveSeparationChar)
            IndivParams.Append(Global_Strings.Error_SavingParam)
        End Try

        Return IndivParams.ToString
    End Function

    ''' <summary>
    ''' Expects the layout written by SaveGlobalDepthParameters. Any exception in the outer Try
    ''' stops at that point: settings applied before it stay applied, and ParamsRecoveredFromSave(0)
    ''' is not set. Unlike the unit buttons, this method changes GlobalDepthUnit without rescaling
    ''' stored measures or chart points.
    ''' </summary>
    Public Sub InitGlobalDepthParameters(ByVal Params As String)
        Dim Text() As String = Split(Params, SaveSeparationChar)
        If Text.Count >= 4 Then
            Try
                ' Boolean.Parse accepts only True or False text, ignoring case and surrounding
                ' spaces. Anything else throws into the outer catch before any unit is changed.
                If Boolean.Parse(Text(2)) = True Then
                    GlobalTemperatureUnit = TemperatureUnit.C
                    ButtonDesign(ButtonCelsius, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(ButtonFarenheit, Color.Black, Color.Transparent, FlatStyle.Standard)

                    For a As Integer = 0 To MainTab.UC_Dive.Length - 1
                        MainTab.UC_Dive(a).LabelTemp.Text = GetTempUnit()
                    Next
                Else
                    GlobalTemperatureUnit = TemperatureUnit.F
                    ButtonDesign(Me.ButtonCelsius, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(Me.ButtonFarenheit, Color.White, Color.DarkOrange, FlatStyle.Flat)

                    For a As Integer = 0 To MainTab.UC_Dive.Length - 1
                        MainTab.UC_Dive(a).LabelTemp.Text = GetTempUnit()
                    Next
                End If

                ' Compared against the same strings SaveGlobalDepthParameters writes. Any
                ' unmatched text, including an empty one, selects FSW.
                Dim DepthUnitString As String = Text(3)
                If DepthUnitString = Global_Strings.MeterSeaWater Then
                    GlobalDepthUnit = DepthUnit.MSW
                    ButtonDesign(ButtonMSW, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(ButtonFSW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonFFW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonMFW, Color.Black, Color.Transparent, FlatStyle.Standard)
                ElseIf DepthUnitString = Global_Strings.FeetFreshWater Then
                    GlobalDepthUnit = DepthUnit.FFW
                    ButtonDesign(ButtonFFW, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(ButtonFSW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonMSW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonMFW, Color.Black, Color.Transparent, FlatStyle.Standard)
                ElseIf DepthUnitString = Global_Strings.MeterFreshWater Then
                    GlobalDepthUnit = DepthUnit.MFW
                    ButtonDesign(ButtonMFW, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(ButtonFSW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonMSW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(ButtonFFW, Color.Black, Color.Transparent, FlatStyle.Standard)
                Else                     'If not, it means, Displaytext=ft for depth 
                    GlobalDepthUnit = DepthUnit.FSW
                    ButtonDesign(Me.ButtonFSW, Color.White, Color.DarkOrange, FlatStyle.Flat)
                    ButtonDesign(Me.ButtonMSW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(Me.ButtonFFW, Color.Black, Color.Transparent, FlatStyle.Standard)
                    ButtonDesign(Me.ButtonMFW, Color.Black, Color.Transparent, FlatStyle.Standard)
                End If

                ' Runs after GlobalDepthUnit is set so that GetDepthUnit and GetSpeedUnit return
                ' the new unit's labels.
                For a As Integer = 0 To MainTab.UC_Dive.Length - 1
                    MainTab.UC_Dive(a).LabelDepthInfo.Text = GetDepthUnit()
                    MainTab.UC_Dive(a).LabelMaxDepth.Text = GetDepthUnit()
                    MainTab.UC_Dive(a).LabelbeginningD.Text = GetDepthUnit()
                    MainTab.UC_Dive(a).LabelCurrentDepth.Text = GetDepthUnit()
                    MainTab.UC_Dive(a).LabelLatestSpeedInfo.Text = GetSpeedUnit
                Next

                ' The group box height is made to reach 10 pixels below either the supplementary
                ' box or the diving-devices box. This is how the page shows or hides the second
                ' row of sensors.
                KellerLogged = Boolean.Parse(Text(4))
                If KellerLogged = True Then
                    ButtonDesign(B_SuppDevices, Color.White, Color.Maroon, FlatStyle.Flat)
                    Me.Gb_SuppDevices.Visible = True
                    Me.GroupBoxDevices.Height = Gb_SuppDevices.Location.Y + Gb_SuppDevices.Height + 10
                Else
                    ButtonDesign(B_SuppDevices, Color.Black, Color.Transparent, FlatStyle.Standard)
                    Me.Gb_SuppDevices.Visible = False
                    Me.GroupBoxDevices.Height = GroupBoxDivingDevices.Location.Y + GroupBoxDivingDevices.Height + 10
                End If

                ' Field 5 has its own Try, so a record whose field 5 is missing or unreadable
                ' still loads its other fields and turns auto-report off.
                Try
                    If Boolean.Parse(Text(5)) = True Then
                        ButtonDesign(B_AutoGenReport, Color.White, Color.Maroon, FlatStyle.Flat)
                        AutomaticReportGeneration = True
                    Else
                        ButtonDesign(B_AutoGenReport, Color.Black, Color.Transparent, FlatStyle.Standard)
                        AutomaticReportGeneration = False
                    End If
                Catch Supp As Exception
                    ButtonDesign(B_AutoGenReport, Color.Black, Color.Transparent, FlatStyle.Standard)
                    AutomaticReportGeneration = False
                End Try

                ParamsRecoveredFromSave(0) = True
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sets the same state a user gets from the buttons: Fahrenheit, FSW labels, supplementary
    ''' devices hidden, and automatic reports on. Stored measures are not rescaled here.
    ''' </summary>
    Public Sub DefaultGlobalParams()
        GlobalTemperatureUnit = TemperatureUnit.F
        ButtonDesign(Me.ButtonFarenheit, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonCelsius, Color.Black, Color.Transparent, FlatStyle.Standard)
        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelTemp.Text = GetTempUnit()
        Next

        GlobalDepthUnit = DepthUnit.FSW
        ButtonDesign(Me.ButtonFSW, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonMSW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonFFW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonMFW, Color.Black, Color.Transparent, FlatStyle.Standard)
        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelDepthInfo.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelMaxDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelbeginningD.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelCurrentDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelLatestSpeedInfo.Text = GetSpeedUnit
        Next

        KellerLogged = False
        ButtonDesign(B_SuppDevices, Color.Black, Color.Transparent, FlatStyle.Standard)
        Me.Gb_SuppDevices.Visible = False
        Me.GroupBoxDevices.Height = GroupBoxDivingDevices.Location.Y + GroupBoxDivingDevices.Height + 10

        ButtonDesign(B_AutoGenReport, Color.White, Color.Maroon, FlatStyle.Flat)
        AutomaticReportGeneration = True
    End Sub

    ''' <summary>
    ''' Expects a record from SaveIndividualDepthParameters. Address, active state and name are
    ''' applied inside the outer Try. A failure there skips the rest and leaves
    ''' ParamsRecoveredFromSave(devID + 1) unset.
    ''' </summary>
    Public Sub InitIndividualDepthParameters(ByVal Params As String, ByVal devID As Integer)
        Dim Text() As String = Split(Params, SaveSeparationChar)

        ' At least seven elements means indices 0 to 6 exist. Reading indices 7 and 8 depends on
        ' the inner Try below.
        If Text.Count >= 7 Then
            Try
                Devices(devID).TextBoxDeviceAddress.Text = Text(2)       '//SENSOR ADDRESS
                DiveProfileList(devID).isActive = Boolean.Parse(Text(3))

                ' An active device copies its address into the profile, is drawn flat and maroon,
                ' and gets a locked address box. B_AutoConfigure_Click and NewDiveDataReception
                ' treat a flat ButtonDiveStart as the armed state.
                If DiveProfileList(devID).isActive = True Then
                    DiveProfileList(devID).DeviceAddress = Devices(devID).TextBoxDeviceAddress.Text
                    ButtonDesign(Devices(devID).ButtonDiveStart, Color.White, Color.Maroon, FlatStyle.Flat)
                    Devices(devID).TextBoxDeviceAddress.Enabled = False
                Else
                    ButtonDesign(Devices(devID).ButtonDiveStart, Color.Black, Color.Transparent, FlatStyle.Standard)
                    Devices(devID).TextBoxDeviceAddress.Enabled = True
                End If

                ' A saved name matching any of the eight default sensor strings is ignored, so the
                ' label keeps whatever the device control already shows. Only a customised name
                ' replaces it.
                If Text(4) <> Global_Strings.MS5837_30BA And Text(4) <> Global_Strings.MS5837_30BA_Old And
                Text(4) <> Global_Strings.MS5837_02BA And Text(4) <> Global_Strings.MS5837_02BA_Old And
                Text(4) <> Global_Strings.MS5803_30BA And Text(4) <> Global_Strings.MS5803_30BA_Old And
                Text(4) <> Global_Strings.MS5803_14BA And Text(4) <> Global_Strings.MS5803_14BA_Old Then
                    Devices(devID).LabelSensorName.Text = Text(4)       '//SENSOR NAME ONLY CHANG IF IT IS NOT A DEFAULT NAME BUT A CUSTOMIZED LABEL NAME
                End If

                ' Parse failures here, such as the error markers or a record with only seven or
                ' eight fields, leave the current chart bounds in place. The device is still
                ' counted as recovered.
                Try
                    MainTab.UC_Dive(devID).Chartxmax = Integer.Parse(Text(5))
                    MainTab.UC_Dive(devID).Chartxmin = Integer.Parse(Text(6))
                    MainTab.UC_Dive(devID).Chartymax = Integer.Parse(Text(7))
                    MainTab.UC_Dive(devID).Chartymin = Integer.Parse(Text(8))
                Catch ex As Exception

                End Try

                ParamsRecoveredFromSave(devID + 1) = True

            Catch Ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Resets only the address, the active flag and the chart bounds. The button style, the address
    ''' box lock and the sensor label are left as they are.
    ''' </summary>
    Public Sub DefaultIndividualParams(ByVal devId As Integer)
        ' The integer 1 is converted implicitly and stored as the text "1".
        Devices(devId).TextBoxDeviceAddress.Text = 1       '//SENSOR ADDRESS
        DiveProfileList(devId).isActive = False
        Try
            MainTab.UC_Dive(devId).Chartxmax = 10
            MainTab.UC_Dive(devId).Chartxmin = 0
            MainTab.UC_Dive(devId).Chartymax = 10
            MainTab.UC_Dive(devId).Chartymin = -10
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The temperature buttons only switch GlobalTemperatureUnit and relabel each dive view. Unlike
    ''' the depth buttons, they convert no stored values.
    ''' </summary>
    Private Sub ButtonFarenheit_Click(sender As Object, e As EventArgs) Handles ButtonFarenheit.Click
        GlobalTemperatureUnit = TemperatureUnit.F
        ButtonDesign(Me.ButtonFarenheit, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonCelsius, Color.Black, Color.Transparent, FlatStyle.Standard)
        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelTemp.Text = GetTempUnit()
        Next
    End Sub

    Private Sub ButtonCelsius_Click(sender As Object, e As EventArgs) Handles ButtonCelsius.Click
        GlobalTemperatureUnit = TemperatureUnit.C
        ButtonDesign(Me.ButtonCelsius, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonFarenheit, Color.Black, Color.Transparent, FlatStyle.Standard)
        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelTemp.Text = GetTempUnit()
        Next
    End Sub

    ''' <summary>
    ''' The four depth unit handlers differ only in the unit they select. Each one rescales stored
    ''' depth and speed measures, and the first chart series, by the new factor divided by the old
    ''' one. Reselecting the current unit gives a ratio of 1 and changes nothing.
    ''' </summary>
    Private Sub ButtonFSW_Click(sender As Object, e As EventArgs) Handles ButtonFSW.Click
        ' Must be read before GlobalDepthUnit changes, or the ratio would always be 1. For
        ' example, with an old factor of 2 and a new one of 1, a stored 30 becomes 30 * 1 / 2 =
        ' 15.
        Dim PreviousFactor As Double = GetDepthFactor()
        GlobalDepthUnit = DepthUnit.FSW
        ButtonDesign(Me.ButtonFSW, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonMSW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonFFW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonMFW, Color.Black, Color.Transparent, FlatStyle.Standard)

        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelDepthInfo.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelMaxDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelbeginningD.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelCurrentDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelLatestSpeedInfo.Text = GetSpeedUnit
        Next

        Try
            ' Converts the first five entries of each profile's Depthmeasures and Speedmeasures.
            ' The Try wraps the whole loop, so an exception leaves the later profiles unconverted.
            For i As Integer = 0 To DiveProfileList.Count - 1
                For j As Integer = 0 To 4
                    DiveProfileList(i).Depthmeasures(j) = DiveProfileList(i).Depthmeasures(j) * GetDepthFactor() / PreviousFactor
                Next
                For k As Integer = 0 To 4
                    DiveProfileList(i).Speedmeasures(k) = DiveProfileList(i).Speedmeasures(k) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try

        ' Rescales only YValues(0) of Series(0) in each dive chart. Other series and the X values
        ' are left unchanged.
        Try
            For a As Integer = 0 To MainTab.UC_Dive.Length - 1
                For pt As Integer = 0 To MainTab.UC_Dive(a).ChartDive.Series(0).Points.Count - 1
                    MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) = MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonMSW_Click(sender As Object, e As EventArgs) Handles ButtonMSW.Click
        ' Same rescaling as ButtonFSW_Click, with MSW as the target unit; the old factor is again
        ' taken before the unit changes.
        Dim PreviousFactor As Double = GetDepthFactor()
        GlobalDepthUnit = DepthUnit.MSW
        ButtonDesign(Me.ButtonMSW, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonFSW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonFFW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonMFW, Color.Black, Color.Transparent, FlatStyle.Standard)

        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelDepthInfo.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelMaxDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelbeginningD.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelCurrentDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelLatestSpeedInfo.Text = GetSpeedUnit
        Next

        Try
            For i As Integer = 0 To DiveProfileList.Count - 1
                For j As Integer = 0 To 4
                    DiveProfileList(i).Depthmeasures(j) = DiveProfileList(i).Depthmeasures(j) * GetDepthFactor() / PreviousFactor
                Next
                For k As Integer = 0 To 4
                    DiveProfileList(i).Speedmeasures(k) = DiveProfileList(i).Speedmeasures(k) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try

        Try
            For a As Integer = 0 To MainTab.UC_Dive.Length - 1
                For pt As Integer = 0 To MainTab.UC_Dive(a).ChartDive.Series(0).Points.Count - 1
                    MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) = MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonFFW_Click(sender As Object, e As EventArgs) Handles ButtonFFW.Click
        ' Same rescaling as ButtonFSW_Click, with FFW as the target unit.
        Dim PreviousFactor As Double = GetDepthFactor()
        GlobalDepthUnit = DepthUnit.FFW
        ButtonDesign(Me.ButtonFFW, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonFSW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonMFW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonMSW, Color.Black, Color.Transparent, FlatStyle.Standard)

        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelDepthInfo.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelMaxDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelbeginningD.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelCurrentDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelLatestSpeedInfo.Text = GetSpeedUnit
        Next

        Try
            For i As Integer = 0 To DiveProfileList.Count - 1
                For j As Integer = 0 To 4
                    DiveProfileList(i).Depthmeasures(j) = DiveProfileList(i).Depthmeasures(j) * GetDepthFactor() / PreviousFactor
                Next
                For k As Integer = 0 To 4
                    DiveProfileList(i).Speedmeasures(k) = DiveProfileList(i).Speedmeasures(k) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try

        Try
            For a As Integer = 0 To MainTab.UC_Dive.Length - 1
                For pt As Integer = 0 To MainTab.UC_Dive(a).ChartDive.Series(0).Points.Count - 1
                    MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) = MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonMFW_Click(sender As Object, e As EventArgs) Handles ButtonMFW.Click
        ' Same rescaling as ButtonFSW_Click, with MFW as the target unit.
        Dim PreviousFactor As Double = GetDepthFactor()
        GlobalDepthUnit = DepthUnit.MFW
        ButtonDesign(Me.ButtonMFW, Color.White, Color.DarkOrange, FlatStyle.Flat)
        ButtonDesign(Me.ButtonFSW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonFFW, Color.Black, Color.Transparent, FlatStyle.Standard)
        ButtonDesign(Me.ButtonMSW, Color.Black, Color.Transparent, FlatStyle.Standard)

        For a As Integer = 0 To MainTab.UC_Dive.Length - 1
            MainTab.UC_Dive(a).LabelDepthInfo.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelMaxDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelbeginningD.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelCurrentDepth.Text = GetDepthUnit()
            MainTab.UC_Dive(a).LabelLatestSpeedInfo.Text = GetSpeedUnit
        Next

        Try
            For i As Integer = 0 To DiveProfileList.Count - 1
                For j As Integer = 0 To 4
                    DiveProfileList(i).Depthmeasures(j) = DiveProfileList(i).Depthmeasures(j) * GetDepthFactor() / PreviousFactor
                Next
                For k As Integer = 0 To 4
                    DiveProfileList(i).Speedmeasures(k) = DiveProfileList(i).Speedmeasures(k) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try

        Try
            For a As Integer = 0 To MainTab.UC_Dive.Length - 1
                For pt As Integer = 0 To MainTab.UC_Dive(a).ChartDive.Series(0).Points.Count - 1
                    MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) = MainTab.UC_Dive(a).ChartDive.Series(0).Points(pt).YValues(0) * GetDepthFactor() / PreviousFactor
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub B_AutoConfigure_Click(sender As Object, e As EventArgs) Handles B_AutoConfigure.Click
        'FIRST CHECK IF ADDRESSES ARE FINE:
        Dim OK As Boolean = True

        If Devices.Length > 1 Then

            ' Every address box, armed or not, must hold an integer from 1 to 99. The first blank
            ' or invalid box shows a message and cancels auto-configuration. The values are read
            ' through MainTab.UC_OptionsDepth.
            For h = 0 To Devices.Length - 1
                If MainTab.UC_OptionsDepth.Devices(h).TextBoxDeviceAddress.Text <> Global_Strings.Blank Then
                    Dim Addr As Integer
                    If Not Integer.TryParse(MainTab.UC_OptionsDepth.Devices(h).TextBoxDeviceAddress.Text, Addr) OrElse Addr < 1 OrElse Addr > 99 Then
                        MessageBox.Show(Global_Strings.Error_WrongDeviceAddress)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(Global_Strings.CheckAllDeviceAddress)
                    Exit Sub
                End If
            Next

            ' Compares each pair of armed devices, meaning those with a flat ButtonDiveStart. The
            ' comparison is on exact text, so "5" and "5" clash but "5" and "05" do not. Unarmed
            ' devices may share an address.
            For a As Integer = 0 To Devices.Length - 2
                If Devices(a).ButtonDiveStart.FlatStyle = FlatStyle.Flat = True Then
                    For b As Integer = a + 1 To Devices.Length - 1
                        If Devices(b).ButtonDiveStart.FlatStyle = FlatStyle.Flat = True Then
                            If Devices(b).TextBoxDeviceAddress.Text = Devices(a).TextBoxDeviceAddress.Text Then
                                OK = False
                            End If
                        End If
                    Next
                End If
            Next
        End If

        If OK = True Then
            ' Reached only when every address is valid and no two armed devices share one.
            ' ProgressBar1 is passed on to AutomaticDiveModeEnable.
            AutomaticDiveModeEnable(ProgressBar1)
        Else
            MessageBox.Show(Global_Strings.Error_SameDeviceAddress)
        End If
    End Sub

    ''' <summary>
    ''' The button's flat style is the toggle state. KellerLogged follows it and is saved as field
    ''' 4, and the group box height is recomputed as InitGlobalDepthParameters does.
    ''' </summary>
    Private Sub B_SuppDevices_Click(sender As Object, e As EventArgs) Handles B_SuppDevices.Click
        If Me.B_SuppDevices.FlatStyle = FlatStyle.Flat = True Then
            ButtonDesign(Me.B_SuppDevices, Color.Black, Color.Transparent, FlatStyle.Standard)
            Me.Gb_SuppDevices.Visible = False
            Me.GroupBoxDevices.Height = GroupBoxDivingDevices.Location.Y + GroupBoxDivingDevices.Height + 10
            KellerLogged = False
        Else
            ButtonDesign(Me.B_SuppDevices, Color.White, Color.Maroon, FlatStyle.Flat)
            Me.Gb_SuppDevices.Visible = True
            Me.GroupBoxDevices.Height = Gb_SuppDevices.Location.Y + Gb_SuppDevices.Height + 10
            KellerLogged = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles on the field rather than the button style, restyling the button to match.
    ''' SaveGlobalDepthParameters later reads the style.
    ''' </summary>
    Private Sub ButtonAutomaticReportGeneration_Click(sender As Object, e As EventArgs) Handles B_AutoGenReport.Click
        If AutomaticReportGeneration = True Then
            ButtonDesign(Me.B_AutoGenReport, Color.Black, Color.Transparent, FlatStyle.Standard)
            AutomaticReportGeneration = False
        Else
            ButtonDesign(Me.B_AutoGenReport, Color.White, Color.Maroon, FlatStyle.Flat)
            AutomaticReportGeneration = True
        End If
    End Sub

    ''' <summary>
    ''' Readings are always shown, but the button turns green and the address box locks only when
    ''' the device is armed. The reconnect line goes to both Form_Log and the main tab comment log,
    ''' and only when an earlier error set LogSensorComError.
    ''' </summary>
    Private Sub NewDiveDataReception(ByVal e As NewDiveDataEventArgs)
        'DISPLAY THE TEMP AND PRESSURE FOR THE SPECIFIC SENSOR!
        If Devices(e.SensorIndex).ButtonDiveStart.FlatStyle = FlatStyle.Flat = True Then
            Devices(e.SensorIndex).ButtonDiveStart.BackColor = Color.Green
            Devices(e.SensorIndex).TextBoxDeviceAddress.Enabled = False
            If LogSensorComError(e.SensorIndex) = True Then
                Form_Log.AddLog(CommentHeader & (e.SensorIndex + 1).ToString & KellerConnectedMessage)
                MainTab.LogStringComment(Language_Dictionary.COM, CommentHeader & (e.SensorIndex + 1).ToString & KellerConnectedMessage)
                LogSensorComError(e.SensorIndex) = False
            End If
        End If

        ' The format strings TExtraDecimal and PExtraDecimal control how many decimals are
        ' displayed.
        Devices(e.SensorIndex).LabelTemperature.Text = e.Temperature.ToString(Global_Strings.TExtraDecimal)
        Devices(e.SensorIndex).LabelPressure.Text = e.Pressure.ToString(Global_Strings.PExtraDecimal)
    End Sub

    ''' <summary>
    ''' Every error event turns the button maroon, puts the communication error text in both
    ''' readings, and writes a log line with the one-based sensor number (SensorIndex + 1). Setting
    ''' the flag lets the next good reading log the reconnection.
    ''' </summary>
    Private Sub NewDiveDiveError(ByVal e As DiveErrorEventArgs)

        Devices(e.SensorIndex).ButtonDiveStart.BackColor = Color.Maroon
        Devices(e.SensorIndex).LabelTemperature.Text = Global_Strings.CommunicationError

        Devices(e.SensorIndex).LabelPressure.Text = Global_Strings.CommunicationError
        Form_Log.AddLog(KellerErrorMessage & (e.SensorIndex + 1).ToString & KellerConnectedMessage)
        MainTab.LogStringComment(Language_Dictionary.COM, KellerErrorMessage & (e.SensorIndex + 1).ToString & KellerConnectedMessage)

        LogSensorComError(e.SensorIndex) = True

    End Sub

    ''' <summary>
    ''' Sets every caption on the page and the three log message parts for the given language code.
    ''' Any code other than the three listed uses the multi-language strings in Case Else.
    ''' </summary>
    Public Sub Language(_language As String)
        Select Case _language
            Case Language_Dictionary.ENG
                GroupBoxDevices.Text = Global_Strings.AvailableDevices
                GroupBoxDivingDevices.Text = Global_Strings.DivingDevices
                Gb_SuppDevices.Text = Global_Strings.SuppDevices
                B_SuppDevices.Text = Global_Strings.SuppDevices
                LabelSensorAdress.Text = Global_Strings.InitialPressure
                LabelSensorName.Text = Global_Strings.Adress0
                GroupBoxUnits.Text = Global_Strings.Units
                GroupBoxDepthUnit.Text = Global_Strings.Particule_Depth
                GroupBoxTempUnits.Text = Global_Strings.TemperatureUnits
                LabelTempInfo.Text = Global_Strings.TemperatureTitle
                LabelPressureInfo.Text = Global_Strings.Pressure
                LabelDefaultZero.Text = Global_Strings.DefaultPressure
                LabelCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle
                Lb_SuppDevicesActualP.Text = Global_Strings.Pressure
                Lb_SuppDeviceAddresses.Text = Global_Strings.SuppInitialPressure
                Lb_SuppDevicesCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle
                Lb_SuppDevicesInitialP.Text = Global_Strings.DefaultPressure
                Lb_SuppDeviceNames.Text = Global_Strings.Adress0
                Lb_SuppDevicesTemperature.Text = Global_Strings.TemperatureTitle
                Gb_AutoGenReport.Text = Global_Strings.Report
                B_AutoConfigure.Text = Global_Strings.AutoConfigure

                ' These three strings are used only by NewDiveDataReception and NewDiveDiveError
                ' to build log lines.
                KellerErrorMessage = Global_Strings.SensorCommunicationError
                CommentHeader = Global_Strings.Sensor
                KellerConnectedMessage = Global_Strings.KellerConnectedMessage
            Case Language_Dictionary.RUS
                GroupBoxDevices.Text = Global_Strings.AvailableDevices0
                GroupBoxDivingDevices.Text = Global_Strings.DivingDevices0
                Gb_SuppDevices.Text = Global_Strings.SuppDevices0
                B_SuppDevices.Text = Global_Strings.SuppDevices0
                LabelSensorAdress.Text = Global_Strings.InitialPressure0
                LabelSensorName.Text = Global_Strings.Brand0
                GroupBoxUnits.Text = Global_Strings.Units0
                GroupBoxDepthUnit.Text = Global_Strings.Part0
                GroupBoxTempUnits.Text = Global_Strings.Units1
                LabelTempInfo.Text = Global_Strings.TemperatureTitle0
                LabelPressureInfo.Text = Global_Strings.Pressure0
                LabelDefaultZero.Text = Global_Strings.DefaultPressure0
                LabelCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle
                Lb_SuppDevicesActualP.Text = Global_Strings.Pressure0
                Lb_SuppDeviceAddresses.Text = Global_Strings.SuppInitialPressure
                Lb_SuppDevicesCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle
                Lb_SuppDevicesInitialP.Text = Global_Strings.DefaultPressure0
                Lb_SuppDeviceNames.Text = Global_Strings.Brand0
                Lb_SuppDevicesTemperature.Text = Global_Strings.TemperatureTitle0
                Gb_AutoGenReport.Text = Global_Strings.Report0
                B_AutoConfigure.Text = Global_Strings.AutoConfigure0

                KellerErrorMessage = Global_Strings.SensorCommunicationError0
                CommentHeader = Global_Strings.Sensor0
                KellerConnectedMessage = Global_Strings.KellerConnectedMessage0
            Case Language_Dictionary.GER
                GroupBoxDevices.Text = Global_Strings.AvailableDevices1
                GroupBoxDivingDevices.Text = Global_Strings.DivingDevices1
                Gb_SuppDevices.Text = Global_Strings.SuppDevices1
                B_SuppDevices.Text = Global_Strings.SuppDevices1
                LabelSensorAdress.Text = Global_Strings.InitialPressure
                LabelSensorName.Text = Global_Strings.Adress1
                GroupBoxUnits.Text = Global_Strings.Units2
                GroupBoxDepthUnit.Text = Global_Strings.Particule_Depth1
                GroupBoxTempUnits.Text = Global_Strings.TemperatureUnits1
                LabelTempInfo.Text = Global_Strings.TemperatureTitle1
                LabelPressureInfo.Text = Global_Strings.Pressure_Title
                LabelDefaultZero.Text = Global_Strings.DefaultPressure1
                LabelCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle1
                Lb_SuppDevicesActualP.Text = Global_Strings.Pressure_Title1
                Lb_SuppDeviceAddresses.Text = Global_Strings.InitialPressure
                Lb_SuppDevicesCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle1
                Lb_SuppDevicesInitialP.Text = Global_Strings.DefaultPressure2
                Lb_SuppDeviceNames.Text = Global_Strings.Adress1
                Lb_SuppDevicesTemperature.Text = Global_Strings.TemperatureTitle1
                Gb_AutoGenReport.Text = Global_Strings.Report1
                B_AutoConfigure.Text = Global_Strings.AutoConfigure1

                KellerErrorMessage = Global_Strings.SensorCommunicationError1
                CommentHeader = Global_Strings.Sensor1
                KellerConnectedMessage = Global_Strings.KellerConnectedMessage1
            Case Else
                GroupBoxDevices.Text = Global_Strings.AvailableDevices_Multi_Lang
                GroupBoxDivingDevices.Text = Global_Strings.Boxheader31
                Gb_SuppDevices.Text = Global_Strings.BoxHeader3
                B_SuppDevices.Text = Global_Strings.BoxHeader3
                LabelSensorAdress.Text = Global_Strings.Box3
                LabelSensorName.Text = Global_Strings.Adress1
                GroupBoxUnits.Text = Global_Strings.Units_Multi_Lang
                GroupBoxDepthUnit.Text = Global_Strings.BoxHeader
                GroupBoxTempUnits.Text = Global_Strings.TemperatureUnits_Multi_Lang
                LabelTempInfo.Text = Global_Strings.BoxHeader5
                LabelPressureInfo.Text = Global_Strings.Pressure_Multi_Lang
                LabelDefaultZero.Text = Global_Strings.Global_Strings1
                LabelCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle1
                Lb_SuppDevicesActualP.Text = Global_Strings.Pressure_Multi_Lang
                Lb_SuppDeviceAddresses.Text = Global_Strings.InitialPressure_Multi_Lang
                Lb_SuppDevicesCustomZero.Text = Global_Strings.CustomizedAtmosphericPressureTitle1
                Lb_SuppDevicesInitialP.Text = Global_Strings.Global_Strings1
                Lb_SuppDeviceNames.Text = Global_Strings.Adress1
                Lb_SuppDevicesTemperature.Text = Global_Strings.BoxHeader5
                Gb_AutoGenReport.Text = Global_Strings.Report_Multi_Lang
                B_AutoConfigure.Text = Global_Strings.AutoConfigure_Multi_Lang

                KellerErrorMessage = Global_Strings.SensorCommunicationError_Multi_Lang
                CommentHeader = Global_Strings.Sensor_Multi_Lang
                KellerConnectedMessage = Global_Strings.Sensors
        End Select
    End Sub
End Class
