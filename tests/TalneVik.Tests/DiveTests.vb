Imports System.Reflection

''' <summary>
''' The dive page (UC_DivePage), its planning control (UC_DivePlanning), the deco start dialog
''' (Frm3_StartDeco), the bailout prompt (Frm3_TextInput) and the stopwatch window (Frm3_Timer),
''' with the sample deco table of src/Data (resource "Air (Meter)") and the sample repetitive tables.
''' Under Mono the page's steps that reach the main window (Frm1_Main holds the WPF tab host, which
''' Mono cannot load: DiveStr_StartDive/ArrivedBottom/StartAsc/EndOfDive, DiveValuesUpdate,
''' CheckWarnings, TS_DiveForm_Load, SaveParameters/InitParameters, Language) and the timer's alarm (WPF
''' brushes) cannot run; those tests run on Windows and are skipped here, and the page's own logic
''' that runs without them (readings, lookups, deco grid and stop timer, bailout records) is driven
''' through its private members. Mono's Chart is a stub: the page catches its errors.
''' </summary>
Public Class DiveTests
    Implements IDisposable

    ''' <summary>
    ''' Flags reaches public and non-public instance members. Priv, SetPriv and CallPriv can
    ''' therefore touch designer fields and private handlers alike, but not Shared members.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' A misspelt name makes GetField return Nothing, and GetValue then throws. The test fails
    ''' instead of reading a default.
    ''' </summary>
    Private Shared Function Priv(o As Object, name As String) As Object
        Return o.GetType().GetField(name, Flags).GetValue(o)
    End Function

    ''' <summary>
    ''' SetValue throws ArgumentException when the value's type cannot be assigned to the field.
    ''' </summary>
    Private Shared Sub SetPriv(o As Object, name As String, value As Object)
        o.GetType().GetField(name, Flags).SetValue(o, value)
    End Sub

    ''' <summary>
    ''' The ParamArray packs the trailing arguments for Invoke. An overloaded name makes GetMethod
    ''' throw AmbiguousMatchException. An exception raised inside the method arrives wrapped in
    ''' TargetInvocationException.
    ''' </summary>
    Private Shared Function CallPriv(o As Object, name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, Flags).Invoke(o, args)
    End Function

    ''' <summary>
    ''' Only pages made through NewPage are listed here. A page built directly with New keeps its
    ''' gauge handlers after the test.
    ''' </summary>
    Private ReadOnly Pages As New List(Of UC_DivePage)

    ''' <summary>A page; its gauge handlers are taken off module A.D after the test.</summary>
    Private Function NewPage(diver As Byte) As UC_DivePage
        Dim page As New UC_DivePage(diver)
        Pages.Add(page)
        Return page
    End Function

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test and calls Dispose after it.
    ''' Detaching here stops pages from one test from still answering gauge events that a later test
    ''' raises.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim d As Type = GetType(UC_DivePage).Assembly.GetType("A.D")
        For Each page In Pages
            ' The events are Shared, so the target is Nothing. A delegate built from the same page
            ' and method name equals the one subscribed, because delegate equality compares target
            ' and method. That lets the handler be removed without keeping the original delegate.
            ' Removing one that was never added does nothing.
            d.GetEvent("NewDiveDate").RemoveEventHandler(Nothing, [Delegate].CreateDelegate(GetType(NewDiveDateEventHandler), page, "DiverEvents_NewDiveDate"))
            d.GetEvent("DiveError").RemoveEventHandler(Nothing, [Delegate].CreateDelegate(GetType(DiveErrorEventHandler), page, "DiverEvents_DiveError"))
            ' The handlers come off before the dispose, so no event reaches a disposed page.
            page.Dispose()
        Next
    End Sub

    ''' <summary>Raises A.D.NewDiveDate, the event the depth gauges raise, as the program does.</summary>
    Private Shared Sub RaiseDepth(index As Integer, temperature As Double, depth As Double)
        Dim d As Type = GetType(UC_DivePage).Assembly.GetType("A.D")
        ' NewDiveDateEvent is the backing field of the Shared event and holds every subscribed
        ' handler. DynamicInvoke calls each of them with one args object. If no page has
        ' subscribed, the field is Nothing and the call throws. The fixed 0.25 is the value that
        ' LiveDepth_GaugeReadings... expects on Lb_DataSpeed.
        CType(d.GetField("NewDiveDateEvent", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), [Delegate]).DynamicInvoke(New NewDiveDataEventArgs(index, 1.1, temperature, depth, 0.25))
    End Sub

    Private Shared Sub RaiseError(index As Integer)
        Dim d As Type = GetType(UC_DivePage).Assembly.GetType("A.D")
        ' This follows the same backing-field route as RaiseDepth, for DiveError. Only the gauge
        ' index is passed.
        CType(d.GetField("DiveErrorEvent", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), [Delegate]).DynamicInvoke(New DiveErrorEventArgs(index))
    End Sub

    ''' <summary>A shown form, so the buttons of the control take clicks.</summary>
    Private Shared Function Host(c As Control) As Form
        Dim f As New Form
        f.Controls.Add(c)
        ' Showing the form creates the controls' handles. PerformClick raises Click only on a
        ' button that can be selected. The caller disposes the form, which disposes the control
        ' too.
        f.Show()
        Return f
    End Function

    ''' <summary>A page whose planning applies the sample air table, as TS_DiveForm_Load does.</summary>
    Private Function PageWithTable(depth As Double, bt As Double) As UC_DivePage
        Dim page = NewPage(0)
        page.DivePlanning.PlannedDepth = depth
        page.DivePlanning.PlannedBottomTime = bt
        SetPriv(page, "DecoTable", TalneVik.Language.Entry_LB_Unit_Air)
        SetPriv(page, "TableSelected", True)
        SetPriv(page, "HasDecompression", True)
        ' This runs after the three fields are set because it reads them. With depth 10 and bottom
        ' time 35, the display becomes the 12 / 60 row.
        CallPriv(page, "UpdateScheduleDisplay")
        Return page
    End Function

    <Fact>
    Public Sub PlanDive_DepthBottomTimeOffsetAndNitroxForTwoMixes()
        Dim p As New UC_DivePlanning()
        Using f = Host(p)
            ' The first argument is the registered flag, as the unregistered case in
            ' Settings_SavedTable... shows. The other flags are licence options.
            p.LicenseOptions(True, "", True, False, False, False, False, False)
            p.Cb_DecoTables.SelectedItem = TalneVik.Language.Entry_LB_Unit_Air
            p.NUD_PlannedDepth.Value = 30
            p.B_PlannedDepthPlus.PerformClick()
            ' The plus button steps depth by 3 in metre units and by 5 otherwise, so 30 becomes 33
            ' or 35.
            Dim stepDepth As Integer = If(CurrentDepthUnit = DepthUnit.MSW Or CurrentDepthUnit = DepthUnit.MFW, 3, 5)
            Assert.Equal(30.0 + stepDepth, p.PlannedDepth)
            p.NUD_PlannedBT.Value = 20
            p.B_PlannedBTPlus.PerformClick()
            ' Bottom time steps by 5 minutes: 20 becomes 25.
            Assert.Equal(25.0, p.PlannedBottomTime)
            ' Current-culture text is used, so the decimal separator matches what the box parses.
            p.Tb_HeadChest.Text = (0.5).ToString()
            Assert.Equal(0.5, p.HeadChest)

            p.B_Nitrox.PerformClick()
            Assert.True(p.NitroxDive)
            ' k is used as depth per atmosphere. For example, with d = 33 and k = 10 at 32 %, EAD
            ' = 0.68 × 43 / 0.79 − 10 ≈ 27.01 and PPO2 = 4.3 × 0.32 = 1.376.
            Dim d As Double = p.PlannedDepth, k As Double = DepthHeadChest
            For Each o2 As Integer In {32, 36}
                p.TB_Oxygen.Text = o2.ToString()
                ' The EAD is compared to 6 decimal places. The PPO2 is compared as the text the
                ' page formats.
                Assert.Equal((1 - o2 / 100) * (d + k) / 0.79 - k, p.PlannedEAD, 6)
                Assert.Equal(((d / k + 1) * o2 / 100).ToString(TalneVik.Language.numberformat3), p.Tb_PlannedPPO2.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PlanDive_HeadChestOffsetRefusesLetters()
        Using p As New UC_DivePlanning()
            Dim letter As New KeyPressEventArgs("x"c), digit As New KeyPressEventArgs("7"c)
            ' The handler is called directly with its sender. Handled = True means the key is
            ' dropped from the box.
            CallPriv(p, "Tb_HeadChest_KeyPress", p.Tb_HeadChest, letter)
            CallPriv(p, "Tb_HeadChest_KeyPress", p.Tb_HeadChest, digit)
            Assert.True(letter.Handled)
            Assert.False(digit.Handled)
        End Using
    End Sub

    <Fact>
    Public Sub LiveDepth_GaugeReadingsShowDepthTemperatureEadAndPpo2BeforeTheStart()
        Dim page = NewPage(0)
        SetPriv(page, "DiveWithNitrox", True)
        SetPriv(page, "OxygenLevel", 0.32)
        ' The page follows gauge 0 and has not started a dive. The readings should show on the
        ' labels while the dive state stays Predive.
        RaiseDepth(0, 18.5, 1.2)
        RaiseDepth(5, 30, 1.4)                      ' a gauge this page does not follow
        Assert.Equal((1.2).ToString(Config.C2Hui), page.Lb_DataDepth.Text)
        Assert.Equal((18.5).ToString(Config.C2Hui), page.Lb_DataTemperature.Text)
        Assert.Equal((0.25).ToString(Config.C2Hui), page.Lb_DataSpeed.Text)
        ' PPO2 = (depth / depth per atm + 1) × O2 fraction, written with Config.C3's format.
        Assert.Equal(((1.2 / DepthPerAtm() + 1) * 0.32).ToString(Config.C3), page.Lb_PPO2.Text)
        Assert.Equal((0.0).ToString(Config.C1), page.Lb_EAD.Text)   ' shallow nitrox: EAD clamped at 0
        Assert.Equal(DiveStates.Predive, Priv(page, "DiveState"))
        Assert.Equal(0.0, Priv(page, "DiveMaxDepth"))               ' not counted before the start
    End Sub

    <Fact>
    Public Sub LiveDepth_GaugeErrorClearsTheReadings()
        Dim page = NewPage(0)
        RaiseDepth(0, 18.5, 1.0)
        ' The error arrives after a valid reading. This checks that it clears labels already
        ' filled, not just that they stayed empty.
        RaiseError(0)
        Assert.Equal(Config.NotFilled, page.Lb_DataDepth.Text)
        Assert.Equal(Config.NotFilled, page.Lb_DataTemperature.Text)
        Assert.True(CBool(Priv(page, "SensorError")))
    End Sub

    <WindowsFact>
    Public Sub LiveDepth_MovesTheDiveThroughItsStatesAndCountsTheTimes()
        Dim page = NewPage(0)
        ' The page's state steps write to the main window's pages and secondary panel, so these
        ' must be set before any reading.
        MainForm.UC_Dive = {page}
        MainForm.UC_SecPl = New UC_SecondaryPanel()
        MainForm.UC_OptionsDepth = New UC_OptionsDepthPage()     ' no automatic report at the end
        RaiseDepth(0, 18, 12)                        ' below the start depth: the dive starts
        Assert.Equal(DiveStates.Descent, Priv(page, "DiveState"))
        RaiseDepth(0, 18, 12)                        ' the next reading counts for the deepest depth
        ' DiveActions moves the state one step on. After the descent that step is Bottom.
        page.DiveActions()
        Assert.Equal(DiveStates.Bottom, Priv(page, "DiveState"))
        ' The start is moved 20 minutes back, so DiveValuesUpdate derives a dive time of about 20
        ' minutes. The 20–21 range leaves room for the seconds the test takes.
        page.TS_DiveStarted = Now.AddMinutes(-20)
        page.DiveValuesUpdate()
        Assert.InRange(page.Data_DiveTime.TotalMinutes, 20.0, 21.0)
        page.DiveActions()                          ' no decompression: plain ascent
        Assert.Equal(DiveStates.Ascent, Priv(page, "DiveState"))
        page.DiveActions()
        ' Back at Predive, the arrival at the surface has been stamped. The deepest depth keeps
        ' the 12 m counted during the dive.
        Assert.Equal(DiveStates.Predive, Priv(page, "DiveState"))
        Assert.NotNull(page.Ts_StrArrivedSurface)
        Assert.Equal(12.0, Priv(page, "DiveMaxDepth"))
    End Sub

    ''' <summary>A dive without decompression: the dive button stays through the plain ascent and ends the dive.</summary>
    <WindowsFact>
    Public Sub DiveButton_EndsADiveWithoutDecompression()
        Dim page = NewPage(0)
        MainForm.UC_Dive = {page}
        MainForm.UC_SecPl = New UC_SecondaryPanel()
        MainForm.UC_OptionsDepth = New UC_OptionsDepthPage()     ' no automatic report at the end
        Using f = Host(page)
            For i As Integer = 1 To 3                   ' start, at the bottom, plain ascent
                ' Each click does what one DiveActions step did in the previous test.
                page.B_Dive.PerformClick()
            Next
            Assert.Equal(DiveStates.Ascent, Priv(page, "DiveState"))
            ' With no decompression, no schedule type is shown during the ascent.
            Assert.False(page.lbl_TypeSchedule.Visible)
            Assert.True(page.B_Dive.Visible)
            page.B_Dive.PerformClick()
            Assert.Equal(DiveStates.Predive, Priv(page, "DiveState"))
            Assert.NotNull(page.Ts_StrArrivedSurface)
        End Using
    End Sub

    ''' <summary>The main window's start-up sets the captions of each dive page it hosts (ChangeNbrOfDivers).</summary>
    <WindowsFact>
    Public Sub Language_HostedPageShowsTheCaptionsOfTheChosenLanguage()
        Dim page = NewPage(0)
        MainForm.UC_Dive = {page}
        MainForm.UC_SecPl = New UC_SecondaryPanel()
        Using f = Host(page)
            page.Language(TalneVik.ajd.alo.bE())
            For Each caption In {page.Label1, page.Label2, page.Label3, page.Label7, page.Label9, page.Label11, page.Label13, page.Label22}
                ' The captions must still be children of the page after the language is applied.
                Assert.True(page.Contains(caption))
            Next
            Assert.Equal(TalneVik.ajd.alo.vD(), page.Label9.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Schedule_LookupRoundsUpToTheNextTableRow_NoDecoAndExceeded()
        Dim page = PageWithTable(10, 35)
        ' 10 m / 35 min is not a table row. The lookup rounds up to the next depth (12) and the
        ' next time (60) that the table lists.
        Assert.Equal("12" & DepthBTSeparSTRING & "60", page.Lb_DecoPlannedSched.Text)
        ' 8 m rounds up to 9 m, whose only row is no-deco, so even 100 minutes gives the no-deco
        ' limit.
        Dim noDeco = CType(CallPriv(page, "DiveStr_RawData", 8, 100, False), String())
        Assert.Equal({"9", s_NDL}, noDeco)
        ' The no-deco row reads back as −1, the same number FillDecoGrid writes in "9_-1".
        Assert.Equal(-1.0, CallPriv(page, "DiveStr_NoDeco", "9"))
        Dim beyond = CType(CallPriv(page, "DiveStr_RawData", 16, 10, False), String())
        ' 16 m is past the deepest row, so both depth and time are missing.
        Assert.Equal({s_NoEntry, s_NoEntry}, beyond)
        SetPriv(page, "ScheduleDepth", 14.2)                      ' table limits at the current depth
        ' The first limit is 15 at both 14.2 m and 8 m, while 16 m has no row. The second limit is
        ' the longest time of the row the depth rounds up to.
        Assert.Equal({15.0, 60.0}, CType(CallPriv(page, "DiveStr_MaxBotTime"), Double()))
        SetPriv(page, "ScheduleDepth", 8.0)                       ' a no-deco row: no time limit
        Assert.Equal({15.0, Double.MaxValue}, CType(CallPriv(page, "DiveStr_MaxBotTime"), Double()))
    End Sub

    <Fact>
    Public Sub Schedule_TableWithoutDataGivesNoSchedule()
        Dim page = NewPage(0)
        SetPriv(page, "DecoTable", TalneVik.Language.Entry_LB_Unit_NitroxTable)
        SetPriv(page, "TableSelected", True)
        CallPriv(page, "UpdateScheduleDisplay")
        ' A table name whose data holds no rows gives no entry on both sides of the separator.
        Assert.Equal(s_NoEntry & DepthBTSeparSTRING & s_NoEntry, page.Lb_DecoPlannedSched.Text)
    End Sub

    <Fact>
    Public Sub DecoStart_ChosenScheduleFillsTheGridAndTheStopTimerRuns()
        Dim page = PageWithTable(10, 35)
        Dim dlg As New Frm3_StartDeco(Nothing, CType(Priv(page, "DecoTableData"), DataTable), TalneVik.Language.Entry_LB_Unit_Air)
        Using f = dlg
            dlg.Show()
            ' The strings are the current depth and time, shown twice, then the table row 12 / 60.
            ' The two False flags are left unset.
            dlg.SetCurrentSchedule("10.0", "10.0", "35.0", "35.0", "12", "60", False, False)
            ' One step past the 60-minute row gives the next row, 90.
            dlg.B_BT_Plus.PerformClick()
            dlg.B_CustomSched.PerformClick()
            Assert.Equal(SelectedDeco.Custom, dlg.Selection)
            Assert.Equal("12 / 90", dlg.Lb_xSched.Text)

            Dim recs = page.FillDecoGrid(dlg.CustomDepth, dlg.CustomBT, True)
            ' FillDecoGrid returns the schedule records. The custom row is written as depth_time,
            ' 12_90.
            Assert.Equal({"D", "12_90"}, recs)
            ' Setting the start values moves the dive into the decompression ascent and picks the
            ' first stop row.
            CallPriv(page, "DiveStr_SetDecoStartValues", 12.0, 90.0)
            Assert.Equal(DiveStates.DecoAscent, Priv(page, "DiveState"))
            Dim row As Integer = CInt(Priv(page, "LastScheduledIndex"))
            Assert.StartsWith("3", CStr(page.DGV_Deco.Rows(row).Cells(0).Value))   ' first stop, deepest

            ' A start 65 s back must show as 00:01:05, both in the stop's elapsed cell (column 3)
            ' and on the label.
            SetPriv(page, "DecoStartTime", Now.AddSeconds(-65))
            CallPriv(page, "DiveStr_CountDownDeco")
            Assert.Equal("00:01:05", CStr(page.DGV_Deco.Rows(row).Cells(3).Value))
            Assert.Equal("00:01:05", page.Lb_DecoElapsedTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DecoStart_BeyondTheTableOrAtAShorterDepthOpensOnATableRow_UseOnNoDecoFillsTheNoDecoRow()
        Dim page = PageWithTable(10, 35)
        Using dlg As New Frm3_StartDeco(Nothing, CType(Priv(page, "DecoTableData"), DataTable), TalneVik.Language.Entry_LB_Unit_Air)
            dlg.Show()
            dlg.SetCurrentSchedule("12.0", "12.0", "60.0", "60.0", "12", "60", False, False)
            dlg.B_Depth_Minus.PerformClick()                                  ' 9 m has only its no-deco row
            Assert.Equal("9 / " & s_NDL, dlg.Lb_xSched.Text)
            ' A schedule past the table keeps the row chosen before, 9 / NDL, rather than showing
            ' no entry.
            dlg.SetCurrentSchedule("15.0", "15.0", "61.0", "61.0", s_NoEntry, s_NoEntry, False, False)
            Assert.Equal("9 / " & s_NDL, dlg.Lb_xSched.Text)
            dlg.SetCurrentSchedule("8.0", "8.0", "40.0", "40.0", "9", s_NDL, False, False)
            ' The False flag fills the grid from the no-deco row, written as 9_-1.
            Dim recs = page.FillDecoGrid(dlg.CurrentTableDepth, dlg.CurrentTableBT, False)
            Assert.Equal("9_-1", recs(1))
            Assert.Equal(2, page.DGV_Deco.Rows.Count)                         ' the row and the grid's trailing row
            ' The no-deco grid opens with the return-to-surface phase at depth 0.
            Assert.Equal("0" & s_PhaseSep & s_RT, page.DGV_Deco.Rows(0).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Bailout_PromptRecordedCancelledPromptNot()
        Dim page = NewPage(0)
        For Each cancel As Boolean In {False, True}
            Using dlg As New Frm3_TextInput("Bailout", "bar", "", Nothing)
                ' The page's private closing handler is attached by name. The prompt's text
                ' reaches the page the same way as in the program.
                AddHandler dlg.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), page, "Form3_FourReponses_FormClosing"), FormClosingEventHandler)
                dlg.Show()
                dlg.Tb_TextInput.Text = "180"
                If cancel Then dlg.ButtonCancel.PerformClick() Else dlg.ButtonApply.PerformClick()
            End Using
        Next
        ' Apply records the 180 bar entry and Cancel adds nothing, so exactly one bailout exists.
        Assert.Single(page.Bailouts)
        Assert.Equal("180", page.Bailouts(0).Text)
    End Sub

    <Fact>
    Public Sub Repetitive_ShortSurfaceIntervalAddsThePreviousBottomTime()
        For Each table As String In {TalneVik.Language.Entry_LB_Unit_Decompression, TalneVik.Language.Entry_LB_Unit_NitroxTable}
            Dim p As New UC_DivePlanning()
            Using f = Host(p)
                p.LicenseOptions(True, "", True, True, True, True, True, False)
                p.Cb_DecoTables.SelectedItem = table
                p.B_DecoRepetitive.PerformClick()
                Assert.True(p.RepetitiveDive)
                p.SurfaceInterval.Value = 5
                p.NUD_DecoPBT.Value = 20
                p.NUD_PlannedBT.Value = 30
                ' A 5-minute surface interval adds the whole previous 20 minutes to the planned
                ' 30, giving an equivalent bottom time of 50.
                Assert.Equal(50.0, p.CalcEBT(30))
                Assert.Equal(50, p.PlannedEBT)
                p.SurfaceInterval.Value = 2000              ' long interval: no penalty left
                Assert.Equal(30.0, p.CalcEBT(30))
            End Using
        Next
        ' A planned depth stepped to a table row's depth (15, in steps of 3 or 5 by the unit) takes
        ' that row's time penalty.
        Using p As New UC_DivePlanning(), f = Host(p)
            Try
                ' The Shared table is changed, so Finally puts both cells back to 0 for the other
                ' tests. The neighbouring rows hold different values, so reading 7 shows the 15 m
                ' depth used row 4, not row 5.
                RepetitiveTables.NorwegianRepetitiveB(4, 1) = 7
                RepetitiveTables.NorwegianRepetitiveB(5, 1) = 11
                p.LicenseOptions(True, "", True, True, True, True, True, False)
                p.Cb_DecoTables.SelectedItem = TalneVik.Language.Entry_LB_Unit_NitroxTable
                p.B_DecoRepetitive.PerformClick()
                ' The loop stops at or past 15. Asserting exactly 15 checks that both step sizes
                ' land on that row's depth.
                Do While p.PlannedDepth < 15 : p.B_PlannedDepthPlus.PerformClick() : Loop
                Assert.Equal(15.0, p.PlannedDepth)
                Assert.Equal("7", p.Tb_TimePenality.Text)
            Finally
                RepetitiveTables.NorwegianRepetitiveB(4, 1) = 0
                RepetitiveTables.NorwegianRepetitiveB(5, 1) = 0
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Timer_StopwatchCountsWithoutThePauseAndCountdownStepsDown()
        Using t As New Frm3_Timer()
            t.Show()
            ' The first tick right after the start must show zero time.
            t.ButtonStopwatchStart00.PerformClick()                             ' first start: a new run
            CallPriv(t, "TimerSW_Tick", t.TimerSW, EventArgs.Empty)
            Assert.Equal("00:00:00", t.TextBoxStopwatchTime00.Text)
            ' Index 0 is the first stopwatch.
            CType(Priv(t, "TimeButtonPrsd"), Date())(0) = Now.AddSeconds(-70)   ' started 70 s ago
            t.ButtonStopwatchStart00.PerformClick()                             ' stopped
            CType(Priv(t, "TimeButtonRelsd"), Date())(0) = Now.AddSeconds(-20)  ' 20 s ago
            CallPriv(t, "TimerSW_Tick", t.TimerSW, EventArgs.Empty)
            t.ButtonStopwatchStart00.PerformClick()                             ' resumed
            ' The run time is 70 s minus the 20 s pause, which is 00:00:50.
            CallPriv(t, "TimerSW_Tick", t.TimerSW, EventArgs.Empty)
            Assert.Equal("00:00:50", t.TextBoxStopwatchTime00.Text)
            t.ButtonStopwatchStart00.PerformClick()                             ' stopped and resumed
            t.ButtonStopwatchStart00.PerformClick()                             ' before the next tick
            CallPriv(t, "TimerSW_Tick", t.TimerSW, EventArgs.Empty)
            ' A pause of almost no time leaves the count at 50 s.
            Assert.Equal("00:00:50", t.TextBoxStopwatchTime00.Text)

            t.TextBoxCountdownTime0.Text = "00"
            t.TextBoxCountdownTime1.Text = "01"
            t.TextBoxCountdownTime2.Text = "05"
            ' 00:01:05 is 65 s.
            t.ButtonCountdownReset.PerformClick()           ' arms 65 s
            t.ButtonCountdownStart.PerformClick()
            ' With the timer stopped, only the manual tick below moves the count. One tick gives
            ' 64 s, shown as 01:04.
            t.TimerCD.Stop()                                ' the test steps it
            CallPriv(t, "TimerCD_Tick", t.TimerCD, EventArgs.Empty)
            Assert.Equal("01", t.TextBoxCountdownTime1.Text)
            Assert.Equal("04", t.TextBoxCountdownTime2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Timer_CountdownWithoutDigitsStaysUnarmed()
        Using t As New Frm3_Timer()
            t.TextBoxCountdownTime0.Text = "ab"
            ' Without digits, the reset arms nothing. The caption stays "Reset" and the field goes
            ' back to "00".
            CallPriv(t, "ButtonCountdownReset_Click", t.ButtonCountdownReset, EventArgs.Empty)
            Assert.Equal("Reset", t.ButtonCountdownReset.Text)
            Assert.Equal("00", t.TextBoxCountdownTime0.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_SavedTableIsReadBackWhereTheLicenceAllowsIt()
        Using p As New UC_DivePlanning()
            ' LastTable is set before LicenseOptions because applying the licence is what selects
            ' the saved table.
            p.LastTable = TalneVik.Language.Entry_LB_Unit_Air
            p.LicenseOptions(True, "", True, False, False, False, False, False)
            Assert.Equal(TalneVik.Language.Entry_LB_Unit_Air, p.DecoTable)
            Assert.True(p.Decompression)
            p.LicenseOptions(False, "", True, True, True, True, True, True)   ' unregistered
            ' An unregistered licence leaves one entry in the table list and selects no table,
            ' whatever the option flags.
            Assert.Equal(1, p.Cb_DecoTables.Items.Count)
            Assert.False(p.TableSelected)
        End Using
    End Sub

    <WindowsFact>
    Public Sub Settings_PageSavesItsSettingsAndReadsThemBack()
        Dim page = NewPage(0), other = NewPage(1)
        ' These are the planning controls whose values the saved settings must carry to the other
        ' page.
        page.DivePlanning.nud_1.Value = 30
        page.DivePlanning.nud_2.Value = 40
        page.DivePlanning.txb_1.Text = "0.5"
        page.Cb_Bailout.Checked = True
        page.NUD_Bailout.Value = 15
        page.Cb_ChamberSensor.SelectedIndex = 2
        Click(page.B_FinishPlanning)                 ' the page saves the settings it applied
        ' The settings of one diver's page are read into another diver's page. The D literals
        ' below match the NumericUpDown Decimal values.
        other.InitParameters(page.SaveParameters())
        Assert.Equal(30D, other.DivePlanning.nud_1.Value)
        Assert.Equal(40D, other.DivePlanning.nud_2.Value)
        Assert.Equal("0.5", other.DivePlanning.txb_1.Text)
        Assert.True(other.Cb_Bailout.Checked)
        Assert.Equal(15D, other.NUD_Bailout.Value)
        Assert.Equal(2, other.Cb_ChamberSensor.SelectedIndex)
    End Sub

End Class
