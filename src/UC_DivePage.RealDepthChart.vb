' Draws and scales the dive depth chart. AddRealDepth stores each measured depth as a negative Y
' value on series 2 and attaches a time label to that point. The check box handler shows or hides
' series 2 together with all annotations. The zoom handlers fit both axes to series 0 or series 1,
' using a maximum depth held in control fields, and record in ChartZoomOnMain which series was
' fitted last. The other handlers open the scaling dialog or save the chart image.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class UC_DivePage
    Inherits UserControl

#Region "GRAPH SECTION"

    ''' <summary>
    ''' Every annotation is switched along with series 2, since AddRealDepth's time labels are the
    ''' only annotations this code adds; any exception is ignored.
    ''' </summary>
    Private Sub MonitorRealChartCheck(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If CheckBoxRealDepth.Checked = True Then
                ChartDives.Series(2).Enabled = True

                For i As Integer = 0 To ChartDives.Annotations.Count - 1
                    ChartDives.Annotations(i).Visible = True
                Next
            Else
                ChartDives.Series(2).Enabled = False
                For i As Integer = 0 To ChartDives.Annotations.Count - 1
                    ChartDives.Annotations(i).Visible = False
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Depth is negated so deeper readings plot lower; each call adds one point and one annotation,
    ''' so both collections grow together for the whole dive.
    ''' </summary>
    Private Sub AddRealDepth(ByVal depth As Double)
        Try
            Dim Font As New Font(Translations.ModifiedText.FontName, 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Dim Style As New AnnotationSmartLabelStyle
            Style.AllowOutsidePlotArea = LabelOutsidePlotAreaStyle.Yes
            Style.IsMarkerOverlappingAllowed = True
            Style.IsOverlappedHidden = False

            ' The Graphics object exists only to measure the label text, and the Using block
            ' disposes it.
            Using MyGraphics As Drawing.Graphics = Me.CreateGraphics()

            ChartDives.Series(2).Points.AddXY(Now.ToOADate, -depth)

            Dim dpr = ChartDives.Series(2).Points.Last

            Dim callout As New TextAnnotation
            callout.ForeColor = Color.Black
            callout.Font = Font
            callout.Text = SharedSub.FormatTime(Date.Now, False)
            ' The count is read before Add, so it is the index the new annotation receives.
            Dim myIndex As Integer = ChartDives.Annotations.Count
            ChartDives.Annotations.Add(callout)
            '# Anchor the annotation to the new data point in the chart
            ChartDives.Annotations(myIndex).AnchorDataPoint = dpr
            ChartDives.Annotations(myIndex).SmartLabelStyle = Style

            ' X and Y are copied from the anchored point, so the label sits on the reading it
            ' stamps.
            ChartDives.Annotations(myIndex).X = dpr.XValue
            ChartDives.Annotations(myIndex).Y = dpr.YValues(0)
            ' The width is the label's measured text width in the bold 12-point font.
            ChartDives.Annotations(myIndex).Width = (MyGraphics.MeasureString(callout.Text, Font).Width)
            ChartDives.Annotations(myIndex).Alignment = Drawing.ContentAlignment.TopLeft
            End Using

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ChartSetizePopUp(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog is filled with the current axis limits before it opens modally.
        ChartScalingForm.NumericUpDownymax.Value = Chartymax
        ChartScalingForm.NumericUpDownymin.Value = Chartymin
        ChartScalingForm.NumericUpDownxmax.Value = Chartxmax
        ChartScalingForm.NumericUpDownxmin.Value = Chartxmin
        ChartScalingForm.ShowDialog()
    End Sub
    Private Sub RealDepth(ByVal sender As Object, ByVal e As EventArgs)
        MonitorZoomRealDepth()
    End Sub
    Private Sub MonitorZoomRealDepth()
        ' ChartZoomOnMain is true after fitting the real-depth series and false after fitting the
        ' planned one.
        ZoomChart(ChartRealMax, ChartDives.Series(0))
        ChartZoomOnMain = True
    End Sub
    Private Sub PlannedDepth(ByVal sender As Object, ByVal e As EventArgs)
        MonitorZoomPlanned()
    End Sub
    Private Sub MonitorZoomPlanned()
        ZoomChart(ChartPlannedMax, ChartDives.Series(1))
        ChartZoomOnMain = False
    End Sub
    Private Sub ZoomChart(ByVal max As Double, ByVal chartSeries As Series)
        Try
            ' ### Next check if the max depth if lower then 1 or  is bigger the 1m
            If max < 1 Then
                ' ##### True is Lower thatn 1 
                ChartDives.ChartAreas(0).AxisY.Minimum = -1
                ChartDives.ChartAreas(0).AxisY.Maximum = 1
                ChartDives.ChartAreas(0).AxisY.Interval = 0.2
            Else
                ' ##### False is Bigger the (1 meter)
                Dim myMax As Double
                ' Grid step by depth band, for example max 37 gives step 5, myMin = Ceiling(7.4) =
                ' 8, so the Y axis runs from -45 to 5 in steps of 5.
                If max < 10 Then
                    myMax = 1
                ElseIf max >= 10 And max < 50 Then
                    myMax = 5
                ElseIf max >= 50 And max < 100 Then
                    myMax = 10
                ElseIf max >= 100 And max < 150 Then
                    myMax = 15
                ElseIf max >= 150 And max < 200 Then
                    myMax = 20
                Else
                    ' From 200 upward the step is a tenth of the depth rounded up, for example max
                    ' 250 gives step 25, myMin 10, minimum -275.
                    myMax = Math.Ceiling(max / 10)
                End If

                Dim myMin As Double = Math.Ceiling(max / myMax)
                ChartDives.ChartAreas(0).AxisY.Maximum = myMax
                ChartDives.ChartAreas(0).AxisY.Minimum = -((myMin + 1) * myMax)
                ChartDives.ChartAreas(0).AxisY.Interval = myMax
            End If


            ' The X range spans the chosen series from its first point to its last; an empty
            ' series throws here.
            ChartDives.ChartAreas(0).AxisX.Minimum = chartSeries.Points(0).XValue
            ChartDives.ChartAreas(0).AxisX.Maximum = chartSeries.Points.Last.XValue
            ChartDives.ChartAreas(0).AxisX.Interval = Double.NaN

        Catch ex As Exception
            ' On any failure every axis bound and interval is reset to NaN, which hands scaling
            ' back to the chart's automatic mode.
            ChartDives.ChartAreas(0).AxisY.Minimum = Double.NaN
            ChartDives.ChartAreas(0).AxisY.Maximum = Double.NaN
            ChartDives.ChartAreas(0).AxisY.Interval = Double.NaN
            ChartDives.ChartAreas(0).AxisX.Minimum = Double.NaN
            ChartDives.ChartAreas(0).AxisX.Maximum = Double.NaN
            ChartDives.ChartAreas(0).AxisX.Interval = Double.NaN
        End Try

    End Sub

    ''' <summary>
    ''' The save work is done in SaveChartImage.
    ''' </summary>
    Private Sub ChartDivesSave(ByVal sender As Object, ByVal e As EventArgs)
        SaveChartImage()
    End Sub

#End Region
End Class
