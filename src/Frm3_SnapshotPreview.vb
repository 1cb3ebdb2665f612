' Shows a snapshot image, either as a passed Image or loaded from a file path, together with a
' window title, a message and a seconds countdown, then closes itself. Both constructors set up
' the same state and start a one-second DispatcherTimer whose tick handler counts down and finally
' closes the form.
Imports System.Windows.Threading

Public Class Frm3_SnapshotPreview
    Private Timer As DispatcherTimer
    Private Waiting As Integer
    ''' <summary>
    ''' Keeps the starting count so Waiting can be restored when the countdown finishes.
    ''' </summary>
    Private WaitingRiginal As Integer = 3


    Public Sub New(wndtext As String, lbltext As String, time As Integer, img As Image)
        Me.InitializeComponent()

        Me.WaitingRiginal = time
        Me.Waiting = time

        Me.PictureBox1.Image = img
        Me.Text = wndtext
        Me.LabelSnapshotWindowWillClose.Text = lbltext
        Me.LabelSnapshotTime.Text = Me.Waiting.ToString()

        If Not Me.Timer Is Nothing Then Me.Timer.Stop()

        Me.Timer = New DispatcherTimer()
        AddHandler Me.Timer.Tick, AddressOf Me.Timer_Tick
        Me.Timer.Interval = New TimeSpan(0, 0, 1)
        Me.Timer.Start()
    End Sub

    Public Sub New(wndtext As String, lbltext As String, time As Integer, imgpath As String)
        Me.InitializeComponent()

        Me.WaitingRiginal = time
        Me.Waiting = time

        Me.PictureBox1.ImageLocation = imgpath
        Me.Text = wndtext
        Me.LabelSnapshotWindowWillClose.Text = lbltext
        Me.LabelSnapshotTime.Text = Me.Waiting.ToString()

        If Not Me.Timer Is Nothing Then Me.Timer.Stop()

        Me.Timer = New DispatcherTimer()
        AddHandler Me.Timer.Tick, AddressOf Me.Timer_Tick
        Me.Timer.Interval = New TimeSpan(0, 0, 1)
        Me.Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs)

        ' With time 3 the label shows 3, then 2, 1 and 0 on successive ticks, and the fourth tick
        ' takes the Else branch, so the form closes about four seconds after opening. A time of
        ' zero or less closes it on the first tick.
        If Me.Waiting > 0 Then
            Me.Waiting -= 1
            Me.LabelSnapshotTime.Text = Me.Waiting.ToString()
        Else
            Me.Waiting = Me.WaitingRiginal
            ' The timer is stopped and released before Close so that no further tick runs against
            ' the closing form.
            Me.Timer.Stop()
            Me.Timer = Nothing
            Me.Close()
            GC.Collect()
        End If
    End Sub
End Class
