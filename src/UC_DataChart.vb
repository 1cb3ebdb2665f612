' A Windows Forms user control that wraps a Chart with editors for a title, four alarm thresholds
' and manual axis limits. Init must run first: it records CreationTime, resets both axes to
' automatic scaling and puts a one-point placeholder series on the emptied chart. Axis input goes
' from the textboxes through ControllaTX into the shared AxisLimits array. Only ApplyAxisLimits
' copies that array onto the chart axes. Enabling alarms reads the four thresholds, puts them in
' order in AlarmControl, draws them as strip lines and, while manual Y editing is off, derives Y
' limits from them in SetAutoAxisLimits. The caption of B_Check doubles as the manual-editing
' state that both CheckClick's caller and SetAlarmLevelsAndStripLines test.
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Public Class UC_DataChart
    ''' <summary>
    ''' Origin of the X axis range. ButtonApplyX_Click adds the typed minute offsets to this time,
    ''' so Init must have run before that handler fires.
    ''' </summary>
    Private CreationTime As Date
    Private ComponentIndex As Integer
    ''' <summary>
    ''' Set to True only when SetAlarmLevelsAndStripLines enables at least one alarm. CheckClick
    ''' tests it to decide whether leaving manual mode recomputes the Y limits from the alarms.
    ''' </summary>
    Public AlarmsEnabled As Boolean
    ''' <summary>
    ''' The mute buttons toggle these flags, and disabling alarms resets them to False. The state
    ''' leaves the control through the two Muted events.
    ''' </summary>
    Public RedAlarmMute As Boolean = False
    Public YellowAlarmMute As Boolean = False
    ''' <summary>
    ''' AlarmActive and AlarmValue share one index layout: 0 is high red (Tb_Alarm_HR), 1 is high
    ''' yellow (Tb_Alarm_HY), 2 is low yellow (Tb_Alarm_LY) and 3 is low red (Tb_Alarm_LR). The
    ''' upper bound 3 gives four elements.
    ''' </summary>
    Public AlarmActive(3) As Boolean
    ''' <summary>
    ''' Values are stored as Integer, so a parsed Double is rounded when it is assigned: 10.6 typed
    ''' into a threshold is stored as 11.
    ''' </summary>
    Public AlarmValue(3) As Integer
    ''' <summary>
    ''' Layout: 0 is the X minimum and 1 the X maximum, both as OLE Automation dates; 2 is the Y
    ''' minimum and 3 the Y maximum. When ApplyAxisLimits copies the array, NaN leaves that end of
    ''' the axis to the chart's automatic scaling.
    ''' </summary>
    Public AxisLimits() As Double = {Double.NaN, Double.NaN, Double.NaN, Double.NaN}
    ''' <summary>
    ''' One-point series that Init adds to the emptied chart, at the current time with a Y value of
    ''' 0.
    ''' </summary>
    Public VoidSerie As DataVisualization.Charting.Series

    ''' <summary>
    ''' Raised after every click of the matching mute button, carrying the new mute state in a
    ''' BoolEventArgs.
    ''' </summary>
    Public Event RedMutedEventHandler As BoolEventHandler
    Public Event YellowMutedEventHandler As BoolEventHandler

    ''' <summary>
    ''' Init the user control
    ''' </summary>
    ''' <param name="_Index">index number</param>
    ''' <remarks></remarks>
    Public Sub Init(ByVal _Index As Integer)
        CreationTime = Now
        ComponentIndex = _Index
        ' X values are OLE Automation dates (see AddXY below), so the label format from
        ' ajd.alo.dn() is applied to times, and grid steps are counted in minutes.
        Chart.ChartAreas(0).AxisX.LabelStyle.Format = ajd.alo.dn()
        Chart.ChartAreas(0).AxisX.IntervalType = DateTimeIntervalType.Minutes
        ' NaN on Minimum, Maximum and Interval hands each one back to automatic scaling, which
        ' drops any limits set earlier. AxisLimits itself is not reset here.
        Chart.ChartAreas(0).AxisX.Minimum = Double.NaN
        Chart.ChartAreas(0).AxisX.Maximum = Double.NaN
        Chart.ChartAreas(0).AxisY.Maximum = Double.NaN
        Chart.ChartAreas(0).AxisY.Minimum = Double.NaN
        Chart.ChartAreas(0).AxisY.Interval = Double.NaN

        ' Removes every series, including any left by the designer or by an earlier Init, before
        ' the placeholder is added.
        Chart.Series.Clear()  'void chart
        VoidSerie = New Series
        VoidSerie.Name = ajd.alo.dO()
        VoidSerie.XValueType = DataVisualization.Charting.ChartValueType.Time
        VoidSerie.ChartType = SeriesChartType.FastLine
        VoidSerie.BorderWidth = 4
        ' X is stored as an OLE Automation date, the same scale that ButtonApplyX_Click writes
        ' into AxisLimits(0) and AxisLimits(1).
        VoidSerie.Points.AddXY(Now.ToOADate, 0)
        Chart.Series.Add(VoidSerie)
    End Sub

    ''' <summary>
    ''' Apply the axis limits
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ApplyAxisLimits()
        ' The only place where AxisLimits reaches the chart. Every handler that edits the array
        ' calls this afterwards, and values stored by SetAutoAxisLimits wait for the next call.
        Chart.ChartAreas(0).AxisX.Minimum = AxisLimits(0)
        Chart.ChartAreas(0).AxisX.Maximum = AxisLimits(1)
        ' Resetting Interval to NaN lets the chart choose the tick spacing for the new range.
        Chart.ChartAreas(0).AxisX.Interval = Double.NaN

        Chart.ChartAreas(0).AxisY.Maximum = AxisLimits(3)
        Chart.ChartAreas(0).AxisY.Minimum = AxisLimits(2)
        Chart.ChartAreas(0).AxisY.Interval = Double.NaN
    End Sub

    ''' <summary>
    ''' handles the click on the check button, it toggles the manual editing of the axis limits
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ButtonCheck_Click(sender As Object, e As System.EventArgs) Handles B_Check.Click
        ' The caption is the toggle state: ajd.alo.eB() means manual Y editing is off. A click
        ' switches to the other caption and enables the editors. SetAlarmLevelsAndStripLines reads
        ' this same caption.
        If B_Check.Text = ajd.alo.eB() Then
            B_Check.Text = ajd.alo.ap()
            CheckClick(True)
        Else
            B_Check.Text = ajd.alo.eB()
            CheckClick(False)
        End If
    End Sub

    ''' <summary>
    ''' set the texts enabled if the user wants to manually change axis limits
    ''' </summary>
    ''' <param name="checked">button state</param>
    ''' <remarks></remarks>
    Public Sub CheckClick(ByVal [checked] As Boolean)
        ' Public entry point. It only switches the Y editors; the B_Check caption is changed
        ' solely by ButtonCheck_Click.
        Dim stato As Boolean = [checked]
        ' The X editors are left alone. Only the Y-axis labels, textboxes and buttons follow the
        ' flag.
        If stato Then
            Lb_Yaxis.Enabled = True
            Lb_Yaxis_max.Enabled = True
            Lb_Yaxis_min.Enabled = True
            Tb_AxisMaxY.Enabled = True
            Tb_AxisMinY.Enabled = True
            B_AutoscaleY.Enabled = True
            B_ApplyAxisY.Enabled = True
        Else
            Lb_Yaxis.Enabled = False
            Lb_Yaxis_max.Enabled = False
            Lb_Yaxis_min.Enabled = False
            Tb_AxisMaxY.Enabled = False
            Tb_AxisMinY.Enabled = False
            B_AutoscaleY.Enabled = False
            B_ApplyAxisY.Enabled = False
            ' Leaving manual mode while alarms are on replaces the Y limits with ones derived from
            ' the alarm values. With alarms off, the last Y limits stay in AxisLimits.
            If AlarmsEnabled Then SetAutoAxisLimits()
        End If
        ' Runs in both branches, so entering manual mode re-applies the current array unchanged.
        ApplyAxisLimits()

    End Sub

    ''' <summary>
    ''' set automatically the axis limits based on the alarm values
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetAutoAxisLimits()
        ' The margin is 5% of the largest magnitude among all four AlarmValue entries. Inactive
        ' entries keep their last stored value and still count. Example: HR 100, HY 80, LY 20, LR
        ' 10 give a margin of 5, a Y maximum of 105 and a Y minimum of 5.
        Dim valoreScala As Double = 0
        For i = 0 To 3
            If Math.Abs(AlarmValue(i)) > valoreScala Then
                valoreScala = Math.Abs(AlarmValue(i))
            End If
        Next
        ' Only AxisLimits(2) and AxisLimits(3) change here. The chart sees them at the next
        ' ApplyAxisLimits call.
        valoreScala = 0.05 * valoreScala
        ' The top limit sits above the red high alarm when it is on, otherwise above the yellow
        ' one. With neither on, the top goes back to automatic.
        If AlarmActive(0) Or AlarmActive(1) Then 'solo superiore
            If AlarmActive(0) Then
                AxisLimits(3) = AlarmValue(0) + valoreScala
            Else
                AxisLimits(3) = AlarmValue(1) + valoreScala
            End If
        Else
            AxisLimits(3) = Double.NaN
        End If

        ' The bottom limit mirrors the top: below the red low alarm when it is on, else below the
        ' yellow one, else automatic.
        If AlarmActive(2) Or AlarmActive(3) Then
            If AlarmActive(3) Then 'solo inferiore
                AxisLimits(2) = AlarmValue(3) - valoreScala
            Else
                AxisLimits(2) = AlarmValue(2) - valoreScala
            End If
        Else
            AxisLimits(2) = Double.NaN
        End If
    End Sub

    ''' <summary>
    ''' handles the click on button that request the permanent set of y axis limits
    ''' </summary>
    ''' <param name="sender">button which has launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub ButtonApplyY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_ApplyAxisY.Click
        Dim valMax As Double
        ' valMax holds the typed minimum and valMin the typed maximum. In this single-line If,
        ' both statements after Else run only when ControllaTX fails; the value 0 is then used and
        ' written back to the box.
        If ControllaTX(Tb_AxisMinY) Then valMax = Convert.ToDouble(Tb_AxisMinY.Text) Else valMax = 0 : Tb_AxisMinY.Text = valMax

        Dim valMin As Double
        If ControllaTX(Tb_AxisMaxY) Then valMin = Convert.ToDouble(Tb_AxisMaxY.Text) Else valMin = 0 : Tb_AxisMaxY.Text = valMin

        ' An upper bound that is not above the lower one is pushed to lower + 1. Example: minimum
        ' 50 with maximum 40 gives 51, and 51 is written back to Tb_AxisMaxY.
        If valMin <= valMax Then
            valMin = valMax + 1
            Tb_AxisMaxY.Text = valMin
        End If

        ' Typed limits replace any alarm-derived ones. They last until Autoscale, until manual
        ' mode is left with alarms on, or until alarms are enabled while manual mode is off.
        AxisLimits(3) = valMin
        AxisLimits(2) = valMax
        ApplyAxisLimits()
    End Sub

    ''' <summary>
    ''' handles the click on button that require the permanent set of x axis limits
    ''' </summary>
    ''' <param name="sender">button which has launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub ButtonApplyX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_ApplyAxisX.Click
        Dim valMax As Double
        ' Parsing and ordering work as in the Y handler, but the numbers are minutes counted from
        ' CreationTime, because AddMinutes is what gets applied.
        If ControllaTX(Tb_AxisMinX) Then valMax = Convert.ToDouble(Tb_AxisMinX.Text) Else valMax = 0 : Tb_AxisMinX.Text = valMax

        Dim valMin As Double
        If ControllaTX(Tb_AxisMaxX) Then valMin = Convert.ToDouble(Tb_AxisMaxX.Text) Else valMin = 0 : Tb_AxisMaxX.Text = valMin

        If valMin <= valMax Then
            valMin = valMax + 1
            Tb_AxisMaxX.Text = valMin
        End If

        ' Example: 5 and 30 give a window from CreationTime plus 5 minutes to CreationTime plus 30
        ' minutes. The bounds are stored as OLE Automation dates to match the X values of the
        ' series.
        AxisLimits(1) = CreationTime.AddMinutes(valMin).ToOADate
        AxisLimits(0) = CreationTime.AddMinutes(valMax).ToOADate
        ApplyAxisLimits()
    End Sub

    ''' <summary>
    ''' handles the click on auto scale button that restore the y axis default scale
    ''' </summary>
    ''' <param name="sender">button which has launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub ButtonAutoscaleY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_AutoscaleY.Click
        ' NaN hands the Y range back to the chart. Alarm-derived limits are not recomputed here.
        AxisLimits(3) = Double.NaN
        AxisLimits(2) = Double.NaN
        ApplyAxisLimits()
    End Sub

    ''' <summary>
    ''' handles the click on auto scale button that restore the x axis default scale
    ''' </summary>
    ''' <param name="sender">button which has launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub ButtonAutoscaleX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_AutoscaleX.Click
        ' NaN hands the X range back to the chart, so it again covers all plotted times.
        AxisLimits(0) = Double.NaN
        AxisLimits(1) = Double.NaN
        ApplyAxisLimits()
    End Sub

    ''' <summary>
    ''' handles the click on enable/disable alarms
    ''' </summary>
    ''' <param name="sender">button which has launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub ButtonEnableAlarms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_EnableAlarms.Click
        ' The button style is the enabled state: Standard means alarms are off.
        ' SetAlarmLevelsAndStripLines switches it to Flat only when at least one threshold parses.
        If B_EnableAlarms.FlatStyle = FlatStyle.Standard Then
            SetAlarmLevelsAndStripLines(True)
        Else
            SetAlarmLevelsAndStripLines(False)
        End If
    End Sub

    ''' <summary>
    ''' Set the alarms, the strip lines to be drawn on the chart and the related textbox state
    ''' </summary>
    ''' <param name="Enable">if true alarms are going to be set</param>
    ''' <remarks></remarks>
    Public Sub SetAlarmLevelsAndStripLines(ByVal Enable As Boolean)
        ' Public, so it can also be called from outside once the textboxes are filled.
        If Enable Then
            'get alarm levels
            AlarmActive(0) = ControllaTX(Tb_Alarm_HR)
            If AlarmActive(0) Then AlarmValue(0) = Convert.ToDouble(Tb_Alarm_HR.Text)
            AlarmActive(1) = ControllaTX(Tb_Alarm_HY)
            If AlarmActive(1) Then AlarmValue(1) = Convert.ToDouble(Tb_Alarm_HY.Text)
            AlarmActive(2) = ControllaTX(Tb_Alarm_LY)
            If AlarmActive(2) Then AlarmValue(2) = Convert.ToDouble(Tb_Alarm_LY.Text)
            AlarmActive(3) = ControllaTX(Tb_Alarm_LR)
            If AlarmActive(3) Then AlarmValue(3) = Convert.ToDouble(Tb_Alarm_LR.Text)

            ' Runs after all four reads and before the strip lines are drawn. It may move values
            ' and rewrite their textboxes, so the lines and the auto limits use the corrected
            ' order.
            AlarmControl()  'Apply logical control on alarm inserted
            'check if almeno 1 allarme settato
            If AlarmActive(0) Or AlarmActive(1) Or AlarmActive(2) Or AlarmActive(3) Then
                'se alarm superior 
                If AlarmActive(0) Or AlarmActive(3) Then
                    ' The red indicators follow the red slots 0 and 3; the yellow ones follow
                    ' slots 1 and 2. This branch only shows them, and only the disable branch
                    ' hides them.
                    Pl_Red.Visible = True
                    B_MuteRed.Visible = True
                End If

                'se alarm superior warning --> lampeggia
                If AlarmActive(1) Or AlarmActive(2) Then
                    Pl_Yellow.Visible = True
                    B_MuteYellow.Visible = True
                End If
                ' If no threshold parsed, none of this runs: the button keeps its Standard style
                ' and AlarmsEnabled is unchanged.
                AlarmsEnabled = True
                B_EnableAlarms.FlatStyle = FlatStyle.Flat
                B_EnableAlarms.BackColor = Color.Maroon
                B_EnableAlarms.ForeColor = Color.White
                ' Thresholds are locked while alarms are on. Changing one requires disabling
                ' alarms first, which unlocks them.
                Tb_Alarm_HR.Enabled = False
                Tb_Alarm_HY.Enabled = False
                Tb_Alarm_LY.Enabled = False
                Tb_Alarm_LR.Enabled = False

                SetStripeLine()
                ' Auto Y limits are derived only while manual editing is off (caption
                ' ajd.alo.eB()). They are stored without calling ApplyAxisLimits.
                If B_Check.Text = ajd.alo.eB() Then SetAutoAxisLimits()
            End If
        Else
            ''disable alarms
            RedAlarmMute = False
            ' The mute flags are cleared directly, so neither RedMutedEventHandler nor
            ' YellowMutedEventHandler is raised.
            Pl_Red.Visible = False
            B_MuteRed.Visible = False
            YellowAlarmMute = False
            Pl_Yellow.Visible = False
            B_MuteYellow.Visible = False

            ' AlarmActive and AlarmValue keep their contents. Only the flag and the controls are
            ' reset.
            AlarmsEnabled = False
            B_EnableAlarms.FlatStyle = FlatStyle.Standard
            B_EnableAlarms.BackColor = Color.Transparent
            B_EnableAlarms.ForeColor = Color.Black
            Tb_Alarm_HR.Enabled = True
            Tb_Alarm_HY.Enabled = True
            Tb_Alarm_LY.Enabled = True
            Tb_Alarm_LR.Enabled = True

            'striplines removal
            Try
                ' Count is read once when the loop starts, and each pass removes the last strip
                ' line, so the collection ends empty. Any exception is swallowed.
                For i = 0 To Chart.ChartAreas(0).AxisY.StripLines.Count - 1
                    Chart.ChartAreas(0).AxisY.StripLines.RemoveAt(Chart.ChartAreas(0).AxisY.StripLines.Count - 1)
                Next

            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' check if the textbox contains a number or try to convert it to a number
    ''' </summary>
    ''' <param name="tb">textbox to check</param>
    ''' <returns>true if conversion occurred</returns>
    ''' <remarks></remarks>
    Private Function ControllaTX(ByVal tb As TextBox) As Boolean
        ' Returns True when the text parses as a Double in the current culture, possibly after the
        ' text has been rewritten. Callers parse tb.Text again afterwards, so the rewritten text
        ' must stay in the textbox.
        Try
            Convert.ToDouble(tb.Text)
            Return True
        Catch ex As Exception
            Try
                ' The second attempt replaces every ajd.alo.mq() in the text with ajd.alo.aQ()
                ' inside the textbox itself, then parses again.
                If tb.Text.Contains(ajd.alo.mq()) Then tb.Text = tb.Text.Replace(ajd.alo.mq(), ajd.alo.aQ())
                Convert.ToDouble(tb.Text)

                Return True
            Catch
                ' On a second failure the text becomes ajd.alo.ap(), and the caller treats the
                ' slot as unset.
                tb.Text = ajd.alo.ap()
                Return False
            End Try
        End Try
    End Function

    ''' <summary>
    ''' check if the alarms are corrects
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AlarmControl()
        ' lim is the topmost high threshold: the red one when it is on, else the yellow one. It
        ' stays 0 when no high alarm is on, but in that case it is never read.
        Dim lim As Double
        If AlarmActive(0) Or AlarmActive(1) Then
            'check alarm HH
            If AlarmActive(0) Then
                lim = AlarmValue(0)
                'check alarm H
                If AlarmActive(1) Then
                    ' A yellow high above the red high is lowered to the red value, and its
                    ' textbox is updated to show this.
                    If AlarmValue(0) < AlarmValue(1) Then
                        AlarmValue(1) = AlarmValue(0)
                        Tb_Alarm_HY.Text = AlarmValue(1).ToString
                    End If
                End If
            Else
                lim = AlarmValue(1)
            End If
        End If
        If AlarmActive(2) Or AlarmActive(3) Then
            If AlarmActive(3) Then
                'check alarm LL
                If AlarmActive(0) Or AlarmActive(1) Then
                    ' A red low at or above lim drops to lim - 1: red high 50 with red low 60
                    ' gives 49. The comparison is against lim, so with HR 100 and HY 80, a red low
                    ' of 90 passes.
                    If AlarmValue(3) >= lim Then
                        AlarmValue(3) = lim - 1
                        Tb_Alarm_LR.Text = AlarmValue(3).ToString
                    End If
                End If
                'check alarm L
                If AlarmActive(2) Then
                    ' AlarmValue(1) is compared here only when the high caution alarm is on. A
                    ' low caution value below low danger, or at or above AlarmValue(1), is
                    ' replaced by the low danger value.
                    If AlarmValue(2) < AlarmValue(3) Or (AlarmActive(1) AndAlso AlarmValue(2) >= AlarmValue(1)) Then
                        ' Example: HR 100, HY 120, LY 90, LR 95. HY becomes 100, LR 95 stays below
                        ' lim 100, and LY 90 is below LR, so LY becomes 95.
                        AlarmValue(2) = AlarmValue(3)
                        Tb_Alarm_LY.Text = AlarmValue(2).ToString
                    End If
                End If
            Else
                If AlarmActive(0) Or AlarmActive(1) Then
                    ' Without a red low, a yellow low at or above lim becomes lim - 1.
                    If AlarmValue(2) >= lim Then
                        AlarmValue(2) = lim - 1
                        Tb_Alarm_LY.Text = AlarmValue(2).ToString
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draw the stripelines on the chart
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetStripeLine()
        'remove existing limits
        Try
            ' Clears earlier lines first so that enabling alarms again does not stack duplicates.
            ' Exceptions are swallowed.
            For i = 0 To Chart.ChartAreas(0).AxisY.StripLines.Count - 1
                Chart.ChartAreas(0).AxisY.StripLines.RemoveAt(Chart.ChartAreas(0).AxisY.StripLines.Count - 1)
            Next

        Catch ex As Exception

        End Try

        ' A StripLine with no interval or width set is drawn once, as a line at IntervalOffset on
        ' the Y axis, in BorderColor. Slots 0 and 3 are red; slots 1 and 2 are yellow.
        If AlarmActive(0) Then
            Dim sx As StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine
            sx.BorderColor = Color.Red
            sx.BorderWidth = 2
            sx.IntervalOffset = AlarmValue(0)
            Chart.ChartAreas(0).AxisY.StripLines.Add(sx)
        End If
        If AlarmActive(1) Then
            Dim sx As StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine
            sx.BorderColor = Color.Yellow
            sx.BorderWidth = 2
            sx.IntervalOffset = AlarmValue(1)
            Chart.ChartAreas(0).AxisY.StripLines.Add(sx)
        End If
        If AlarmActive(2) Then
            Dim sx As StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine
            sx.BorderColor = Color.Yellow
            sx.BorderWidth = 2
            sx.IntervalOffset = AlarmValue(2)
            Chart.ChartAreas(0).AxisY.StripLines.Add(sx)
        End If
        If AlarmActive(3) Then
            Dim sx As StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine
            sx.BorderColor = Color.Red
            sx.BorderWidth = 2
            sx.IntervalOffset = AlarmValue(3)
            Chart.ChartAreas(0).AxisY.StripLines.Add(sx)
        End If
    End Sub

    ''' <summary>
    ''' Apply the mute state of red alarms on GUI
    ''' </summary>
    ''' <param name="sender">object which launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub ButtonMuteRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_MuteRed.Click
        ' Flips the flag, restyles the button to show it (Flat and maroon when muted), then
        ' reports the new value.
        If RedAlarmMute Then
            RedAlarmMute = False
            SharedSub.ButtonDesign(B_MuteRed, Color.Black, Color.Transparent, FlatStyle.Standard)
        Else
            RedAlarmMute = True
            SharedSub.ButtonDesign(B_MuteRed, Color.White, Color.Maroon, FlatStyle.Flat)
        End If
        RaiseEvent RedMutedEventHandler(Me, New BoolEventArgs(RedAlarmMute))
    End Sub

    ''' <summary>
    ''' Apply the mute state of yellow alarms on GUI
    ''' </summary>
    ''' <param name="sender">object which launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub ButtonMuteYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_MuteYellow.Click
        ' Same toggle, restyle and event sequence as the red mute button, applied to the yellow
        ' flag.
        If YellowAlarmMute Then
            YellowAlarmMute = False
            SharedSub.ButtonDesign(B_MuteYellow, Color.Black, Color.Transparent, FlatStyle.Standard)
        Else
            YellowAlarmMute = True
            SharedSub.ButtonDesign(B_MuteYellow, Color.White, Color.Maroon, FlatStyle.Flat)
        End If
        RaiseEvent YellowMutedEventHandler(Me, New BoolEventArgs(YellowAlarmMute))
    End Sub

#Region "Chart"
    ''' <summary>
    ''' Save the chart as image
    ''' </summary>
    ''' <returns>the image path</returns>
    ''' <remarks></remarks>
    Public Function SaveChart(ByVal PageIndex As Integer) As String
        ' The file name is built from SharedSub date and time strings plus the ajd.alo pieces.
        ' Date.Now is read separately for each part.
        Dim imagename As String = SharedSub.FormatDate(Date.Now) & ajd.alo.Et() & SharedSub.FormatTime(Date.Now, True) & ajd.alo.aj()
        ' A title equal to ajd.alo.ap() falls back to PageIndex. Otherwise the title is used with
        ' every character from GetInvalidFileNameChars removed, by splitting on those characters
        ' and joining the pieces.
        If Chart.Titles(0).Text = ajd.alo.ap() Then
            imagename &= ajd.alo.dL() & PageIndex.ToString() & ajd.alo.nb() 'chart
        Else
            imagename &= String.Join(String.Empty, Chart.Titles(0).Text.Split(IO.Path.GetInvalidFileNameChars())) & ajd.alo.nb() 'chart
        End If
        ' Creates the image folder, including any missing parents, and leaves an existing folder
        ' alone.
        My.Computer.FileSystem.CreateDirectory(General.Options.folderimage)
        ' Switches to a white background with black labels for the JPEG, then restores the
        ' transparent background with white labels. If SaveImage throws, the export colors stay in
        ' place.
        Chart.BackColor = Color.White
        Chart.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
        Chart.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
        Chart.ChartAreas(0).AxisX.TitleForeColor = Color.Black
        Chart.ChartAreas(0).AxisY.TitleForeColor = Color.Black

        Chart.SaveImage(General.Options.folderimage & ajd.alo.kV() & imagename, ImageFormat.Jpeg)
        Chart.BackColor = Color.Transparent
        Chart.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
        Chart.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
        Chart.ChartAreas(0).AxisX.TitleForeColor = Color.White
        Chart.ChartAreas(0).AxisY.TitleForeColor = Color.White

        ' Returns the same path that SaveImage wrote to.
        Return General.Options.folderimage & ajd.alo.kV() & imagename
    End Function
#End Region

#Region "Rename chart"
    ''' <summary>
    ''' Handles the change of the title text, applies it to the chart title
    ''' </summary>
    ''' <param name="sender">object which launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub Tb_Title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tb_Title.TextChanged
        ' ajd.alo.afY() serves as placeholder text. Text equal to ajd.alo.ap() brings back the
        ' italic placeholder and sets the chart title to ajd.alo.ap(). Setting Text here raises
        ' TextChanged again, and that nested run lands in the next branch.
        If Tb_Title.Text = ajd.alo.ap() Then
            Tb_Title.Font = New Font(ajd.alo.aC(), 8.25!, FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
            Tb_Title.Text = ajd.alo.afY()
            Chart.Titles(0).Text = ajd.alo.ap()
        Else
            ' While the placeholder is shown, the chart title stays ajd.alo.ap(), so the
            ' placeholder never reaches the chart.
            If Tb_Title.Text = ajd.alo.afY() Then
                Chart.Titles(0).Text = ajd.alo.ap()
            Else
                Tb_Title.Font = New Font(ajd.alo.aC(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                ' Typing while the placeholder is shown leaves it inside the text. It is stripped
                ' out, and the selection is set from the second character to the end.
                If Tb_Title.Text.Contains(ajd.alo.afY()) Then
                    Dim newtext As String = Tb_Title.Text.Replace(ajd.alo.afY(), ajd.alo.ap())
                    Tb_Title.Text = newtext
                    Tb_Title.Select(1, Tb_Title.Text.Length)
                End If
                ' For any other text, the chart title mirrors the textbox.
                Chart.Titles(0).Text = Tb_Title.Text
            End If
        End If
        ' Runs after every branch and removes every ajd.alo.df() from the text. If this changes
        ' the text, TextChanged runs again and the chart title is refreshed from the stripped
        ' text.
        Tb_Title.Text = Tb_Title.Text.Replace(ajd.alo.df(), ajd.alo.ap())
    End Sub

    ''' <summary>
    ''' Clears the placeholder text of the title and shows the virtual keyboard
    ''' </summary>
    ''' <param name="sender">object which launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub Tb_Title_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tb_Title.Click
        If Tb_Title.Text = ajd.alo.afY() Then
            Tb_Title.Text = ajd.alo.ap()
        End If
        ' Exceptions from VirtualKeyboard are discarded, so the click handler itself does not
        ' throw.
        Try
            If General.Options.ShowVirtualKeyboard Then VirtualKeyboard.ShowVirtualKeyboard()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Blocks deleting or moving into the placeholder text of the title
    ''' </summary>
    ''' <param name="sender">object which launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub Tb_Title_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tb_Title.KeyDown
        ' While the placeholder is shown, Delete, Right and Down are marked handled, so the
        ' control does not act on them.
        If (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Right) Or (e.KeyCode = Keys.Down) Then
            If Tb_Title.Text = ajd.alo.afY() Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Allows only digits, separators, sign and editing keys in the numeric textboxes
    ''' </summary>
    ''' <param name="sender">object which launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub TB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tb_Alarm_HY.KeyPress,
        Tb_Alarm_LY.KeyPress, Tb_Alarm_HR.KeyPress, Tb_Alarm_LR.KeyPress, Tb_AxisMaxY.KeyPress, Tb_AxisMinX.KeyPress,
        Tb_AxisMinY.KeyPress, Tb_AxisMaxX.KeyPress
        ' Allowed character codes are 8 (backspace), 127 (delete), 44 (comma), 45 (minus), 46
        ' (period) and 48 to 57 (digits); every other character is dropped. Order and count are
        ' not checked, so input such as 1-2 passes here and is caught later by ControllaTX.
        If (Asc(e.KeyChar) <> 8) And (Asc(e.KeyChar) <> 127) And (Asc(e.KeyChar) <> 44) And (Asc(e.KeyChar) <> 45) And (Asc(e.KeyChar) <> 46) Then
            If (Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' check if textbox is ready to acquire inputs
    ''' </summary>
    ''' <param name="sender">object which launched the event</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub TB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tb_AxisMaxY.Click,
        Tb_AxisMaxX.Click, Tb_AxisMinY.Click, Tb_Alarm_HR.Click, Tb_Alarm_HY.Click,
        Tb_Alarm_LR.Click, Tb_Alarm_LY.Click, Tb_AxisMinX.Click

        ' Opens the virtual keyboard for every numeric box when the options ask for it. Exceptions
        ' are discarded.
        Try
            If General.Options.ShowVirtualKeyboard Then VirtualKeyboard.ShowVirtualKeyboard()
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Public Sub Language(ByVal _language As String)
        ' Picks one set of captions per language code. The second case compares against the
        ' lowercased ajd.alo.be(), and anything unmatched falls to Case Else. The Y max and min
        ' labels use afu() and aft() in every branch, and both mute buttons share one text.
        Select Case _language
            Case ajd.alo.bE()
                Gb_ChartTitle.Text = ajd.alo.aGa()
                Gb_ChartAlarm.Text = ajd.alo.aGB()
                Gb_ChartAxis.Text = ajd.alo.aGb()
                B_EnableAlarms.Text = ajd.alo.PY()
                Lb_HighDanger.Text = ajd.alo.aGC()
                Lb_HighCaution.Text = ajd.alo.aGc()
                Lb_LowCaution.Text = ajd.alo.aGD()
                Lb_LowDanger.Text = ajd.alo.aGd()
                Lb_AlarmScale.Text = ajd.alo.aGE()
                Lb_Yaxis.Text = ajd.alo.aGe()
                Lb_Yaxis_max.Text = ajd.alo.afu()
                Lb_Yaxis_min.Text = ajd.alo.aft()
                Lb_Xaxis_max.Text = ajd.alo.aGF()
                Lb_Xaxis_min.Text = ajd.alo.aGf()
                B_ApplyAxisY.Text = ajd.alo.aGG()
                B_ApplyAxisX.Text = ajd.alo.aGg()
                B_AutoscaleY.Text = ajd.alo.aGH()
                B_AutoscaleX.Text = ajd.alo.aGh()
                B_MuteRed.Text = ajd.alo.aGI()
                B_MuteYellow.Text = ajd.alo.aGI()
            Case LCase(ajd.alo.be())
                Gb_ChartTitle.Text = ajd.alo.aGi()
                Gb_ChartAlarm.Text = ajd.alo.aGJ()
                Gb_ChartAxis.Text = ajd.alo.aGj()
                B_EnableAlarms.Text = ajd.alo.pI()
                Lb_HighDanger.Text = ajd.alo.aGK()
                Lb_HighCaution.Text = ajd.alo.aGk()
                Lb_LowCaution.Text = ajd.alo.aGL()
                Lb_LowDanger.Text = ajd.alo.aGl()
                Lb_AlarmScale.Text = ajd.alo.aGM()
                Lb_Yaxis.Text = ajd.alo.aGm()
                Lb_Yaxis_max.Text = ajd.alo.afu()
                Lb_Yaxis_min.Text = ajd.alo.aft()
                Lb_Xaxis_max.Text = ajd.alo.aGN()
                Lb_Xaxis_min.Text = ajd.alo.aGn()
                B_ApplyAxisY.Text = ajd.alo.aGO()
                B_ApplyAxisX.Text = ajd.alo.aGo()
                B_AutoscaleY.Text = ajd.alo.aGP()
                B_AutoscaleX.Text = ajd.alo.aGp()
                B_MuteRed.Text = ajd.alo.aGQ()
                B_MuteYellow.Text = ajd.alo.aGQ()
            Case ajd.alo.bF()
                Gb_ChartTitle.Text = ajd.alo.aGq()
                Gb_ChartAlarm.Text = ajd.alo.aGR()
                Gb_ChartAxis.Text = ajd.alo.aGr()
                B_EnableAlarms.Text = ajd.alo.aGS()
                Lb_HighDanger.Text = ajd.alo.aGs()
                Lb_HighCaution.Text = ajd.alo.aGT()
                Lb_LowCaution.Text = ajd.alo.aGt()
                Lb_LowDanger.Text = ajd.alo.aGU()
                Lb_AlarmScale.Text = ajd.alo.aGu()
                Lb_Yaxis.Text = ajd.alo.aGV()
                Lb_Yaxis_max.Text = ajd.alo.afu()
                Lb_Yaxis_min.Text = ajd.alo.aft()
                Lb_Xaxis_max.Text = ajd.alo.aGv()
                Lb_Xaxis_min.Text = ajd.alo.aGW()
                B_ApplyAxisY.Text = ajd.alo.aGw()
                B_ApplyAxisX.Text = ajd.alo.aGX()
                B_AutoscaleY.Text = ajd.alo.afS()
                B_AutoscaleX.Text = ajd.alo.aGx()
                B_MuteRed.Text = ajd.alo.aGY()
                B_MuteYellow.Text = ajd.alo.aGY()
            Case Else
                Gb_ChartTitle.Text = ajd.alo.afX()
                Gb_ChartAlarm.Text = ajd.alo.afa()
                Gb_ChartAxis.Text = ajd.alo.afl()
                B_EnableAlarms.Text = ajd.alo.afb()
                Lb_HighDanger.Text = ajd.alo.afd()
                Lb_HighCaution.Text = ajd.alo.afe()
                Lb_LowCaution.Text = ajd.alo.aff()
                Lb_LowDanger.Text = ajd.alo.afh()
                Lb_AlarmScale.Text = ajd.alo.afc()
                Lb_Yaxis.Text = ajd.alo.aGy()
                Lb_Yaxis_max.Text = ajd.alo.afu()
                Lb_Yaxis_min.Text = ajd.alo.aft()
                Lb_Xaxis_max.Text = ajd.alo.JC()
                Lb_Xaxis_min.Text = ajd.alo.JB()
                B_ApplyAxisY.Text = ajd.alo.afn()
                B_ApplyAxisX.Text = ajd.alo.afm()
                B_AutoscaleY.Text = ajd.alo.afS()
                B_AutoscaleX.Text = ajd.alo.afo()
                B_MuteRed.Text = ajd.alo.afK()
                B_MuteYellow.Text = ajd.alo.afK()
        End Select
    End Sub

#Region "Names the data page and the report use for the chart controls"
    ''' <summary>
    ''' Read-only aliases that return designer controls under other names. Chart_Main and f both
    ''' return the same Chart.
    ''' </summary>
    Friend ReadOnly Property Chart_Main As Chart
        Get
            Return Chart
        End Get
    End Property
    Friend ReadOnly Property f As Chart
        Get
            Return Chart
        End Get
    End Property
    Friend ReadOnly Property Lb_PageTitle As TextBox
        Get
            Return Tb_Title
        End Get
    End Property
    Friend ReadOnly Property Lb_HighActionValue As TextBox
        Get
            Return Tb_Alarm_HR
        End Get
    End Property
    Friend ReadOnly Property Lb_HighNoActionValue As TextBox
        Get
            Return Tb_Alarm_HY
        End Get
    End Property
    Friend ReadOnly Property Lb_LowNoActionValue As TextBox
        Get
            Return Tb_Alarm_LY
        End Get
    End Property
    Friend ReadOnly Property Lb_LowActionValue As TextBox
        Get
            Return Tb_Alarm_LR
        End Get
    End Property
    Friend ReadOnly Property B_AlarmEnable As Button
        Get
            Return B_EnableAlarms
        End Get
    End Property
    Friend ReadOnly Property Lb_AutoScale As Button
        Get
            Return B_Check
        End Get
    End Property
    Friend ReadOnly Property TB_YMaxRange As TextBox
        Get
            Return Tb_AxisMaxY
        End Get
    End Property
    Friend ReadOnly Property TB_YMinRange As TextBox
        Get
            Return Tb_AxisMinY
        End Get
    End Property
    ''' <summary>
    ''' TB_SecondsToView and TB_SecondsToStart return the X max and min boxes, whose values
    ''' ButtonApplyX_Click treats as minutes.
    ''' </summary>
    Friend ReadOnly Property TB_SecondsToView As TextBox
        Get
            Return Tb_AxisMaxX
        End Get
    End Property
    Friend ReadOnly Property TB_SecondsToStart As TextBox
        Get
            Return Tb_AxisMinX
        End Get
    End Property
    ''' <summary>
    ''' B_Measure and B_DisplayMeasureBreathing return panels, not buttons.
    ''' </summary>
    Friend ReadOnly Property B_Measure As Panel
        Get
            Return Panel2
        End Get
    End Property
    Friend ReadOnly Property B_DisplayMeasureBreathing As TableLayoutPanel
        Get
            Return TLP1
        End Get
    End Property
#End Region

End Class
