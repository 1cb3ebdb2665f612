Imports System
Imports System.Windows
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports AppCore.KeyValue

Public Class Frm3_PopupTab

    Dim VideoPopup As Boolean

    ' The data page reaches the popup's chart under this name.
    Friend ReadOnly Property Chart_Main As System.Windows.Forms.DataVisualization.Charting.Chart
        Get
            Return DataChart
        End Get
    End Property

    Public Sub New(_VideoPopup As Boolean)
        Me.DoubleBuffered = True
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        VideoPopup = _VideoPopup

        'Trace
        If VideoPopup = False Then
            DataChart.Visible = True

            ' Axis labels follow the short date and long time patterns of CoreCulture.ProvCult.
            DataChart.ChartAreas(0).AxisX.LabelStyle.Format = CoreCulture.ProvCult.DateTimeFormat.ShortDatePattern & " " & CoreCulture.ProvCult.DateTimeFormat.LongTimePattern
            DataChart.ChartAreas(0).AxisX.IntervalType = DateTimeIntervalType.Minutes
            ' NaN returns the axis to automatic scaling from the plotted points.
            DataChart.ChartAreas(0).AxisX.Minimum = Double.NaN
            DataChart.ChartAreas(0).AxisX.Maximum = Double.NaN

            'Enlever le MaxY
            DataChart.ChartAreas(0).AxisY.Maximum = Double.NaN
            DataChart.ChartAreas(0).AxisY.Minimum = Double.NaN
            DataChart.ChartAreas(0).AxisY.Interval = Double.NaN
            '--------------------------

            DataChart.Series.Add("Serie1")
            DataChart.Series("Serie1").XValueType = ChartValueType.Time
            DataChart.Series("Serie1").ChartType = SeriesChartType.Line
            DataChart.Series("Serie1").BorderWidth = 4

            ' Seeds one point at the current time as an OLE Automation date, which matches the
            ' Time X value type.
            DataChart.Series("Serie1").Points.AddXY(Now.ToOADate, 1)

            DataChart.Dock = DockStyle.Fill
            Me.Controls.Add(DataChart)


        End If
    End Sub

    Private Sub Frm3_PopupTab_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If e.CloseReason = CloseReason.ApplicationExitCall OrElse e.CloseReason = CloseReason.WindowsShutDown Then Return

        If VideoPopup = True Then
            ' Closing is cancelled except on application exit or shutdown, so this instance is
            ' never disposed by the user. The video variant hands over to mDDM3.popupVideo instead.
            e.Cancel = True
            mDDM3.popupVideo()
        Else
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
