' Monitors one diver's dive: sensor samples update the depth, EAD, PPO2 and maximum depth, and
' start the dive automatically, while timer-driven methods work out the dive and bottom times,
' look up the decompression schedule and raise warnings and bailout prompts. The Load handler
' copies the plan from UC_Page1, applies the warning settings and, through UpdateScheduleDisplay,
' loads DecoTableData and PlannedTDTable, which the later lookups read. DiveValuesUpdate writes
' the Schedule* fields on each tick, and CurrentScheduleUpdate, CheckWarnings and the ascent
' dialog read them. The dive button steps DiveState through predive, descent, bottom, ascent and
' end of dive. SaveParameters and InitParameters store and restore the settings and sensor choice
' as one separated string.
Imports System.Text

Partial Public Class UC_DivePage
    Inherits System.Windows.Forms.UserControl

#Region "Variables Init"
    ''' <summary>
    ''' Zero-based number of this diver; the summary panel's entries for this diver are addressed at
    ''' DiveIndex + 1, and UpdateSensorNames falls back to this index for the sensor pair.
    ''' </summary>
    Private ReadOnly Property DiveIndex As Byte
        Get
            Return DiverNbr
        End Get
    End Property
    ''' <summary>
    ''' Positions in the two sensor lists, compared with each sample's SensorIndex; a selection
    ''' handler sets 100 when no item is selected.
    ''' </summary>
    Dim DepthSensorIndex As Byte
    Dim ChestSensorIndex As Byte

    ''' <summary>
    ''' DiveActions picks the next step from this state, and in DecoAscent the chest sensor is
    ''' followed instead of the depth sensor.
    ''' </summary>
    Dim DiveState As DiveStates
    ''' <summary>
    ''' The fields from here to HeadHeight are copied from UC_Page1 by the Load handler and stay
    ''' fixed until it runs again.
    ''' </summary>
    Dim PlannedBT As Double
    Dim HasDecompression As Boolean
    Dim TableSelected As Boolean
    Dim DecoTable As String
    Dim DiveWithNitrox As Boolean
    Dim OxygenLevel As Double
    Dim RepetitiveDive As Boolean
    Dim HeadHeight As Double

    ''' <summary>
    ''' Applied from the option controls in the Load handler, and only when both sensors are chosen;
    ''' BailoutPeriod and the two offsets are in minutes, the same unit as the bottom times they are
    ''' compared with.
    ''' </summary>
    Dim EnableBailout As Boolean
    Dim BailoutPeriod As Integer
    Dim EnableMaxBTWarning As Boolean
    Dim MaxBTOffset As Integer
    Dim EnableNoDecoWarning As Boolean
    Dim NoDecoOffset As Integer
    Dim DecoTableData As DataTable
    ''' <summary>
    ''' Two-element results of DiveStr_RawData: index 0 is the table depth and index 1 the table
    ''' bottom time, both as text.
    ''' </summary>
    Dim CurrentTDTable() As String
    Dim PlannedTDTable() As String
    ''' <summary>
    ''' Makes the exceeded-table message appear at most once until the Load handler clears it.
    ''' </summary>
    Dim MaxTableWarningShown As Boolean
    ''' <summary>
    ''' Grid row and start time of the decompression stop being timed; both are set by
    ''' DiveStr_SetDecoStartValues and read by DiveStr_CountDownDeco.
    ''' </summary>
    Dim LastScheduledIndex As Integer
    Dim DecoStartTime As DateTime
    Dim DiverName As String
    ''' <summary>
    ''' Time of the last bailout prompt or entry; CheckWarnings prompts again once BailoutPeriod
    ''' minutes have passed since it.
    ''' </summary>
    Dim LastBailoutTime As DateTime

    ''' <summary>
    ''' Deepest depth seen since the dive started, with the head height already added to
    ''' depth-sensor samples.
    ''' </summary>
    Dim DiveMaxDepth As Double
    ''' <summary>
    ''' Values used for the schedule lookup; each comes from its numeric control when its Manual
    ''' flag is set, otherwise from the live dive values, as chosen in DiveValuesUpdate.
    ''' </summary>
    Dim ScheduleDepth As Double
    Dim ScheduleEAD As Double
    Dim ScheduleBT As Double
    Dim ScheduleEBT As Double
    Dim ManualDepth As Boolean
    Dim ManualEAD As Boolean
    Dim ManualBT As Boolean
    Dim ManualEBT As Boolean
    ''' <summary>
    ''' DiveStarted enables timing and max-depth tracking; AscentStarted freezes the bottom-time
    ''' display and stops the schedule and max bottom time checks.
    ''' </summary>
    Dim DiveStarted As Boolean
    Dim AscentStarted As Boolean

    Dim SensorError As Boolean
#End Region

    Dim ColorFor_Min As Color

    ''' <summary>
    ''' Message and label texts used by the dive steps and the warnings below.
    ''' </summary>
    Dim str_ActionResumed As String
    Dim str_ActionArrivedBottom As String
    Dim str_ActionDecoAscent As String
    Dim str_ActionStartAscent As String
    Dim str_StatusBottom As String
    Dim str_StatusAscent As String
    Dim str_MsgExceeded As String
    Dim str_MsgNitroxDive As String
    Dim str_MsgAirDive As String
    Dim str_MsgRepetitiveDive As String
    Dim str_MsgSingleDive As String
    Dim str_MsgDecoTable As String
    Dim str_MsgCurrentDepth As String
    Dim str_MsgPlannedDepth As String
    Dim str_MsgCurrentEAD As String
    Dim str_MsgPlannedEAD As String
    Dim str_MsgCurrentBT As String
    Dim str_MsgPlannedBT As String
    Dim str_MsgCurrentEBT As String
    Dim str_MsgPlannedEBT As String
    Dim str_MsgCurrentSchedule As String
    Dim str_MsgPlannedSchedule As String
    Dim str_MsgCheckDecoTable As String
    Dim str_MsgExceededCaption As String
    Dim str_MsgNoDecoOffset As String
    Dim str_BailoutCaption As String
    Dim str_MsgMaxBTOffset As String
    Dim str_CancelAscent_Msg As String
    Dim str_CancelAscent_Caption As String


    ''' <summary>
    ''' Field layout after splitting on ChrSepar: 0 leading marker, 1 dive index, 2 and 3 the two
    ''' numeric values of UC_Page1, 4 and 5 its two text boxes, 6 the deco table, 7 and 8 bailout on
    ''' and period, 9 and 10 max bottom time warning on and offset, 11 and 12 no-deco warning on and
    ''' offset, 13 and 14 the depth and chest sensor positions. InitParameters reads back the same
    ''' positions.
    ''' </summary>
    Public Function SaveParameters() As String
        Dim sb As New StringBuilder
        sb.Append(Main.CharSepar)
        sb.Append(Main.ChrSepar)
        sb.Append(DiveIndex.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(UC_Page1.nud_1.Value.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(UC_Page1.nud_2.Value.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(UC_Page1.txb_1.Text)
        sb.Append(Main.ChrSepar)
        sb.Append(UC_Page1.txb_2.Text)
        sb.Append(Main.ChrSepar)
        sb.Append(UC_Page1.DecoTable)
        sb.Append(Main.ChrSepar)
        sb.Append(EnableBailout.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(BailoutPeriod.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(chk_U3_MandatoryDepth.Checked.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(MaxBTOffset.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(chk_U3_MaxBT.Checked.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(NoDecoOffset.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(cbo_U1_listTHeadDepth.SelectedIndex.ToString)
        sb.Append(Main.ChrSepar)
        sb.Append(cbo_U1_listTHeadChest.SelectedIndex.ToString)
        Return sb.ToString
    End Function

    Public Sub InitParameters(ByVal Params As String)
        'InitParameters
        Dim args() As String = Split(Params, Main.ChrSepar)
        ' Values are assigned in field order, so a missing or unparsable field stops the block at
        ' that point and leaves the rest of its controls unchanged; the exception is discarded.
        If args.Count >= 6 Then
            Try
                UC_Page1.nud_1.Value = Integer.Parse(args(2))
                UC_Page1.nud_2.Value = Integer.Parse(args(3))
                UC_Page1.txb_1.Text = args(4)
                UC_Page1.txb_2.Text = args(5)
                UC_Page1.LastTable = args(6)
                chk_U3_BailOut.Checked = Boolean.Parse(args(7))
                nud_U3_BailOut.Value = Integer.Parse(args(8))
                chk_U3_MandatoryDepth.Checked = Boolean.Parse(args(9))
                nud_U3_MandatoryDepth.Value = Integer.Parse(args(10))
                chk_U3_MaxBT.Checked = Boolean.Parse(args(11))
                nud_U3_MaxBT.Value = Integer.Parse(args(12))
            Catch ex As Exception

            End Try
            ' The sensor positions are parsed in their own block, so they are restored even when
            ' an earlier field failed; both are parsed before either selection is set.
            Try
                Dim i_cbo_U1_listTHeadDepth As Integer = Integer.Parse(args(13))
                Dim i_cbo_U1_listTHeadChest As Integer = Integer.Parse(args(14))
                cbo_U1_listTHeadDepth.SelectedIndex = i_cbo_U1_listTHeadDepth
                cbo_U1_listTHeadChest.SelectedIndex = i_cbo_U1_listTHeadChest
            Catch ex As Exception

            End Try
        End If
    End Sub

#Region "Timer Events - New Dive values"
    ''' <summary>
    ''' Called on a timer: computes the elapsed dive time and the equivalent bottom time, resolves
    ''' the four schedule values from manual or live input, and mirrors depth and bottom time to the
    ''' summary panel.
    ''' </summary>
    Public Sub DiveValuesUpdate()
        Dim RawDiveTime As Double = 0
        Dim EndBottomTime As Double = 0
        Dim hours As Integer
        Dim mins As Integer
        Dim secs As Integer
        Dim MaxEAD As Double
        If DiveStarted Then
            Try
                ' If the subtraction throws, the elapsed time falls back to a zero span.
                Data_DiveTime = Now.Subtract(TS_DiveStarted)
            Catch ex As Exception
                Data_DiveTime = Now.Subtract(Now)
            End Try
            If Not AscentStarted Then
                ' After the ascent starts this branch is skipped, so RawDiveTime and EndBottomTime
                ' stay 0; the displayed times keep their last values, while non-manual ScheduleBT
                ' and ScheduleEBT become 0.
                RawDiveTime = Data_DiveTime.TotalMinutes
                U3_drop_DiveTime.Text = Data_DiveTime.ToString(Config.C2G)
                If RepetitiveDive Then
                    EndBottomTime = UC_Page1.CalcEBT(RawDiveTime)
                Else
                    EndBottomTime = RawDiveTime
                End If
                Try
                    ' Partial seconds round up; for example 12.25 minutes gives 735 s, shown as
                    ' 00:12:15.
                    Dim totalSecs As Integer = CInt(Math.Ceiling(EndBottomTime * 60))
                    hours = totalSecs \ 3600
                    mins = (totalSecs \ 60) Mod 60
                    secs = totalSecs Mod 60
                Catch ex As Exception
                    hours = 0
                    mins = 0
                    secs = 0
                End Try
                U3_txt_DiveEBT.Text = hours.ToString(Config.C02) & HourMinSeparSTRING & mins.ToString(Config.C02) & HourMinSeparSTRING & secs.ToString(Config.C02)
            End If
        End If

        ' With manual entry the numeric control wins; otherwise the deepest depth reached so far
        ' is used as the schedule depth.
        If ManualDepth Then
            txt_U3_SchedDepth.Text = nud_U3_SchedDepth.Value.ToString
            ScheduleDepth = CDbl(nud_U3_SchedDepth.Value)
        Else
            txt_U3_SchedDepth.Text = L1_txt_DiveMaxDepth.Text
            ScheduleDepth = DiveMaxDepth
        End If

        If DiveWithNitrox Then
            ' Equivalent air depth from the nitrogen fraction; with DepthPerAtm of 10, 32% oxygen
            ' and 30 deep: 0.68 × 40 / 0.79 − 10 ≈ 24.4.
            MaxEAD = (1 - OxygenLevel) * (DiveMaxDepth + DepthUnits.DepthPerAtm()) / 0.79 - DepthUnits.DepthPerAtm()
        Else
            MaxEAD = DiveMaxDepth
        End If
        ' Shallow depths can give a negative EAD, so it is clamped at 0.
        If MaxEAD < 0 Then
            MaxEAD = 0
        End If
        txt_U3_MaxEAD.Text = MaxEAD.ToString(Config.C1)

        If ManualEAD Then
            txt_U3_SchedEAD.Text = nud_U3_SchedEAD.Value.ToString
            ScheduleEAD = CDbl(nud_U3_SchedEAD.Value)
        Else
            txt_U3_SchedEAD.Text = txt_U3_MaxEAD.Text
            ScheduleEAD = MaxEAD
        End If

        If ManualBT Then
            Try
                ' The manual bottom time is in minutes and shown as hours and minutes; 95 gives
                ' 01:35.
                hours = CInt(Math.Floor(nud_U3_SchedBT.Value / 60))
                mins = CInt(Math.Floor(nud_U3_SchedBT.Value - (hours * 60)))
            Catch ex As Exception
                hours = 0
                mins = 0
            End Try
            txt_U3_SchedBT.Text = hours.ToString(Config.C02) & HourMinSeparSTRING & mins.ToString(Config.C02) & ""
            ScheduleBT = CDbl(nud_U3_SchedBT.Value)
        Else
            ' Without manual entry the displayed dive time and RawDiveTime are reused, so both
            ' follow the elapsed time.
            txt_U3_SchedBT.Text = U3_drop_DiveTime.Text
            ScheduleBT = RawDiveTime
        End If

        If ManualEBT Then
            Try
                hours = CInt(Math.Floor(nud_U3_SchedEBT.Value / 60))
                mins = CInt(Math.Floor(nud_U3_SchedEBT.Value - (hours * 60)))
            Catch ex As Exception
                hours = 0
                mins = 0
            End Try
            txt_U3_SchedEBT.Text = hours.ToString(Config.C02) & HourMinSeparSTRING & mins.ToString(Config.C02) & ""
            ScheduleEBT = CDbl(nud_U3_SchedEBT.Value)
        Else
            txt_U3_SchedEBT.Text = U3_txt_DiveEBT.Text
            ScheduleEBT = EndBottomTime
        End If

        ' The summary panel entry for this diver receives the current depth, the schedule depth
        ' and the schedule bottom time.
        Main.UC_SecPl.data(DiveIndex + 1).Maxz.Text = txt_U3_Depth.Text
        Main.UC_SecPl.data(DiveIndex + 1).Z1.Text = txt_U3_SchedDepth.Text
        Main.UC_SecPl.data(DiveIndex + 1).b1.Text = txt_U3_SchedBT.Text
        ' And binds before Or, so the countdown runs in Ascent whatever HasDecompression is, and
        ' in DecoAscent only when decompression is planned.
        If DiveState = DiveStates.Ascent Or DiveState = DiveStates.DecoAscent And HasDecompression Then
            DiveStr_CountDownDeco()
        End If
    End Sub
#End Region

#Region "Timer Events - Schedule change Warning"
    ''' <summary>
    ''' Called on a timer during the bottom phase of a decompression dive: finds the table row for
    ''' the current schedule, shows its decompression time, warns once when the table is exceeded,
    ''' and shows the time left before the no-decompression limit.
    ''' </summary>
    Public Sub CurrentScheduleUpdate()
        If DiveStarted And Not AscentStarted And HasDecompression Then
            Dim iDepth As Integer
            If DiveWithNitrox Then
                ' Nitrox dives look the table up by EAD, repetitive dives by equivalent bottom
                ' time, both rounded up: EAD 24.4 becomes 25 and 12.25 minutes becomes 13.
                iDepth = CInt(Math.Ceiling(ScheduleEAD))
            Else
                iDepth = CInt(Math.Ceiling(ScheduleDepth))
            End If
            Dim iBT As Integer
            If RepetitiveDive Then
                iBT = CInt(Math.Ceiling(ScheduleEBT))
            Else
                iBT = CInt(Math.Ceiling(ScheduleBT))
            End If
            CurrentTDTable = DiveStr_RawData(iDepth, iBT, False)
            lbl_DE_PrevTable.Text = CurrentTDTable(0).ToString & DepthBTSeparSTRING & CurrentTDTable(1)

            Dim RealNoD As Double
            Dim strNoDeco As String
            Dim NoDTemp As Double
            If TableSelected Then
                Try
                    ' DataTable.Select filters on the table depth and bottom time of the current
                    ' row; the first match supplies the decompression time, and no match or a
                    ' failed conversion shows N/A.
                    Dim TD_Substrj_D As DataRow = DecoTableData.Select(DataColumnDepthN & CurrentTDTable(0) & DataColumnBT & CurrentTDTable(1) & DataColumnRowComplet).FirstOrDefault
                    txt_U3_TableDecoTime.Text = CStr(TD_Substrj_D(DataColumnTD))
                Catch ex As Exception
                    txt_U3_TableDecoTime.Text = "N/A"
                End Try
            Else
                txt_U3_TableDecoTime.Text = "N/A"
            End If

            ' decompression alert
            If Not MaxTableWarningShown Then
                ' Shown only once per load; MaxTableWarningShown is set before the blocking
                ' message box, so later ticks skip this block.
                Dim MaxBotT() As Double = DiveStr_MaxBotTime()
                ' The rounded depth is compared with the deepest table depth, and the rounded
                ' bottom time with the longest bottom time at the matching table depth.
                If iDepth > MaxBotT(0) Or iBT > MaxBotT(1) Then
                    MaxTableWarningShown = True
                    Dim sb As New StringBuilder
                    ' The message lists the dive type, the current and planned depth, EAD and
                    ' bottom times where they apply, then the current and planned table rows.
                    sb.Append(str_MsgExceeded & (DiveIndex + 1).ToString)
                    If DiveWithNitrox Then
                        sb.Append(str_MsgNitroxDive)
                    Else
                        sb.Append(str_MsgAirDive)
                    End If
                    If RepetitiveDive Then
                        sb.Append(str_MsgRepetitiveDive & Main.ChrSepar)
                    Else
                        sb.Append(str_MsgSingleDive & Main.ChrSepar)
                    End If
                    If TableSelected Then
                        sb.Append(str_MsgDecoTable & Main.ChrSepar & DecoTable & vbCrLf)
                    End If
                    sb.Append(str_MsgCurrentDepth & Main.ChrSepar & ScheduleDepth.ToString(Config.C1) & vbCrLf)
                    sb.Append(str_MsgPlannedDepth & Main.ChrSepar & UC_Page1.PlannedDepth.ToString(Config.C1) & vbCrLf)
                    If DiveWithNitrox Then
                        sb.Append(str_MsgCurrentEAD & Main.ChrSepar & ScheduleEAD.ToString(Config.C1) & vbCrLf)
                        sb.Append(str_MsgPlannedEAD & Main.ChrSepar & UC_Page1.PlannedEAD.ToString(Config.C1) & vbCrLf)
                    End If
                    sb.Append(str_MsgCurrentBT & Main.ChrSepar & ScheduleBT.ToString(Config.C1) & vbCrLf)
                    sb.Append(str_MsgPlannedBT & Main.ChrSepar & UC_Page1.PlannedBottomTime.ToString(Config.C1) & vbCrLf)
                    If RepetitiveDive Then
                        sb.Append(str_MsgCurrentEBT & Main.ChrSepar & ScheduleEBT.ToString(Config.C1) & vbCrLf)
                        sb.Append(str_MsgPlannedEBT & Main.ChrSepar & UC_Page1.PlannedEBT.ToString(Config.C1) & vbCrLf)
                    End If
                    sb.Append(vbCrLf & str_MsgCurrentSchedule & Main.ChrSepar & CurrentTDTable(0) & DepthBTSeparSTRING & CurrentTDTable(1) & vbCrLf)
                    sb.Append(str_MsgPlannedSchedule & Main.ChrSepar & PlannedTDTable(0) & DepthBTSeparSTRING & PlannedTDTable(1) & Main.ChrSepar)
                    If TableSelected Then
                        sb.Append(str_MsgCheckDecoTable)
                    End If
                    MessageBox.Show(sb.ToString, str_MsgExceededCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

            ' no decompression limit
            RealNoD = 0
            strNoDeco = "N/A"
            ' The table limit is looked up by the rounded schedule depth as text; a repetitive
            ' dive takes the smaller of this and the diver's own limit, and when the diver's limit
            ' is 0 RealNoD stays 0.
            NoDTemp = DiveStr_NoDeco(CStr(iDepth))
            If RepetitiveDive Then
                Dim DiveNoDTemp As Double = UC_Page1.CalcNoD_Limit(iDepth)
                If Not (DiveNoDTemp = 0) Then
                    If DiveNoDTemp > NoDTemp Then
                        RealNoD = NoDTemp
                    Else
                        RealNoD = DiveNoDTemp
                    End If
                End If
            Else
                RealNoD = NoDTemp
            End If

            ' 0 means no limit (N/A) and −1 a no-deco row (blank); otherwise the remaining time is
            ' shown when positive, for example a limit of 20 with EBT 12.25 leaves 7.75 min, 465
            ' s, shown as 00:07:45.
            If RealNoD = 0 Then
                strNoDeco = "N/A"
            ElseIf RealNoD = -1 Then
                strNoDeco = ""
            ElseIf RealNoD > ScheduleEBT Then
                Dim TimeToRead As Double = RealNoD - ScheduleEBT
                Dim NoDTotalSeconds As Integer = CInt(Math.Ceiling(TimeToRead * 60))
                Dim NoDHours As Integer = NoDTotalSeconds \ 3600
                Dim NoDMinutes As Integer = (NoDTotalSeconds \ 60) Mod 60
                Dim NoDSeconds As Integer = NoDTotalSeconds Mod 60
                strNoDeco = NoDHours.ToString(Config.C02) & HourMinSeparSTRING & NoDMinutes.ToString(Config.C02) & HourMinSeparSTRING & NoDSeconds.ToString(Config.C02)
            Else
                strNoDeco = ""
            End If
            Main.UC_SecPl.data(DiveIndex + 1).noDeco.Text = strNoDeco

            ' Fires once when the remaining no-deco time drops under NoDecoOffset minutes;
            ' clearing the flag stops repeats until the Load handler reads the checkbox again.
            If EnableNoDecoWarning AndAlso (Not RealNoD = 0 And Not RealNoD = -1) AndAlso RealNoD - ScheduleEBT < NoDecoOffset Then
                EnableNoDecoWarning = False
                MessageBox.Show(NoDecoOffset.ToString & str_MsgNoDecoOffset)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Writes the time elapsed since DecoStartTime into column 3 of the current stop row and, with
    ''' a table, into the time-left box; any failure, such as a row index of −1 or out of range, is
    ''' discarded.
    ''' </summary>
    Private Sub DiveStr_CountDownDeco()
        Try
            ' Both times are cut to whole seconds, so the elapsed span is a whole number of
            ' seconds.
            Dim StartTimeHB As DateTime = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
            Dim StrtTimeExt As DateTime = New Date(DecoStartTime.Year, DecoStartTime.Month, DecoStartTime.Day, DecoStartTime.Hour, DecoStartTime.Minute, DecoStartTime.Second)
            If TableSelected Then
                If LastScheduledIndex > -1 Then
                    Dim DiveDecoTime As TimeSpan = StartTimeHB.Subtract(StrtTimeExt)
                    Dim stringTime As String = DiveDecoTime.ToString(Config.C2G)
                    DataGridView1.Rows(LastScheduledIndex).Cells(3).Value = stringTime
                    U3_txt_ascent_TimeLeft.Text = stringTime
                End If
            Else
                ' Without a table, LastScheduledIndex is not checked, so an invalid row ends in
                ' the catch.
                DataGridView1.Rows(LastScheduledIndex).Cells(3).Value = StartTimeHB.Subtract(StrtTimeExt).ToString(Config.C2G)
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Timer Events - Warning ExceedMaxBottomTime & RecallDiveInstructions"

    ''' <summary>
    ''' Called on a timer: refreshes the diver name and pressure unit, opens a bailout prompt every
    ''' BailoutPeriod minutes, and warns once when the bottom time comes close to the planned one.
    ''' </summary>
    Public Sub CheckWarnings()
        Dim ppoUnit As String = Config.NotFilled
        Try
            ' If the team or diver entry cannot be read, both texts fall back to NotFilled.
            DiverName = Main.UC_Report0.CurrentTeam.Divers(DiveIndex).txt_DiverName.Text
            ppoUnit = Main.UC_Report0.CurrentTeam.PressureUnit
        Catch ex As Exception
            DiverName = Config.NotFilled
            ppoUnit = Config.NotFilled
        End Try

        txt_U3_DiveStr_diver.Text = DiverName & " " & ppoUnit
        If DiveStarted And EnableBailout Then
            Dim RawTempDiff As TimeSpan = Now.Subtract(LastBailoutTime)

            ' The first prompt comes one period after the dive starts, because DiveStr_StartDive
            ' sets LastBailoutTime then.
            If RawTempDiff.TotalMinutes > BailoutPeriod Then
                ' The time is reset before the modal dialog opens, so the next period counts from
                ' the prompt, not from the answer.
                LastBailoutTime = Now
                Dim str_InitName As String = str_BailoutCaption & Main.pagesnametcdive(DiveIndex)
                Dim form3_FourReponses As New Frm3_TextInput(str_InitName, ppoUnit, DiverName, Main)
                AddHandler form3_FourReponses.FormClosing, AddressOf Form3_FourReponses_FormClosing
                form3_FourReponses.ShowDialog()
                form3_FourReponses.Dispose()
            End If
        End If
        ' Warns when the planned bottom time minus the current EBT falls under MaxBTOffset;
        ' planned 30, EBT 26 and offset 5 give 4 < 5. The flag is cleared so it fires once.
        If DiveStarted And Not AscentStarted And EnableMaxBTWarning AndAlso PlannedBT - ScheduleEBT < MaxBTOffset Then
            EnableMaxBTWarning = False
            MessageBox.Show(MaxBTOffset.ToString & str_MsgMaxBTOffset)
        End If
    End Sub

    ''' <summary>
    ''' Stores the prompt's answer with the current time as a bailout entry unless the text is
    ''' NotFilled.
    ''' </summary>
    Private Sub Form3_FourReponses_FormClosing(sender As Object, e As FormClosingEventArgs)
        Dim str_Input As String = DirectCast(sender, Frm3_TextInput).TextInput
        If str_Input <> Config.NotFilled Then
            Bailouts.Add(New Bailout(Now, str_Input))
        End If
    End Sub

#End Region

#Region "New Dive Data event (Timer Refreshed)"
    ''' <summary>
    ''' Handles a sensor sample: only the followed sensor is used, its averaged depth updates the
    ''' display, the maximum depth, EAD and PPO2, and the sample either starts the dive or is drawn
    ''' on the profile.
    ''' </summary>
    Private Sub NewDiveDataReceived(ByVal ReceivedData As NewDiveDataEventArgs)

        Dim TempName As Byte = DepthSensorIndex

        ' During decompression ascent the chest sensor is followed; in every other state the depth
        ' sensor is.
        If DiveState = DiveStates.DecoAscent Then
            TempName = ChestSensorIndex
        Else
            TempName = DepthSensorIndex
        End If

        If ReceivedData.SensorIndex = TempName Then

            txt_U3_Temperature.Text = ReceivedData.Temperature.ToString(Config.C2Hui)
            txt_U3_Speed.Text = ReceivedData.SpeedMeanOnFivePoints.ToString(Config.C2Hui)

            Dim TempHTC As Double
            ' The chest-sensor depth is used as measured, while the depth-sensor reading gets
            ' HeadHeight added.
            If DiveState = DiveStates.DecoAscent Then
                TempHTC = ReceivedData.DepthMeanOnFivePoints
            Else
                TempHTC = ReceivedData.DepthMeanOnFivePoints + HeadHeight
            End If

            txt_U3_Depth.Text = TempHTC.ToString(Config.C2Hui)
            ' Maximum depth only grows and only after the dive has started, so predive samples do
            ' not count.
            If DiveStarted Then
                If TempHTC > DiveMaxDepth Then
                    DiveMaxDepth = TempHTC
                End If
            End If

            L1_txt_DiveMaxDepth.Text = DiveMaxDepth.ToString(Config.C2Hui)

            Dim BodMESDepth As Double
            If DiveWithNitrox Then
                BodMESDepth = (1 - OxygenLevel) * (TempHTC + DepthUnits.DepthPerAtm()) / 0.79 - DepthUnits.DepthPerAtm()
            Else
                BodMESDepth = TempHTC
            End If
            If BodMESDepth < 0 Then
                BodMESDepth = 0
            End If
            txt_U3_EAD.Text = BodMESDepth.ToString(Config.C1)

            ' Partial pressure of oxygen is absolute pressure times oxygen fraction: 30 deep with
            ' DepthPerAtm of 10 and 0.32 gives 4 × 0.32 = 1.28.
            Dim CurrentPPO2 As Double = (TempHTC / DepthUnits.DepthPerAtm() + 1) * OxygenLevel
            txt_U3_PPO2.Text = CurrentPPO2.ToString(Config.C3)

            If Not DiveStarted Then
                ' The start threshold is proportional to DepthPerAtm, so it follows the depth
                ' unit; the dive starts automatically only from Predive, which DiveStr_EndOfDive
                ' restores for the next dive.
                If DiveState = DiveStates.Predive AndAlso TempHTC > 5 * DepthUnits.DepthPerAtm() / 32.6336 Then
                    DiveStr_StartDive()
                End If
            Else
                InitMaxDepthAndTimes(TempHTC)
            End If
        End If
    End Sub
#End Region

#Region "Diver Error Event"
    ''' <summary>
    ''' An error from the followed sensor, chosen as in NewDiveDataReceived, flags SensorError and
    ''' blanks its displayed values.
    ''' </summary>
    Private Sub DiverError(ByVal ReceivedData As DiveErrorEventArgs)
        Dim TempName As Byte = DepthSensorIndex
        If DiveState = DiveStates.DecoAscent Then
            TempName = ChestSensorIndex
        Else
            TempName = DepthSensorIndex
        End If
        If ReceivedData.SensorIndex = TempName Then
            'Diver Error
            SensorError = True

            txt_U3_Depth.Text = Config.NotFilled
            txt_U3_Temperature.Text = Config.NotFilled
            txt_U3_Speed.Text = Config.NotFilled
        End If
    End Sub
#End Region

#Region "Sensor Names"
    ''' <summary>
    ''' Rebuilds both sensor lists from the eight option devices, using the device name or a
    ''' numbered default label, and keeps the selected positions; nothing is done unless exactly
    ''' eight devices exist.
    ''' </summary>
    Public Sub UpdateSensorNames()
        If Not Main.UC_OptionsDepth Is Nothing Then
            If Not Main.UC_OptionsDepth.Devices Is Nothing Then
                If Main.UC_OptionsDepth.Devices.Count = 8 Then
                    Try
                        ' The selections are saved first because clearing the items removes them.
                        Dim tempindex1 As Integer = cbo_U1_listTHeadDepth.SelectedIndex
                        Dim tempindex2 As Integer = cbo_U1_listTHeadChest.SelectedIndex

                        cbo_U1_listTHeadDepth.SelectedIndex = -1
                        cbo_U1_listTHeadDepth.Items.Clear()
                        cbo_U1_listTHeadChest.SelectedIndex = -1
                        cbo_U1_listTHeadChest.Items.Clear()
                        For i = 0 To 7
                            If Not Main.UC_OptionsDepth.Devices(i).txt_name.Text = Config.NotFilled Then
                                cbo_U1_listTHeadDepth.Items.Add(Main.UC_OptionsDepth.Devices(i).txt_name.Text)
                                cbo_U1_listTHeadChest.Items.Add(Main.UC_OptionsDepth.Devices(i).txt_name.Text)
                            Else
                                cbo_U1_listTHeadDepth.Items.Add(EnglishOrFrenchSTRING_mp2 & (i + 1).ToString)
                                cbo_U1_listTHeadChest.Items.Add(EnglishOrFrenchSTRING_mp2 & (i + 1).ToString)
                            End If
                        Next

                        ' Positions are restored by index, so they still point to the same device
                        ' slot after renaming.
                        cbo_U1_listTHeadDepth.SelectedIndex = tempindex1
                        cbo_U1_listTHeadChest.SelectedIndex = tempindex2
                    Catch ex As Exception
                        ' On failure both lists get the eight default labels and, when in range,
                        ' diver 0 gets sensors 1 and 2, diver 1 sensors 2 and 3, and so on.
                        Try
                            cbo_U1_listTHeadDepth.Items.Clear()
                            cbo_U1_listTHeadChest.Items.Clear()
                            For i = 0 To 7
                                cbo_U1_listTHeadDepth.Items.Add(EnglishOrFrenchSTRING_mp2 & (i + 1).ToString)
                                cbo_U1_listTHeadChest.Items.Add(EnglishOrFrenchSTRING_mp2 & (i + 1).ToString)
                            Next
                            If DiveIndex + 1 < cbo_U1_listTHeadChest.Items.Count Then
                                cbo_U1_listTHeadDepth.SelectedIndex = DiveIndex
                                cbo_U1_listTHeadChest.SelectedIndex = DiveIndex + 1
                            End If
                        Catch exS As Exception
                        End Try
                    End Try
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Stores the chosen depth sensor position and blanks the values from the previous sensor.
    ''' </summary>
    Private Sub cbo_U1_listTHeadDepth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Try
            DepthSensorIndex = CByte(cbo_U1_listTHeadDepth.SelectedIndex)
        Catch ex As Exception
            ' CByte fails for −1 (no selection), so 100 is used, which lies past the eight list
            ' positions.
            DepthSensorIndex = 100
        End Try
        txt_U3_Depth.Text = Config.NotFilled
        txt_U3_Temperature.Text = Config.NotFilled
        txt_U3_Speed.Text = Config.NotFilled
    End Sub

    Private Sub cbo_U1_listTHeadChest_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Try
            ChestSensorIndex = CByte(cbo_U1_listTHeadChest.SelectedIndex)
        Catch ex As Exception
            ChestSensorIndex = 100
        End Try
        txt_U3_Depth.Text = Config.NotFilled
        txt_U3_Temperature.Text = Config.NotFilled
        txt_U3_Speed.Text = Config.NotFilled
    End Sub

    ''' <summary>
    ''' Marking the wheel event handled stops its default action on the control.
    ''' </summary>
    Private Sub UC_ClotureUSERCTRL_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

#Region "User Interface"
    ''' <summary>
    ''' Copies the plan from UC_Page1, then, with both sensors chosen, applies the warning settings,
    ''' resumes an interrupted dive, loads the schedules and shows only the controls that the plan
    ''' needs.
    ''' </summary>
    Private Sub TS_DiveForm_Load(sender As System.Object, e As System.EventArgs)
        PlannedBT = UC_Page1.PlannedBottomTime
        HasDecompression = UC_Page1.Decompression
        TableSelected = UC_Page1.TableSelected
        DecoTable = UC_Page1.DecoTable
        txt_U3_SchedUsed.Text = UC_Page1.DecoTable
        DiveWithNitrox = UC_Page1.NitroxDive
        OxygenLevel = UC_Page1.OxygenLevel
        RepetitiveDive = UC_Page1.RepetitiveDive
        HeadHeight = UC_Page1.HeadChest

        If SettingsValid() Then
            EnableBailout = chk_U3_BailOut.Checked
            BailoutPeriod = CInt(nud_U3_BailOut.Value)
            EnableMaxBTWarning = chk_U3_MandatoryDepth.Checked
            MaxBTOffset = CInt(nud_U3_MandatoryDepth.Value)
            EnableNoDecoWarning = chk_U3_MaxBT.Checked
            NoDecoOffset = CInt(nud_U3_MaxBT.Value)
            ' When the control loads with a dive already under way and no bailout entries, the
            ' first entry is recorded and the bailout timer restarts from now.
            If DiveStarted And EnableBailout AndAlso Bailouts.Count = 0 Then
                Bailouts.Add(New Bailout(Now, DiverName))
                LastBailoutTime = Now
            End If
            ' An interrupted dive becomes Resumed, which DiveActions then sends to
            ' DiveStr_ContinueDive.
            If DiveState = DiveStates.Interrupted Then
                DiveState = DiveStates.Resumed
                lbl_TypeSchedule.Text = str_ActionResumed
                lbl_TypeSchedule.Visible = True
                lbl_time.Text = str_StatusBottom
                Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_ActionResumed
                Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Visible = True
            End If

            MaxTableWarningShown = False

            ' DecoTableData and PlannedTDTable are filled here, before the first schedule update
            ' or ascent dialog reads them.
            UpdateScheduleDisplay()
            If HasDecompression Then
                ShowDecoControls()
            Else
                HideDecoControls()
            End If
            If DiveWithNitrox Then
                ShowNitroxControls()
            Else
                HideNitroxControls()
            End If
            If HasDecompression And RepetitiveDive Then
                ShowEBTControls()
            Else
                HideEBTControls()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the dive one step: Predive to Descent, Descent to Bottom, Bottom to the ascent, either
    ''' ascent state to the end of the dive, and any other state back to Bottom.
    ''' </summary>
    Public Sub DiveActions()
        If DiveState = DiveStates.Predive Then
            DiveStr_StartDive()
        ElseIf DiveState = DiveStates.Descent Then
            DiveStr_ArrivedBottom()
        ElseIf DiveState = DiveStates.Bottom Then
            DiveStr_StartAsc()
        ElseIf DiveState = DiveStates.Ascent Or DiveState = DiveStates.DecoAscent Then
            DiveStr_EndOfDive()
        Else
            DiveStr_ContinueDive()
        End If
    End Sub
    Private Sub B_DiveButton_Click(sender As System.Object, e As System.EventArgs)
        DiveActions()
    End Sub
    ''' <summary>
    ''' Records the start time that the dive time is measured from, restarts the bailout record,
    ''' enables the dive controls and sets the button label to the next step.
    ''' </summary>
    Private Sub DiveStr_StartDive()
        DiveStarted = True
        TS_DiveStarted = Now
        Ts_StrDiveStarted = SharedSub.FormatTime(DateTime.Now, False)
        ' initialize Bailouts
        Bailouts.Clear()
        LastBailoutTime = Now
        ' The first bailout entry is the diver's name at the start time.
        If EnableBailout Then
            Bailouts.Add(New Bailout(LastBailoutTime, DiverName))
        End If
        ' Activate UI elements
        DGV.Enabled = True
        BTN_ModifyDive.Enabled = True
        Btn_DeleteDive.Enabled = True
        ChartZoomOnMain = True

        ColorFor_Min = Color.Blue

        lbl_TypeSchedule.Text = str_ActionArrivedBottom
        Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_ActionArrivedBottom
        DiveState = DiveStates.Descent
    End Sub
    ''' <summary>
    ''' Records the arrival time at the bottom; the label now offers the start of the ascent.
    ''' </summary>
    Private Sub DiveStr_ArrivedBottom()
        Ts_StrArrivedBottom = SharedSub.FormatTime(DateTime.Now, False)
        lbl_TypeSchedule.Text = str_ActionStartAscent
        Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_ActionStartAscent
        DiveState = DiveStates.Bottom
    End Sub
    ''' <summary>
    ''' With decompression and a table, a modal dialog offers the current, planned or custom
    ''' schedule, and its closing handler starts the ascent; otherwise the ascent starts directly.
    ''' </summary>
    Private Sub DiveStr_StartAsc()
        If HasDecompression And TableSelected Then
            Dim strDepth As String = Config.NotFilled
            Dim strEAD As String = Config.NotFilled
            Dim strBT As String = Config.NotFilled
            Dim strEBT As String = Config.NotFilled
            Dim plannedsched As String = Config.NotFilled
            Dim varSTR As New Frm3_StartDeco(Main, DecoTableData, DecoTable)
            strDepth = ScheduleDepth.ToString(Config.C1)
            strEAD = ScheduleEAD.ToString(Config.C1)
            strBT = ScheduleBT.ToString(Config.C1)
            strEBT = ScheduleEBT.ToString(Config.C1)
            ' The current schedule is passed as the live values with the table row found by the
            ' last CurrentScheduleUpdate.
            varSTR.SetCurrentSchedule(strDepth, strEAD, strBT, strEBT, CurrentTDTable(0), CurrentTDTable(1), RepetitiveDive, DiveWithNitrox)

            strDepth = UC_Page1.PlannedDepth.ToString(Config.C1)
            strEAD = UC_Page1.PlannedEAD.ToString(Config.C1)
            strBT = UC_Page1.PlannedBottomTime.ToString(Config.C1)
            strEBT = UC_Page1.PlannedEBT.ToString(Config.C1)
            plannedsched = PlannedTDTable(0) & DepthBTSeparSTRING & PlannedTDTable(1)
            varSTR.SetPlannedSchedule(strDepth, strEAD, strBT, strEBT, plannedsched, RepetitiveDive, DiveWithNitrox)

            AddHandler varSTR.FormClosing, AddressOf Form3_NoDecoTable_FormClosing
            varSTR.ShowDialog()
            varSTR.Dispose()
        Else
            DiveStr_StartAsc_2()
        End If
    End Sub

    Private Sub Form3_NoDecoTable_FormClosing(sender As Object, e As System.EventArgs)
        Dim lhs As Frm3_StartDeco = DirectCast(sender, Frm3_StartDeco)
        ' On Cancel nothing changes and the dive stays at Bottom.
        If lhs.Selection <> SelectedDeco.Cancel Then
            Dim str_Decotable() As String = {Config.NotFilled, Config.NotFilled}
            Select Case lhs.Selection
                Case SelectedDeco.Current
                    ' FillDecoGrid fills the stop grid for the chosen table row and returns two
                    ' texts shown below it; the custom case passes True as its third argument.
                    str_Decotable = FillDecoGrid(lhs.CurrentTableDepth, lhs.CurrentTableBT, False)
                    DiveStr_SetDecoStartValues(ScheduleDepth, ScheduleBT)
                Case SelectedDeco.Planned
                    str_Decotable = FillDecoGrid(PlannedTDTable(0), PlannedTDTable(1), False)
                    DiveStr_SetDecoStartValues(UC_Page1.PlannedDepth, UC_Page1.PlannedBottomTime)
                Case SelectedDeco.Custom
                    str_Decotable = FillDecoGrid(lhs.CustomDepth, lhs.CustomBT, True)
                    DiveStr_SetDecoStartValues(ScheduleDepth, ScheduleBT)
            End Select
            U3_txt_DecoTable.Text = str_Decotable(0)
            L1_DoD_T2_txb.Text = str_Decotable(1)
            DiveStr_StartAsc_2()
        End If

    End Sub


    ''' <summary>
    ''' Marks the ascent: a decompression dive shows the stop table and blanks the depth-sensor
    ''' values, a dive without decompression goes to Ascent; both then warn if the no-deco limit was
    ''' passed.
    ''' </summary>
    Private Sub DiveStr_StartAsc_2()
        If HasDecompression Then
            lbl_TypeSchedule.Text = str_ActionDecoAscent
            Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_ActionDecoAscent
            ' DiveState becomes DecoAscent only in DiveStr_SetDecoStartValues, through the dialog
            ' path.
            DiveStr_Depth_warning()
            U3_Group_DecoTable.Visible = True
        Else
            lbl_TypeSchedule.Visible = False
            Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_StatusAscent
            DiveState = DiveStates.Ascent
        End If
        AscentStarted = True
        Ts_StrAscentStarted = SharedSub.FormatTime(DateTime.Now, False)
        lbl_time.Text = str_StatusAscent
        Try
            ' Depths are plotted as negative values, so the last point of the first series is
            ' negated; an empty series ends in the catch and skips the check.
            Dim CurrentDepth As Double = -Chart1.Series(0).Points.Last().YValues(0)
            DiveStr_NoDecoAlertAsc(CurrentDepth)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, cancels the ascent: back to Bottom, stop table hidden, grid columns 3 to
    ''' 5 blanked, and the last point of series 2 with the last annotation removed when the series
    ''' has more than one point.
    ''' </summary>
    Private Sub Btn_DeleteDive_Click(sender As System.Object, e As System.EventArgs)
        If MessageBox.Show(str_CancelAscent_Msg, str_CancelAscent_Caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            lbl_TypeSchedule.Visible = True
            lbl_TypeSchedule.Text = str_ActionStartAscent
            Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_ActionStartAscent
            DiveState = DiveStates.Bottom
            SettingsValid()
            AscentStarted = False
            lbl_time.Text = str_StatusBottom
            U3_Group_DecoTable.Visible = False
            Try
                For ind As Integer = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1.Rows(ind).Cells(3).Value = Config.NotFilled
                    DataGridView1.Rows(ind).Cells(4).Value = Config.NotFilled
                    DataGridView1.Rows(ind).Cells(5).Value = Config.NotFilled
                Next
            Catch ex As Exception
            End Try
            Try
                If Chart1.Series(2).Points.Count > 1 Then
                    Chart1.Series(2).Points.Remove(Chart1.Series(2).Points.Last)
                    Chart1.Annotations.Remove(Chart1.Annotations.Last)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

#End Region

#Region "Schedule, end of dive, dive events"
    ''' <summary>
    ''' The plan is applied only with a depth sensor and a chest sensor picked.
    ''' </summary>
    Private Function SettingsValid() As Boolean
        Return cbo_U1_listTHeadDepth.SelectedIndex > -1 And cbo_U1_listTHeadChest.SelectedIndex > -1
    End Function

    ''' <summary>
    ''' Loads the schedules of the chosen table (DecoTable names its data resource) and looks up
    ''' the planned schedule: planned EAD for nitrox, planned EBT for repetitive dives, each
    ''' rounded up like the current schedule.
    ''' </summary>
    Private Sub UpdateScheduleDisplay()
        ' These four values are set before ReadXML, and DecoTableData is taken from StartDeco
        ' after it.
        IdReg = DecoTable
        AutoStart = TableSelected
        Backup = TableSelected
        Nitrox = DiveWithNitrox
        If TableSelected Then
            ReadXML()
            DecoTableData = StartDeco
        End If
        Dim iDepth As Integer
        If DiveWithNitrox Then
            iDepth = CInt(Math.Ceiling(UC_Page1.PlannedEAD))
        Else
            iDepth = CInt(Math.Ceiling(UC_Page1.PlannedDepth))
        End If
        Dim iBT As Integer
        If RepetitiveDive Then
            iBT = CInt(Math.Ceiling(UC_Page1.PlannedEBT))
        Else
            iBT = CInt(Math.Ceiling(UC_Page1.PlannedBottomTime))
        End If
        ' Errors are shown for the planned lookup only when a table is used on a decompression
        ' dive.
        PlannedTDTable = DiveStr_RawData(iDepth, iBT, HasDecompression And TableSelected)
        Lb_DecoPlannedMD.Text = UC_Page1.PlannedDepth.ToString(Config.C1)
        Lb_DecoPlannedEAD.Text = UC_Page1.PlannedEAD.ToString(Config.C1)
        Lb_DecoPlannedBT.Text = UC_Page1.PlannedBottomTime.ToString(Config.C1)
        Lb_DecoPlannedEBT.Text = UC_Page1.PlannedEBT.ToString(Config.C1)
        Lb_DecoPlannedSched.Text = PlannedTDTable(0) & DepthBTSeparSTRING & PlannedTDTable(1)
    End Sub

    Private Sub ShowDecoControls()
        TabPageDeco.Enabled = True
    End Sub
    Private Sub HideDecoControls()
        TabPageDeco.Enabled = False
    End Sub
    Private Sub ShowNitroxControls()
        TLP_CurrentEAD.Visible = True
        TLP_CurrentPPO2.Visible = True
        TLP_DataMEAD.Visible = True
        Panel_DeboMEADsetting.Visible = True
    End Sub
    Private Sub HideNitroxControls()
        TLP_CurrentEAD.Visible = False
        TLP_CurrentPPO2.Visible = False
        TLP_DataMEAD.Visible = False
        Panel_DeboMEADsetting.Visible = False
    End Sub
    Private Sub ShowEBTControls()
        TLP_Data_EBT.Visible = True
        Panel_DeboEBTsetting.Visible = True
    End Sub
    Private Sub HideEBTControls()
        TLP_Data_EBT.Visible = False
        Panel_DeboEBTsetting.Visible = False
    End Sub

    ''' <summary>
    ''' Table depth and bottom time of the schedule for a depth and a bottom time, both rounded up
    ''' to the next table row.
    ''' </summary>
    Private Function DiveStr_RawData(ByVal Depth As Integer, ByVal BT As Integer, ByVal ShowError As Boolean) As String()
        Return GetDPDTreeStatic(Depth, BT, ShowError)
    End Function

    ''' <summary>
    ''' No-decompression limit of the table at a depth: -1 for a no-deco row, 0 for none.
    ''' </summary>
    Private Function DiveStr_NoDeco(ByVal TableDepth As String) As Double
        Return GetDeco(TableDepth)
    End Function

    ''' <summary>
    ''' Index 0 is the deepest table depth, index 1 the longest table bottom time at the table depth
    ''' that the current schedule's depth rounds up to, as CurrentScheduleUpdate looks it up; a
    ''' "No Deco" row there sets no time limit. Without a table nothing is exceeded.
    ''' </summary>
    Private Function DiveStr_MaxBotTime() As Double()
        Dim MaxBotT() As Double = {Double.MaxValue, Double.MaxValue}
        If TableSelected AndAlso Not DecoTableData Is Nothing AndAlso DecoTableData.Rows.Count > 0 Then
            MaxBotT(0) = 0
            MaxBotT(1) = 0
            ' A bottom time of 0 is passed so that only the table depth of the result is used.
            Dim TableDepth As String = DiveStr_RawData(CInt(Math.Ceiling(If(DiveWithNitrox, ScheduleEAD, ScheduleDepth))), 0, False)(0)
            For Each Row As DataRow In DecoTableData.Rows
                ' The deepest depth over all rows; the bottom time is kept only from rows at the
                ' matching table depth.
                MaxBotT(0) = Math.Max(MaxBotT(0), ConvertTextToDouble(CStr(Row(s_DRDepth))))
                If CStr(Row(s_DRDepth)) = TableDepth Then
                    If CStr(Row(s_DRBT)) = s_NDL Then
                        MaxBotT(1) = Double.MaxValue
                    Else
                        MaxBotT(1) = Math.Max(MaxBotT(1), ConvertTextToDouble(CStr(Row(s_DRBT))))
                    End If
                End If
            Next
        End If
        Return MaxBotT
    End Function

    ''' <summary>
    ''' Starts the decompression timing at the first phase of the grid, its last data row as in
    ''' StartDive, for the schedule picked at the start of the ascent.
    ''' </summary>
    Private Sub DiveStr_SetDecoStartValues(ByVal Depth As Double, ByVal BT As Double)
        DecoStartTime = Now
        LastScheduledIndex = DataGridView1.RowCount - 2
        Lb_DecoStep.Text = Depth.ToString(Config.C1) & DepthBTSeparSTRING & BT.ToString(Config.C1)
        ' In DecoAscent the chest sensor is followed and DiveValuesUpdate runs the stop countdown.
        DiveState = DiveStates.DecoAscent
    End Sub

    ''' <summary>
    ''' In DecoAscent the chest sensor is followed, so the values of the depth sensor are cleared.
    ''' </summary>
    Private Sub DiveStr_Depth_warning()
        txt_U3_Depth.Text = Config.NotFilled
        txt_U3_Temperature.Text = Config.NotFilled
        txt_U3_Speed.Text = Config.NotFilled
    End Sub

    ''' <summary>
    ''' At the start of the ascent, warns when the bottom time passed the table's no-deco limit
    ''' at the current depth.
    ''' </summary>
    Private Sub DiveStr_NoDecoAlertAsc(ByVal CurrentDepth As Double)
        ' The depth is rounded up and passed as text, so 17.3 looks up row "18"; 0 (none) and −1
        ' (no-deco row) give no warning.
        Dim NoD As Double = DiveStr_NoDeco(CStr(Math.Ceiling(CurrentDepth)))
        If NoD > 0 AndAlso ScheduleEBT > NoD Then
            MessageBox.Show(str_MsgExceeded & (DiveIndex + 1).ToString, str_MsgExceededCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Records the surface time and clears the dive flags, so timing stops and the next descent can
    ''' start a new dive; the report follows.
    ''' </summary>
    Private Sub DiveStr_EndOfDive()
        Ts_StrArrivedSurface = SharedSub.FormatTime(DateTime.Now, False)
        DiveStarted = False
        AscentStarted = False
        DiveState = DiveStates.Predive
        U3_Group_DecoTable.Visible = False
        lbl_TypeSchedule.Visible = True
        Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_StatusAscent
        AutomaticReport()
    End Sub

    ''' <summary>
    ''' An interrupted or resumed dive goes on at the bottom.
    ''' </summary>
    Private Sub DiveStr_ContinueDive()
        lbl_TypeSchedule.Visible = True
        lbl_TypeSchedule.Text = str_ActionStartAscent
        Main.UC_SecPl.data(DiveIndex + 1).UC_DiveType.Text = str_ActionStartAscent
        DiveState = DiveStates.Bottom
    End Sub

    ''' <summary>
    ''' Each depth sample after the start is drawn on the real profile.
    ''' </summary>
    Private Sub InitMaxDepthAndTimes(ByVal Depth As Double)
        Try
            DrawReal(Depth)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Event entry points that pass sensor data and sensor errors on to their handlers.
    ''' </summary>
    Private Sub DiverEvents_NewDiveDate(ByVal e As NewDiveDataEventArgs)
        NewDiveDataReceived(e)
    End Sub

    Private Sub DiverEvents_DiveError(ByVal e As DiveErrorEventArgs)
        DiverError(e)
    End Sub
#End Region

End Class
