' Lets the user set the visible depth and time range of a dive page's main chart through four
' numeric boxes, each with plus and minus buttons. Every box change runs a ValueChanged handler.
' The handler first keeps its pair at least one unit apart, then writes both bounds of the
' matching axis into the page's first chart area, clears the page's zoom flag and stores the box
' value in one of the page's Chartx/Charty fields. The buttons only step a box, so every axis
' update goes through those handlers. The dive page is fixed at construction.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Frm4_ChartScaling

#Region "Variablendeklaration"
    ''' <summary>
    ''' Dive page whose ChartMain is rescaled and whose zoom flag and Chartx/Charty fields are
    ''' written by every ValueChanged handler.
    ''' </summary>
    Private m_UCDiveValue As UC_DivePage
    Private m_DiverNumberValue As Byte = 0

#End Region

    ''' <summary>
    ''' Any ValueChanged raised inside InitializeComponent runs before m_UCDiveValue is set, and the
    ''' handlers' Try blocks absorb the failure that causes.
    ''' </summary>
    Public Sub New(ByVal _ucdive As UC_DivePage, ByVal _divernbr As Byte)
        InitializeComponent()
        m_UCDiveValue = _ucdive
        m_DiverNumberValue = _divernbr
    End Sub

#Region "Erstellen eines neuen Formulars"


    ''' <summary>
    ''' Hide rather than Close keeps this instance and its box values available to be shown again.
    ''' </summary>
    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Hide()
    End Sub

    Private Sub NumericUpDownMaxDepth_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownMaxDepth.ValueChanged
        ' MaxDepth is kept at least 1 below MinDepth. Assigning the clamped Value raises this
        ' handler again; the nested call passes the check and applies the axis, and then the outer
        ' call applies the same bounds once more.
        If Me.NumericUpDownMaxDepth.Value > Me.NumericUpDownMinDepth.Value - 1 Then
            Me.NumericUpDownMaxDepth.Value = Me.NumericUpDownMinDepth.Value - 1
        End If
        Try
            ' The boxes map crosswise: MinDepth becomes the axis Maximum and MaxDepth the Minimum.
            ' For example, MinDepth 0 and MaxDepth -30 give an axis from -30 to 0.
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisY.Maximum = Me.NumericUpDownMinDepth.Value
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisY.Minimum = Me.NumericUpDownMaxDepth.Value
            ' Interval is set to NaN in every handler, so no fixed spacing from an earlier range
            ' is kept for the new one.
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisY.Interval = Double.NaN
            m_UCDiveValue.ChartZoomOnMain = False
            m_UCDiveValue.Chartymax = Me.NumericUpDownMaxDepth.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NumericUpDownMinDepth_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownMinDepth.ValueChanged
        ' This is the mirror of the MaxDepth rule. With MaxDepth at -30, typing -40 here is raised
        ' to -29, and the clamped assignment re-enters the handler before the axis is written.
        If Me.NumericUpDownMinDepth.Value < Me.NumericUpDownMaxDepth.Value + 1 Then
            Me.NumericUpDownMinDepth.Value = Me.NumericUpDownMaxDepth.Value + 1
        End If
        Try
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisY.Minimum = Me.NumericUpDownMaxDepth.Value
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisY.Maximum = Me.NumericUpDownMinDepth.Value

            m_UCDiveValue.ChartMain.ChartAreas(0).AxisY.Interval = Double.NaN
            m_UCDiveValue.ChartZoomOnMain = False
            m_UCDiveValue.Chartymin = Me.NumericUpDownMinDepth.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NumericUpDownMaxTime_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownMaxTime.ValueChanged
        ' MaxTime must stay at least one minute past MinTime. For example, MinTime 10 forces any
        ' lower MaxTime up to 11.
        If Me.NumericUpDownMaxTime.Value < Me.NumericUpDownMinTime.Value + 1 Then
            Me.NumericUpDownMaxTime.Value = Me.NumericUpDownMinTime.Value + 1
        End If
        Try
            ' The X axis holds OLE Automation dates, so minutes are added to the dive start time
            ' and converted. MinTime 10 and MaxTime 40 give a span of 30/1440, about 0.0208 days.
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisX.Minimum = m_UCDiveValue.TS_DiveStarted.AddMinutes(Me.NumericUpDownMinTime.Value).ToOADate
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisX.Maximum = m_UCDiveValue.TS_DiveStarted.AddMinutes(Me.NumericUpDownMaxTime.Value).ToOADate
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisX.Interval = Double.NaN
            m_UCDiveValue.ChartZoomOnMain = False
            m_UCDiveValue.Chartxmax = Me.NumericUpDownMaxTime.Value
        Catch ex As Exception

        End Try

    End Sub

    Private Sub NumericUpDownMinTime_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownMinTime.ValueChanged
        ' MinTime is held at least one minute below MaxTime. The clamped assignment re-enters this
        ' handler before the axis is set.
        If Me.NumericUpDownMinTime.Value > Me.NumericUpDownMaxTime.Value - 1 Then
            Me.NumericUpDownMinTime.Value = Me.NumericUpDownMaxTime.Value - 1
        End If
        Try
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisX.Minimum = m_UCDiveValue.TS_DiveStarted.AddMinutes(Me.NumericUpDownMinTime.Value).ToOADate
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisX.Maximum = m_UCDiveValue.TS_DiveStarted.AddMinutes(Me.NumericUpDownMaxTime.Value).ToOADate
            m_UCDiveValue.ChartMain.ChartAreas(0).AxisX.Interval = Double.NaN
            m_UCDiveValue.ChartZoomOnMain = False
            m_UCDiveValue.Chartxmin = Me.NumericUpDownMinTime.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonMinDepthPlus_Click(sender As Object, e As EventArgs) Handles ButtonMinDepthPlus.Click
        ' Stepping past the box Maximum wraps to its Minimum instead of stopping. The resulting
        ' ValueChanged may clamp again: with MaxDepth at -30, a wrap down to a lower Minimum ends
        ' at -29.
        If Me.NumericUpDownMinDepth.Value < Me.NumericUpDownMinDepth.Maximum Then
            Me.NumericUpDownMinDepth.Value += 1
        Else
            Me.NumericUpDownMinDepth.Value = Me.NumericUpDownMinDepth.Minimum
        End If

    End Sub

    ''' <summary>
    ''' Stepping below Minimum wraps to Maximum. For MinDepth, a value at the top stays valid, since
    ''' the handler only raises it.
    ''' </summary>
    Private Sub ButtonMinDepthMinus_Click(sender As Object, e As EventArgs) Handles ButtonMinDepthMinus.Click
        If Me.NumericUpDownMinDepth.Value > Me.NumericUpDownMinDepth.Minimum Then
            Me.NumericUpDownMinDepth.Value -= 1
        Else
            Me.NumericUpDownMinDepth.Value = Me.NumericUpDownMinDepth.Maximum
        End If

    End Sub

    ''' <summary>
    ''' Wrapping MaxDepth to its Minimum always passes the depth check. Stepping up may instead be
    ''' pulled back to MinDepth - 1 by the handler.
    ''' </summary>
    Private Sub ButtonMaxDepthPlus_Click(sender As Object, e As EventArgs) Handles ButtonMaxDepthPlus.Click

        If Me.NumericUpDownMaxDepth.Value < Me.NumericUpDownMaxDepth.Maximum Then
            Me.NumericUpDownMaxDepth.Value += 1
        Else
            Me.NumericUpDownMaxDepth.Value = Me.NumericUpDownMaxDepth.Minimum
        End If

    End Sub

    Private Sub ButtonMaxDepthMinus_Click(sender As Object, e As EventArgs) Handles ButtonMaxDepthMinus.Click

        If Me.NumericUpDownMaxDepth.Value > Me.NumericUpDownMaxDepth.Minimum Then
            Me.NumericUpDownMaxDepth.Value -= 1
        Else
            Me.NumericUpDownMaxDepth.Value = Me.NumericUpDownMaxDepth.Maximum
        End If

    End Sub

    ''' <summary>
    ''' A wrap of MaxTime to its Minimum is usually pushed back up to MinTime + 1 by its handler.
    ''' </summary>
    Private Sub ButtonMaxTimePlus_Click(sender As Object, e As EventArgs) Handles ButtonMaxTimePlus.Click

        If Me.NumericUpDownMaxTime.Value < Me.NumericUpDownMaxTime.Maximum Then
            Me.NumericUpDownMaxTime.Value += 1
        Else
            Me.NumericUpDownMaxTime.Value = Me.NumericUpDownMaxTime.Minimum
        End If

    End Sub

    Private Sub ButtonMaxTimeMinus_Click(sender As Object, e As EventArgs) Handles ButtonMaxTimeMinus.Click

        If Me.NumericUpDownMaxTime.Value > Me.NumericUpDownMaxTime.Minimum Then
            Me.NumericUpDownMaxTime.Value -= 1
        Else
            Me.NumericUpDownMaxTime.Value = Me.NumericUpDownMaxTime.Maximum
        End If

    End Sub

    Private Sub ButtonMinTimePlus_Click(sender As Object, e As EventArgs) Handles ButtonMinTimePlus.Click

        If Me.NumericUpDownMinTime.Value < Me.NumericUpDownMinTime.Maximum Then
            Me.NumericUpDownMinTime.Value += 1
        Else
            Me.NumericUpDownMinTime.Value = Me.NumericUpDownMinTime.Minimum
        End If
    End Sub

    ''' <summary>
    ''' A wrap of MinTime to its Maximum is pulled down to MaxTime - 1 by its handler.
    ''' </summary>
    Private Sub ButtonMinTimeMinus_Click(sender As Object, e As EventArgs) Handles ButtonMinTimeMinus.Click

        If Me.NumericUpDownMinTime.Value > Me.NumericUpDownMinTime.Minimum Then
            Me.NumericUpDownMinTime.Value -= 1
        Else
            Me.NumericUpDownMinTime.Value = Me.NumericUpDownMinTime.Maximum
        End If
    End Sub

#End Region

#Region "Sprachdefinition"

    Public Sub Language(ByVal _language As String)
        ' The three named language cases share no strings with the Else branch. Any other value,
        ' including an unknown one, falls through to the Else set. English and Dutch differ only
        ' in the close button and time group texts.
        Select Case _language
            Case My.MyLanguage.English
                Me.ButtonClose.Text = My.MyLanguage.Close_En
                Me.GroupBox1.Text = My.MyLanguage.ChartScaling_Text
                Me.GroupBox2.Text = My.MyLanguage.Time_En
                Me.LabelMinY.Text = My.MyLanguage.LabelMin_Text
                Me.LabelMaxY.Text = My.MyLanguage.LabelMax_Text
                Me.LabelMaxX.Text = My.MyLanguage.LabelMax_Text
                Me.LabelMinX.Text = My.MyLanguage.LabelMin_Text
            Case My.MyLanguage.Dutch
                Me.ButtonClose.Text = My.MyLanguage.Close_Nl
                Me.GroupBox1.Text = My.MyLanguage.ChartScaling_Text
                Me.GroupBox2.Text = My.MyLanguage.Time_Nl
                Me.LabelMinY.Text = My.MyLanguage.LabelMin_Text
                Me.LabelMaxY.Text = My.MyLanguage.LabelMax_Text
                Me.LabelMaxX.Text = My.MyLanguage.LabelMax_Text
                Me.LabelMinX.Text = My.MyLanguage.LabelMin_Text
            Case My.MyLanguage.Swedisch
                Me.ButtonClose.Text = My.MyLanguage.Aja
                Me.GroupBox1.Text = My.MyLanguage.ask_Peil
                Me.GroupBox2.Text = My.MyLanguage.ask_Tijd
                Me.LabelMinY.Text = My.MyLanguage.ask_LabelMin
                Me.LabelMaxY.Text = My.MyLanguage.ask_LabelMax
                Me.LabelMaxX.Text = My.MyLanguage.ask_LabelMax
                Me.LabelMinX.Text = My.MyLanguage.ask_LabelMin
            Case Else
                Me.ButtonClose.Text = My.MyLanguage.Close
                Me.GroupBox1.Text = My.MyLanguage.ChartScaling
                Me.GroupBox2.Text = My.MyLanguage.Time
                Me.LabelMinY.Text = My.MyLanguage.WbCmdText_Depth
                Me.LabelMaxY.Text = My.MyLanguage.WbCmdText_DepthMax
                Me.LabelMaxX.Text = My.MyLanguage.WbCmdText_MinutesMax
                Me.LabelMinX.Text = My.MyLanguage.WbCmdText_Minutes
        End Select
    End Sub

#End Region

#Region "Names the dive page uses for the axis boxes"
    ''' <summary>
    ''' The x/y names hide the crosswise depth mapping: ymax returns MaxDepth, which sets
    ''' AxisY.Minimum, and ymin returns MinDepth, which sets AxisY.Maximum.
    ''' </summary>
    Friend ReadOnly Property NumericUpDownymax As NumericUpDown
        Get
            Return NumericUpDownMaxDepth
        End Get
    End Property
    Friend ReadOnly Property NumericUpDownymin As NumericUpDown
        Get
            Return NumericUpDownMinDepth
        End Get
    End Property
    ''' <summary>
    ''' Time boxes map directly: xmax returns MaxTime and xmin returns MinTime.
    ''' </summary>
    Friend ReadOnly Property NumericUpDownxmax As NumericUpDown
        Get
            Return NumericUpDownMaxTime
        End Get
    End Property
    Friend ReadOnly Property NumericUpDownxmin As NumericUpDown
        Get
            Return NumericUpDownMinTime
        End Get
    End Property
#End Region

End Class
