Imports System.Reflection

''' <summary>
''' The data page (UC_DataPage) and its chart (UC_DataChart). These tests cannot run under Mono:
''' UC_DataPage holds a WPF brush (PresentationCore, which Mono lacks, so the class does not load),
''' its Init reaches the main window (WPF tab host), and Mono's DataVisualization Chart throws from
''' UC_DataChart's InitializeComponent. They run on Windows and are skipped under Mono, where the
''' page is followed through the code. Designer controls are Friend and are reached by name.
''' </summary>
Public Class DataPageTests

    ' Chart types are reached late-bound, so this project needs no DataVisualization reference.
    Private Shared Function Shown(page As UC_DataPage, j As Integer) As Boolean
        Return Ctl(Of Object)(page.DataChartUC, "Chart_Main").Series.Contains(CObj(page.DataDevices(j)).DataSerie)
    End Function

    Private Shared Function PointCount(page As UC_DataPage, j As Integer) As Integer
        Return CObj(page.DataDevices(j)).DataSerie.Points.Count
    End Function

    Private Shared Function LastY(page As UC_DataPage, j As Integer) As Double
        Dim points As Object = CObj(page.DataDevices(j)).DataSerie.Points
        Return points(points.Count - 1).YValues(0)
    End Function

    Private Shared Function NewPage() As UC_DataPage
        Dim page As New UC_DataPage()
        page.Init()
        Return page
    End Function

    ''' <summary>Raises A.D.NewDiveDate, the event the depth gauges raise, as the program does.</summary>
    Private Shared Sub RaiseDepth(index As Integer, temperature As Double, depth As Double)
        Dim d As Type = GetType(UC_DataPage).Assembly.GetType("A.D")
        Dim handler = CType(d.GetField("NewDiveDateEvent", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), [Delegate])
        handler.DynamicInvoke(New NewDiveDataEventArgs(index, 1.3, temperature, depth, 0.0))
    End Sub

    <WindowsFact>
    Public Sub DepthAndGasReadingsReachOnlyThePageShowingTheDevice()
        Dim page = NewPage()
        Click(page.DataDevices(2).UcDataDevice, "B_Check")     ' gauge 3 shown on page 1
        Dim gas As New GasSensor()
        gas.GasDisplay = New UC_GasPageDataDisplay(gas, False)
        If MainForm.UC_Gas Is Nothing Then MainForm.UC_Gas = New UC_GasPage()
        page.AddGasAnalysers(New List(Of GasSensor) From {gas})
        Click(page.DataDevices(16).UcDataDevice, "B_Check")    ' its first channel shown on page 1
        Click(page, "B_AddPAge")                               ' page 2 shows nothing

        RaiseDepth(2, 21.5, 10.0)
        Dim sda = GetType(UC_GasPage).GetField("NewSDADataEventEvent", BindingFlags.NonPublic Or BindingFlags.Instance)
        CType(sda.GetValue(MainForm.UC_Gas), NewSDADataEventHandler).Invoke(gas,
            New NewSDADataEventArgs("1234", 20.9, 0.5, "20.9", "0.5", "%", "%", LANG.GetStrEY))

        Assert.Equal(-10.0, LastY(page, 2))
        Assert.Equal(21.5, LastY(page, 10))
        Assert.Equal(20.9, LastY(page, 16))
        Assert.Equal(0.5, LastY(page, 17))
        Assert.Equal(0, PointCount(page, 3))
        Assert.False(Shown(page, 2))
        Click(page, "B_PageLeft")
        Assert.True(Shown(page, 2))
        Assert.True(Shown(page, 16))
    End Sub

    <WindowsFact>
    Public Sub AlarmFiresAboveHighAndBelowLowButNotInsideAndMuteIsKept()
        Dim page = NewPage()
        Click(page.DataDevices(8).UcDataDevice, "B_Check")     ' temperature of gauge 1
        Dim chart = page.DataChartUC
        Ctl(Of TextBox)(chart, "Tb_Alarm_HR").Text = "30"
        Ctl(Of TextBox)(chart, "Tb_Alarm_HY").Text = "25"
        Ctl(Of TextBox)(chart, "Tb_Alarm_LY").Text = "5"
        Ctl(Of TextBox)(chart, "Tb_Alarm_LR").Text = "0"
        Click(page, "B_Edit")
        Click(chart, "B_EnableAlarms")
        Click(page, "B_Edit")                                  ' leaving edit stores the page
        Assert.True(page.ChartSettings(0).AlarmEnabled)

        RaiseDepth(0, 31.0, 1.0)
        Assert.True(page.DataDevices(8).AlarmOnPage(0, 0))     ' red high
        Assert.True(page.DataDevices(8).AlarmOnPage(1, 0))     ' yellow high
        RaiseDepth(0, 15.0, 1.0)
        For level = 0 To 3
            Assert.False(page.DataDevices(8).AlarmOnPage(level, 0))
        Next
        RaiseDepth(0, -1.0, 1.0)
        Assert.True(page.DataDevices(8).AlarmOnPage(3, 0))     ' red low

        Click(chart, "B_MuteRed")
        Assert.True(page.ChartSettings(0).RedMuted)
        Click(chart, "B_MuteRed")
        Assert.False(page.ChartSettings(0).RedMuted)
    End Sub

    <WindowsFact>
    Public Sub PagesAddedRenamedMovedDeletedAndReadBack()
        Dim page = NewPage()
        Click(page, "B_AddPAge")
        Click(page, "B_AddPAge")
        Assert.Equal(3, page.PageQty)
        Click(page, "B_Edit")
        Ctl(Of TextBox)(page.DataChartUC, "Tb_Title").Text = "Bell"
        Click(page, "B_Edit")
        Click(page.DataDevices(1).UcDataDevice, "B_Check")     ' gauge 2 on page 3
        Click(page, "B_PageLeft")
        Assert.Equal(1, page.CurrentPage)
        page.GetType().GetMethod("DeletePageAt", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page, {1})
        Assert.Equal(2, page.PageQty)
        Assert.Equal("Bell", page.ChartSettings(1).Title)
        Assert.True(page.DataDevices(1).ActiveOnPage(1))

        Dim back = NewPage()
        back.InitDataParameters(page.SaveDataParameters())
        Assert.Equal(2, back.PageQty)
        Assert.Equal("Bell", back.ChartSettings(1).Title)
        Assert.False(back.DataDevices(1).ActiveOnPage(0))
        Assert.True(back.DataDevices(1).ActiveOnPage(1))
    End Sub
End Class

''' <summary>
''' The colour panel and the device row of the data page, plain WinForms controls.
''' </summary>
Public Class DataDeviceControlTests

    <Fact>
    Public Sub ColourChoiceIsAnnouncedForItsDevice()
        Dim device As New DataDevice()
        Using panel As New UC_DataDisplayColor(device)
            Dim got As DataColorEventArgs = Nothing
            AddHandler panel.DataColorChangedEvnt, Sub(s, e) got = e
            Ctl(Of ComboBox)(panel, "Cb_Color").SelectedIndex = 4
            Assert.Same(device, got.device)
            Assert.Equal(Drawing.Color.Red, got.color)
        End Using
    End Sub

    <Fact>
    Public Sub CheckButtonShowsThenHidesTheDevice()
        Using row As New UC_DataDevice(5)
            Dim got As New List(Of DataCheckedEventArgs)
            AddHandler row.DeviceCheckedEvnt, Sub(s, e) got.Add(e)
            Dim check = Ctl(Of Button)(row, "B_Check")
            Dim onClick = GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            onClick.Invoke(check, {EventArgs.Empty})
            onClick.Invoke(check, {EventArgs.Empty})
            Assert.Equal(2, got.Count)
            Assert.Equal(5, got(0).index)
            Assert.True(got(0).checked)
            Assert.False(got(1).checked)
        End Using
    End Sub

    <Fact>
    Public Sub GasAnalyserRowFollowsTheGasLicence()
        Dim sensor As New GasSensor()
        sensor.GasDisplay = New UC_GasPageDataDisplay(sensor, False)
        Using f As New Form, row As New UC_DataDevice(New DataDevice With {.gasanalyser = sensor}, LANG.GetStrET)
            f.Controls.Add(row)
            f.Show()
            Dim got As New List(Of DataCheckedEventArgs)
            AddHandler row.DeviceCheckedEvnt, Sub(s, e) got.Add(e)
            sensor.UpdateLicense(False)
            Assert.False(row.Visible)
            Assert.False(got.Single().checked)
            sensor.UpdateLicense(True)
            Assert.True(row.Visible)
        End Using
    End Sub
End Class
