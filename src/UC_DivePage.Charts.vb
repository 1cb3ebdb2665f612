' Draws and maintains the dive chart: a planned profile in series 1, built from the dive settings
' and the planned step list, and a real depth trace in series 0, fed one sample at a time, plus
' marker series 2 and 3. ResetChartAxis must run first, because it creates the four series in the
' order that all other code indexes by position. The first DrawReal call runs StartChart, which
' clears earlier data and redraws the plan. Later samples go into a buffer that
' SynchroniseRealtimeLogsChart compresses and redraws from time to time. Button and checkbox
' handlers set chart flags and series visibility, and SaveChartImage exports a light-coloured PNG.
Imports System.Windows.Forms.DataVisualization.Charting
Imports TalneVik.My.Resources
Imports System.Math


Partial Public Class UC_DivePage
    Inherits UserControl

    ''' <summary>
    ''' Index of this page's diver; it is shown to the user as NumberP + 1.
    ''' </summary>
    Private ReadOnly Property NumberP As Byte
        Get
            Return DiverNbr
        End Get
    End Property
    ''' <summary>
    ''' Plan steps, which DrawPlanned reads from the last element back to the first.
    ''' </summary>
    Dim Planned As List(Of PlannedStep)
    ''' <summary>
    ''' Range texts read by GetRange: index 0 is the lower value and index 1 is the upper value.
    ''' </summary>
    Dim Real() As String
    Dim ChartCursorMain As Boolean
    Dim ChartCursorLabel As Boolean
    Dim ChartLabelTable As Boolean
    Dim ChartParameter As Boolean
    Dim ChartCursorTable As Boolean
    ''' <summary>
    ''' One-shot flag: DrawReal marks the next sample red and not logged, then clears the flag.
    ''' </summary>
    Dim ChartLock As Boolean
    Dim ChartLinecolor As Color
    ''' <summary>
    ''' Together with RealtimeChartTail, sets how many buffered samples SynchroniseRealtimeLogsChart
    ''' waits for before it compresses the trace.
    ''' </summary>
    Dim MaxRealtimeChart As Integer
    Dim RealtimeChartTail As Integer
    Dim mstChartProfileSaveName As String
    ''' <summary>
    ''' Per-cylinder sample buffers; this file only writes and reads index 0.
    ''' </summary>
    Dim mvChartRealValue() As ChartRealValue


    ''' <summary>
    ''' Depths are plotted negative, so deeper points appear lower on the chart; X values are OLE
    ''' automation dates.
    ''' </summary>
    Private Sub DrawPlanned(PlannedDepth As Double, PlannedBottomTime As Double)
        Dim Color1 As Color = Color.DarkGreen
        Dim Speed As Integer = Me.DiveSettings.DescentSpeed
        Dim Speed2 As Integer = Me.DiveSettings.WaterAscentSpeed
        ChartPlannedMax = 0
        ' The start time is reset to now unless ChartCursorTable is set, in which case the stored
        ' dive start is kept.
        If Not Me.ChartCursorTable Then
            Me.TS_DiveStarted = Now
        End If
        Dim TS As Date = Me.TS_DiveStarted
        ' With no planned depth or no bottom time, the plan is a single surface point at the start
        ' time.
        If PlannedDepth = 0 Or PlannedBottomTime = 0 Then
            Me.Chart1.Series(1).Points.Clear()
            Me.Chart1.Series(1).Points.AddXY(TS.ToOADate, 0)
            Me.Chart1.Series(1).Points.Last.Color = Color1
        Else
            Dim TS2 As Date
            Dim TS3 As Date
            Me.Chart1.Series(1).Points.Clear()
            ' A flat lead-in five minutes before the start gives the line room on the left.
            Me.Chart1.Series(1).Points.AddXY(TS.AddMinutes(-5).ToOADate, 0)
            Me.Chart1.Series(1).Points.Last.Color = Color1
            Me.Chart1.Series(1).Points.AddXY(TS.ToOADate, 0)
            Me.Chart1.Series(1).Points.Last.Color = Color1
            ' Descent takes depth / DescentSpeed minutes: 30 m at 10 per minute reaches the bottom
            ' 3 minutes after the start.
            TS3 = TS.AddMinutes(PlannedDepth / Speed)
            Me.Chart1.Series(1).Points.AddXY(TS3.ToOADate, -PlannedDepth)
            Me.Chart1.Series(1).Points.Last.Color = Color1
            Me.ChartPlannedMax = PlannedDepth
            ' Bottom time is counted from the dive start, so it includes the descent.
            TS3 = TS.AddMinutes(PlannedBottomTime)
            Me.Chart1.Series(1).Points.AddXY(TS3.ToOADate, -PlannedDepth)
            Me.Chart1.Series(1).Points.Last.Color = Color1
            Dim PreviousDepth As Double = PlannedDepth
            Dim CurrentDepth As Double
            Dim ChangeTime As Double
            Try
                ' Steps are walked in reverse list order; TS3 is the end time of the previous step
                ' and PreviousDepth its depth.
                For index = 0 To Me.Planned.Count - 1
                    Try
                        If Me.Planned(Me.Planned.Count - 1 - index).IsHighlighted Then
                            Color1 = Color.Purple
                        Else
                            Color1 = Color.DarkGreen
                        End If
                        ' A step whose description contains "|" gets one point only, with no
                        ' separate travel point; an ASAP step borrows the depth of the element
                        ' just before it in the list, which is the next one drawn.
                        If Me.Planned(Me.Planned.Count - 1 - index).Description.Contains("|") Then
                            If Me.Planned(Me.Planned.Count - 1 - index).DepthText = AppLanguage.strASAP Then
                                CurrentDepth = ConvertTextToDouble(Me.Planned(Me.Planned.Count - 2 - index).DepthText)
                                ChangeTime = Me.Planned(Me.Planned.Count - 1 - index).Duration
                            Else
                                CurrentDepth = ConvertTextToDouble(Me.Planned(Me.Planned.Count - 1 - index).DepthText)
                                ChangeTime = Me.Planned(Me.Planned.Count - 1 - index).Duration
                            End If
                            TS2 = TS3.AddMinutes(ChangeTime)
                            Me.Chart1.Series(1).Points.AddXY(TS2.ToOADate, -CurrentDepth)
                            Me.Chart1.Series(1).Points.Last.Color = Color1
                        Else
                            CurrentDepth = ConvertTextToDouble(Me.Planned(Me.Planned.Count - 1 - index).DepthText)
                            ChangeTime = Me.Planned(Me.Planned.Count - 1 - index).Duration
                            If CurrentDepth <> PreviousDepth Then
                                'AScent
                                TS2 = TS3.AddMinutes(Abs(PreviousDepth - CurrentDepth) / Speed2)
                                Me.Chart1.Series(1).Points.AddXY(TS2.ToOADate, -CurrentDepth)
                                Me.Chart1.Series(1).Points.Last.Color = Color1
                            End If
                            TS2 = TS3.AddMinutes(ChangeTime)
                            Me.Chart1.Series(1).Points.AddXY(TS2.ToOADate, -CurrentDepth)
                            Me.Chart1.Series(1).Points.Last.Color = Color1
                        End If
                        If CurrentDepth > Me.ChartPlannedMax Then
                            Me.ChartPlannedMax = CurrentDepth
                        End If
                        PreviousDepth = CurrentDepth
                        TS3 = TS2
                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception
            End Try
            ' If the last drawn step is not at the surface, a final ascent at WaterAscentSpeed is
            ' added from the last depth.
            If Me.Chart1.Series(1).Points(Me.Chart1.Series(1).Points.Count - 1).YValues(0) <> 0 Then
                TS2 = TS3.AddMinutes(PreviousDepth / Speed2)
                Me.Chart1.Series(1).Points.AddXY(TS2.ToOADate, 0)
                Me.Chart1.Series(1).Points.Last.Color = Color1
            End If
            ' A five-minute surface tail balances the lead-in.
            Me.Chart1.Series(1).Points.AddXY(TS2.AddMinutes(5).ToOADate, 0)
            Me.Chart1.Series(1).Points.Last.Color = Color1
            AdjustChart2()
        End If
    End Sub
    ''' <summary>
    ''' Returns {lower, upper}. A text that fails to parse gives 0, and the Disabled text gives
    ''' 999999999 as the upper value so that any value falls under it.
    ''' </summary>
    Private Function GetRange() As Double()
        Dim data(1) As Double
        Dim dat As Double
        Try
            dat = ConvertTextToDouble(Me.Real(0))
        Catch ex As Exception
            dat = 0
        End Try
        Dim dat2 As Double
        Try
            If Me.Real(1) = AppLanguage.Disabled Then
                dat2 = 999999999.0
            Else
                dat2 = ConvertTextToDouble(Me.Real(1))
            End If
        Catch ex As Exception
            dat2 = 0
        End Try
        data(0) = dat
        data(1) = dat2
        Return data
    End Function

    ''' <summary>
    ''' Each of these button handlers sets one chart flag and restyles a pair of buttons: the first
    ''' button passed to ButtonDesign gets the maroon flat look with white text, and the second goes
    ''' back to the standard look.
    ''' </summary>
    Private Sub ButtonXfirst_Click(sender As Object, e As EventArgs)
        Me.ChartCursorMain = False
        ButtonDesign(Me.ButtonXfirst, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonXlast, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    Private Sub ButtonXLast_Click(sender As Object, e As EventArgs)
        Me.ChartCursorMain = True
        ButtonDesign(Me.ButtonXlast, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonXfirst, Color.Black, Color.Transparent, FlatStyle.Standard)

    End Sub

    Private Sub ButtonTlast_Click(sender As Object, e As EventArgs)
        Me.ChartCursorLabel = False
        ButtonDesign(Me.ButtonTfirst, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonTlast, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    Private Sub ButtonTfirst_Click(sender As Object, e As EventArgs)
        Me.ChartCursorLabel = True
        ButtonDesign(Me.ButtonTlast, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonTfirst, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    Private Sub ButtonTBfirst_Click(sender As Object, e As EventArgs)
        Me.ChartLabelTable = False
        ButtonDesign(Me.ButtonTBlast, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonTBfirst, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    Private Sub ButtonTBlast_Click(sender As Object, e As EventArgs)
        Me.ChartLabelTable = True
        ButtonDesign(Me.ButtonTBfirst, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonTBlast, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    Private Sub ButtonPfirst_Click(sender As Object, e As EventArgs)
        Me.ChartParameter = False
        ButtonDesign(Me.ButtonPlast, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonPfirst, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    Private Sub ButtonPlast_Click(sender As Object, e As EventArgs)
        Me.ChartParameter = True
        ButtonDesign(Me.ButtonPfirst, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(Me.ButtonPlast, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    ''' <summary>
    ''' ComboBoxMT is hidden only when the MT combo is clicked; the other combos show it again.
    ''' </summary>
    Private Sub ComboMT_Click(sender As Object, e As EventArgs)
        Me.ComboBoxMT.Visible = False
    End Sub

    Private Sub ComboFT_Click(sender As Object, e As EventArgs)
        Me.ComboBoxMT.Visible = True
    End Sub

    Private Sub ComboTT_Click(sender As Object, e As EventArgs)
        Me.ComboBoxMT.Visible = True
    End Sub

    Private Sub ComboPT_Click(sender As Object, e As EventArgs)
        Me.ComboBoxMT.Visible = True
    End Sub

    Private Sub ComboCT_Click(sender As Object, e As EventArgs)
        Me.ComboBoxMT.Visible = True
    End Sub

    ''' <summary>
    ''' The file name combines the current date and time with the 1-based cylinder number.
    ''' </summary>
    Public Function SaveChartImage() As String

        Dim datetostring As String = FormatDate(Date.Now) & My.Resources.AppLanguage.strAt & FormatTime(Date.Now, True)
        Dim Name As String = datetostring & My.Resources.AppLanguage.strCyclinder & (Me.NumberP + 1).ToString & My.Resources.AppLanguage.filterpng

        ' The folder is created before saving; creating a folder that already exists does not
        ' fail.
        My.Computer.FileSystem.CreateDirectory(mytPaths.folderimage)
        'Change color
        Me.Chart1.BackColor = Color.White
        Me.Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
        Me.Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
        Me.Chart1.ChartAreas(0).AxisX.TitleForeColor = Color.Black
        Me.Chart1.ChartAreas(0).AxisY.TitleForeColor = Color.Black
        'Save file
        Me.Chart1.SaveImage(mytPaths.folderimage & My.Resources.AppLanguage.strFILE & Name, Imaging.ImageFormat.Png)
        'Reset colors
        Me.Chart1.BackColor = Color.DarkSlateGray
        Me.Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
        Me.Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
        Me.Chart1.ChartAreas(0).AxisX.TitleForeColor = Color.White
        Me.Chart1.ChartAreas(0).AxisY.TitleForeColor = Color.White
        ' Returns the same full path the image was written to.
        Return mytPaths.folderimage & My.Resources.AppLanguage.strFILE & Name
    End Function
    ''' <summary>
    ''' NaN limits and intervals let the chart pick its own axis range and scale.
    ''' </summary>
    Private Sub ResetChartAxis()
        Me.Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "mm:ss"
        Me.Chart1.ChartAreas(0).AxisX.IntervalType = DateTimeIntervalType.Minutes
        Me.Chart1.ChartAreas(0).AxisX.Minimum = Double.NaN
        Me.Chart1.ChartAreas(0).AxisX.Maximum = Double.NaN
        Me.Chart1.ChartAreas(0).AxisX.Interval = Double.NaN
        Me.Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "0"
        Me.Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
        Me.Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
        Me.Chart1.ChartAreas(0).AxisY.Interval = Double.NaN
        ' Series order is fixed: 0 is the real trace, 1 the plan, 2 black point markers, and 3 a
        ' single black marker for the current depth.
        Me.Chart1.Series.Clear()
        Me.Chart1.Series.Add(CStr(0))
        Me.Chart1.Series(0).XValueType = ChartValueType.Time
        Me.Chart1.Series(0).ChartType = SeriesChartType.Line
        Me.Chart1.Series(0).BorderWidth = 4
        Me.Chart1.Series.Add(CStr(1))
        Me.Chart1.Series(1).XValueType = ChartValueType.Time
        Me.Chart1.Series(1).ChartType = SeriesChartType.Line
        Me.Chart1.Series(1).BorderWidth = 4
        Me.Chart1.Series.Add(CStr(2))
        Me.Chart1.Series(2).XValueType = ChartValueType.Time
        Me.Chart1.Series(2).ChartType = SeriesChartType.Point
        Me.Chart1.Series(2).BorderWidth = 4
        Me.Chart1.Series(2).Color = Color.Black
        Me.Chart1.Series.Add(CStr(3))
        Me.Chart1.Series(3).XValueType = ChartValueType.Time
        Me.Chart1.Series(3).ChartType = SeriesChartType.Point
        Me.Chart1.Series(3).BorderWidth = 4
        ' Series 3 starts with one point at the surface so the marker exists before any sample
        ' arrives.
        Me.Chart1.Series(3).Points.AddXY(Now.ToOADate, 0)
        Me.Chart1.Series(3).Color = Color.Black
    End Sub
    Private Sub StartChart(Depth As Double)
        Dim TS As String
        ' Setting ChartStarted makes DrawReal call this method only once per dive.
        ChartStarted = True
        ChartRealMax = 0
        Me.Chart1.Series(0).Points.Clear()
        ' Resetting Count and LastPoint restarts both the sample buffer and the compression
        ' window.
        Me.mvChartRealValue(0).Count = 0
        Me.mvChartRealValue(0).LastPoint = 0
        Me.Chart1.Series(3).Points.Clear()
        ' The current-depth marker is placed at the first sample.
        Me.Chart1.Series(3).Points.AddXY(Now.ToOADate, -Depth)
        TS = FormatDate(Date.Now) & My.Resources.AppLanguage.strAt & FormatTime(Date.Now, True)
        ' Profile name built from the 1-based number and the start time, kept for saving the
        ' profile later.
        Me.mstChartProfileSaveName = My.Resources.AppLanguage.strProfile & (Me.NumberP + 1).ToString & My.Resources.AppLanguage.strAt & TS
        'Remove previous data
        Me.Chart1.Series(2).Points.Clear()
        Me.Chart1.Annotations.Clear()
        ChartAddReal(Depth)
        'Draw planned
        DrawPlanned(Me.DiveSettings.PlannedDepth, Me.DiveSettings.PlannedBottomTime)
    End Sub
    Private Sub DrawReal(Depth As Double)
        If Me.ChartStarted = False Then
            StartChart(Depth)
        End If
        ' The sample time is stored as an OLE date so that it matches the chart's X values.
        Dim Depth2 As Double = Now.ToOADate
        Me.mvChartRealValue(0).Count += 1
        ' Both arrays keep one spare slot: after the increment, slot Count - 1 holds this sample.
        ReDim Preserve Me.mvChartRealValue(0).Data(1, Me.mvChartRealValue(0).Count)
        ReDim Preserve Me.mvChartRealValue(0).Logs(Me.mvChartRealValue(0).Count)
        Me.mvChartRealValue(0).Data(0, Me.mvChartRealValue(0).Count - 1) = Depth2
        Me.mvChartRealValue(0).Data(1, Me.mvChartRealValue(0).Count - 1) = -Depth
        Me.Chart1.Series(0).Points.AddXY(Depth2, -Depth)
        If Depth > Me.ChartRealMax Then
            Me.ChartRealMax = Depth
        End If
        If Me.ChartZoomOnMain Then
            ZoomMainChart()
        End If

        ' Normal samples take ChartLinecolor and are marked logged; a sample taken while ChartLock
        ' is set is drawn red, marked not logged, and the lock is released for the next sample.
        If Me.ChartLock = False Then
            Me.Chart1.Series(0).Points(Me.Chart1.Series(0).Points.Count - 1).Color = Me.ChartLinecolor
            Me.mvChartRealValue(0).Logs(Me.mvChartRealValue(0).Count - 1) = True
        Else
            Me.ChartLock = False
            Me.Chart1.Series(0).Points(Me.Chart1.Series(0).Points.Count - 1).Color = Color.Red
            Me.mvChartRealValue(0).Logs(Me.mvChartRealValue(0).Count - 1) = False
        End If
        SynchroniseRealtimeLogsChart(0, Me.Chart1)
    End Sub
    Private Sub SynchroniseRealtimeLogsChart(Cyl As Integer, Chart As System.Windows.Forms.DataVisualization.Charting.Chart)
        Dim Count As Integer = 0
        Dim i As Integer
        Dim j As Integer
        ' The buffer is compressed once Count reaches 60 × (MaxRealtimeChart + LastPoint) +
        ' RealtimeChartTail samples; raising LastPoint afterwards moves that threshold on by 60.
        If Me.mvChartRealValue(Cyl).Count > Me.MaxRealtimeChart * 60 + Me.mvChartRealValue(Cyl).LastPoint * 60 + Me.RealtimeChartTail - 1 Then
            Dim Decimate As Double
            Dim DecimateR As Integer = 0
            Dim CheckLogs As Boolean
            ' Column 0 holds the time, column 1 the depth and column 2 the status (1 logged, 0
            ' not); the array starts with one row per compressed block plus the tail, and it grows
            ' as raw rows are added.
            Dim Datasort(2, (Me.MaxRealtimeChart * 6 + Me.mvChartRealValue(Cyl).LastPoint * 6 + Me.RealtimeChartTail) - 1) As Double
            For i = 0 To Me.MaxRealtimeChart * 6 + Me.mvChartRealValue(Cyl).LastPoint * 6 - 1
                'Check for nothing status
                DecimateR = 0
                ' Counts logged samples at the start of the ten-sample block and stops at the
                ' first unlogged one.
                For j = 0 To 9
                    If Me.mvChartRealValue(Cyl).Logs(i * 10 + j) Then
                        DecimateR += 1
                    Else
                        Exit For
                    End If
                Next
                Decimate = 0
                ' A fully logged block becomes one point: the mean depth of its ten samples, at
                ' the time of its fifth sample.
                If DecimateR >= 10 Then
                    'Only average depth
                    For k = 0 To 9
                        Decimate += Me.mvChartRealValue(Cyl).Data(1, i * 10 + k)
                    Next
                    Decimate /= 10
                    'Check status
                    'Write low
                    Datasort(0, i + Count) = Me.mvChartRealValue(Cyl).Data(0, (i * 10) + 4)
                    Datasort(1, i + Count) = Decimate
                    Datasort(2, i + Count) = 1
                Else
                    ' A block with any unlogged sample is copied raw, so red points stay visible;
                    ' Count collects the 9 extra rows each such block adds.
                    For k = 0 To 9
                        Datasort(0, i + Count) = Me.mvChartRealValue(Cyl).Data(0, (i * 10) + k)
                        Datasort(1, i + Count) = Me.mvChartRealValue(Cyl).Data(1, (i * 10) + k)
                        Datasort(2, i + Count) = Me.mvChartRealValue(Cyl).Logs(i * 10 + k)
                        If Me.mvChartRealValue(Cyl).Logs(i * 10 + k) Then
                            Datasort(2, i + Count) = 1
                        Else
                            Datasort(2, i + Count) = 0
                        End If
                        If k < 9 Then
                            Count += 1
                            ReDim Preserve Datasort(2, (Me.MaxRealtimeChart * 6 + Me.mvChartRealValue(Cyl).LastPoint * 6 + Count) + Me.RealtimeChartTail - 1)
                        End If
                    Next
                End If
            Next
            'Remaining values
            Dim l As Integer
            DecimateR = 0
            ' The newest samples after the compressed part are copied raw in whole blocks of ten,
            ' starting at sample l × 10.
            l = Me.MaxRealtimeChart * 6 + Me.mvChartRealValue(Cyl).LastPoint * 6
            For m As Integer = l To l + Fix(Me.RealtimeChartTail / 10) - 1
                For i = 0 To 9
                    Datasort(0, l + Count + i + (10 * DecimateR)) = Me.mvChartRealValue(Cyl).Data(0, (m * 10) + i)
                    Datasort(1, l + Count + i + (10 * DecimateR)) = Me.mvChartRealValue(Cyl).Data(1, (m * 10) + i)
                    CheckLogs = Me.mvChartRealValue(Cyl).Logs(m * 10 + i)
                    If CheckLogs Then
                        Datasort(2, l + Count + i + (10 * DecimateR)) = 1
                    Else
                        Datasort(2, l + Count + i + (10 * DecimateR)) = 0
                    End If
                Next
                DecimateR += 1
            Next
            'Draws
            Chart.Series(0).Points.Clear()
            For i = 0 To Me.MaxRealtimeChart * 6 + Me.mvChartRealValue(Cyl).LastPoint * 6 + Me.RealtimeChartTail + Count - 1
                Chart.Series(0).Points.AddXY(Datasort(0, i), Datasort(1, i))
                'Check for status
                If Datasort(2, i) = 1 Then
                    Chart.Series(0).Points(i).Color = Me.ChartLinecolor
                Else
                    Chart.Series(0).Points(i).Color = Color.Red
                End If
            Next
            Me.mvChartRealValue(Cyl).LastPoint += 1
        End If
    End Sub
    Private Sub Checkbox12_CheckedChanged(sender As Object, e As EventArgs)
        Try
            ' Checkbox14 is only offered while the real trace is shown; markers and annotations
            ' appear only when both boxes are checked, and unchecking Checkbox12 hides them all.
            If Me.Checkbox12.Checked Then
                Me.Chart1.Series(0).Enabled = True
                Me.Checkbox14.Visible = True
                If Me.Checkbox14.Checked Then
                    Me.Chart1.Series(2).Enabled = True
                    For i = 0 To Me.Chart1.Annotations.Count - 1
                        Me.Chart1.Annotations(i).Visible = True
                    Next
                End If
            Else
                Me.Chart1.Series(0).Enabled = False
                Me.Checkbox14.Visible = False
                Me.Chart1.Series(2).Enabled = False
                For i = 0 To Me.Chart1.Annotations.Count - 1
                    Me.Chart1.Annotations(i).Visible = False
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Checkbox13_CheckedChanged(sender As Object, e As EventArgs)
        Try
            ' Shows or hides the planned profile.
            If Me.Checkbox13.Checked Then
                Me.Chart1.Series(1).Enabled = True
            Else
                Me.Chart1.Series(1).Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The image folder is the main form's.
    ''' </summary>
    Private ReadOnly Property mytPaths As Frm1_Main
        Get
            ' Gives the main form, which supplies folderimage for SaveChartImage.
            Return Main
        End Get
    End Property

    Private Sub ChartAddReal(Depth As Double)
        ' Thin wrapper kept so that chart code has one entry point for adding a real depth.
        AddRealDepth(Depth)
    End Sub

    Private Sub ZoomMainChart()
        MonitorZoomRealDepth()
    End Sub

    ''' <summary>
    ''' After the plan is drawn, the chart keeps the zoom chosen with the zoom buttons.
    ''' </summary>
    Private Sub AdjustChart2()
        ' When zoomed on the real trace, the real-depth zoom is applied; otherwise the zoom fits
        ' the planned profile.
        If Me.ChartZoomOnMain Then
            MonitorZoomRealDepth()
        Else
            MonitorZoomPlanned()
        End If
    End Sub
End Class
