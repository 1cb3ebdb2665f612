''' <summary>
''' Runs one countdown timer and two independent stopwatches for one video page, all driven by two
''' form timers. The countdown reads hours, minutes and seconds from three two-digit boxes, which
''' the Reset button turns into a count of seconds before the boxes lock. TimerCD then takes one off
''' that count on each tick and writes it back into the boxes. Once fewer than ten remain, each tick
''' plays a sound and flashes this form's start button, the page's submenu button and the main
''' window's alarm displays. TimerSW recomputes both stopwatch displays from stored start and pause
''' moments. Each button's Text or FlatStyle is the running state, so the handlers read it instead
''' of a separate flag.
''' </summary>
Public Class Frm3_Timer
    ''' <summary>
    ''' Index of this page's entry, passed to ShowAlarmSub and used to pick the name from
    ''' pagesnametcvideo; it must match an existing video page.
    ''' </summary>
    Public divernbr As Byte = 0

    ''' <summary>
    ''' Set by SetParent; every alarm routine touches _page.ButtonSubMenu, so SetParent has to run
    ''' before the countdown can reach its alarm.
    ''' </summary>
    Dim _page As UC_VideoPage


    'Tijd opslag
    Dim TimeButtonPrsd(1) As Date
    Dim TimeButtonRelsd(1) As Date
    ''' <summary>
    ''' TimeSpanPause is the total stopped time so far, subtracted from the elapsed time on every
    ''' tick; TimeSpanPauseSaved is reset together with it.
    ''' </summary>
    Dim TimeSpanPause(1) As TimeSpan
    Dim TimeSpanPauseSaved(1) As TimeSpan

    'Timer uitvoer
    Dim CountDownTime As Integer
    Dim CountDownInputSec As Integer

    ''' <summary>
    ''' Becomes True while the countdown runs with fewer than ten left, and stays True until
    ''' CDTimerBtnAlarmOff or a failed alarm call clears it.
    ''' </summary>
    Private AlarmOn As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Must be called with the owning page before the countdown reaches its alarm.
    ''' </summary>
    Public Sub SetParent(page As UC_VideoPage)
        _page = page
    End Sub

    'ALARM
    '-----------------------------------------------------------------------------------------------------
    Private Sub CDTimerBtnAlarmOn()
        ' Called once per TimerCD tick while AlarmOn is set. Each call plays the sound again and
        ' swaps the colour, so the buttons flash at the tick rate.
        Try
            'Alarm geluid
            My.Computer.Audio.Play(My.Resources.SoundAlarm, AudioPlayMode.Background)

            'Knop flash
            If ButtonCountdownStart.BackColor = Color.Red Then
                ' A running start button is Maroon, so the first alarm tick takes the Else branch
                ' and turns it Red. The next tick turns it DarkOrange, the one after that Red
                ' again, and so on.
                ButtonCountdownStart.BackColor = Color.DarkOrange
                _page.ButtonSubMenu.BackColor = Color.DarkOrange
                'Alarm melding
                WindowMain.ShowAlarmMain(1, WindowMain.pagesnametcgeneral(1), "Timer", System.Windows.Media.Brushes.DarkOrange)
                ' The main-window alert and the per-page alert always get the same brush as the
                ' two buttons, so all four flash together.
                WindowMain.ShowAlarmSub(1, divernbr, WindowMain.pagesnametcvideo(divernbr), System.Windows.Media.Brushes.DarkOrange)
            Else
                ButtonCountdownStart.BackColor = Color.Red
                _page.ButtonSubMenu.BackColor = Color.Red
                'Alarm melding
                WindowMain.ShowAlarmMain(1, WindowMain.pagesnametcgeneral(1), "Timer", System.Windows.Media.Brushes.Red)
                WindowMain.ShowAlarmSub(1, divernbr, WindowMain.pagesnametcvideo(divernbr), System.Windows.Media.Brushes.Red)
            End If
        Catch ex As Exception
            'Alarm signaal resetten
            AlarmOn = False
            ' If any alarm step fails, the alarm is cleared the same way CDTimerBtnAlarmOff clears
            ' it, so no half-coloured state is left behind.
            SharedSub.ButtonDesign(_page.ButtonSubMenu, Color.Black, Color.Transparent, FlatStyle.Standard)
            'Alarm melding
            WindowMain.ShowAlarmMain(1, WindowMain.pagesnametcgeneral(1), "Timer", System.Windows.Media.Brushes.Transparent)
            WindowMain.ShowAlarmSub(1, divernbr, WindowMain.pagesnametcvideo(divernbr), System.Windows.Media.Brushes.Transparent)
        End Try
    End Sub

    Private Sub CDTimerBtnAlarmOff()
        ' Clears the flag, restores the submenu button and blanks both alarm displays with a
        ' transparent brush. The start button's own colour is left to the caller.
        Try
            'Alarm signaal resetten
            AlarmOn = False
            SharedSub.ButtonDesign(_page.ButtonSubMenu, Color.Black, Color.Transparent, FlatStyle.Standard)
            'Alarm melding
            WindowMain.ShowAlarmMain(1, WindowMain.pagesnametcgeneral(1), "Timer", System.Windows.Media.Brushes.Transparent)
            WindowMain.ShowAlarmSub(1, divernbr, WindowMain.pagesnametcvideo(divernbr), System.Windows.Media.Brushes.Transparent)
        Catch ex As Exception
        End Try
    End Sub

    'Timer 2 Countdown
    '-----------------------------------------------------------------------------------------------------
    Private Sub ButtonCountdownStart_Click(sender As Object, e As EventArgs) Handles ButtonCountdownStart.Click
        ' The button text is the state. "Start" means idle or paused, so a press starts TimerCD,
        ' and "Stop" means running, so a press pauses it. CountDownTime is not touched, so a later
        ' Start resumes from where it paused.
        Try
            If ButtonCountdownStart.Text = "Start" Then 'Voorwaarde start
                ButtonCountdownStart.Text = "Stop"
                SharedSub.ButtonDesign(ButtonCountdownStart, Color.White, Color.Maroon, FlatStyle.Flat) 'start button wordt rood
                ButtonCountdownReset.FlatStyle = FlatStyle.Flat
                ' Reset stays disabled while the countdown runs, so the stored count cannot be
                ' replaced mid-run.
                ButtonCountdownReset.Enabled = False 'reset button uitzetten
                TimerCD.Start()
            Else ' stop (time is paused)
                ButtonCountdownStart.Text = "Start"
                SharedSub.ButtonDesign(ButtonCountdownStart, Color.Black, Color.Transparent, FlatStyle.Standard)
                ButtonCountdownReset.FlatStyle = FlatStyle.Standard
                ButtonCountdownReset.Enabled = True
                ' Pausing also silences a running alarm. If the count is already below ten, the
                ' first tick after a restart raises it again.
                CDTimerBtnAlarmOff()
                TimerCD.Stop()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works in two modes chosen by its own text. "Reset" accepts the typed time and locks the
    ''' boxes. "Clear" unlocks them and shows the last accepted time again.
    ''' </summary>
    Private Sub ButtonCountdownReset_Click(sender As Object, e As EventArgs) Handles ButtonCountdownReset.Click
        If ButtonCountdownReset.Text = "Reset" Then 'Voorwaarde start and reset value
            ' A box that holds the stopwatch reset text is treated as 00 so the conversion below
            ' can parse it.
            If TextBoxCountdownTime0.Text = "00:00:00.250" Then
                TextBoxCountdownTime0.Text = "00"
            End If
            If TextBoxCountdownTime1.Text = "00:00:00.250" Then
                TextBoxCountdownTime1.Text = "00"
            End If
            If TextBoxCountdownTime2.Text = "00:00:00.250" Then
                TextBoxCountdownTime2.Text = "00"
            End If
            Try
                ' For example, 01, 30 and 05 give 3600 + 1800 + 5 = 5405. An empty or non-numeric
                ' box makes Convert.ToInt32 throw, and the catch sets all three boxes to 00.
                Dim tempsec As Integer = Convert.ToInt32(TextBoxCountdownTime0.Text) * 3600 + Convert.ToInt32(TextBoxCountdownTime1.Text) * 60 + Convert.ToInt32(TextBoxCountdownTime2.Text)
                ' A total of zero changes nothing, so Start stays disabled until a positive time
                ' has been accepted.
                If tempsec > 0 Then
                    CountDownTime = tempsec
                    CountDownInputSec = tempsec
                    ButtonCountdownReset.Text = "Clear"
                    ButtonCountdownStart.Enabled = True
                    ButtonCountdownStart.FlatStyle = FlatStyle.Standard
                    TextBoxCountdownTime0.Enabled = False
                    TextBoxCountdownTime1.Enabled = False
                    TextBoxCountdownTime2.Enabled = False
                End If

            Catch
                TextBoxCountdownTime0.Text = "00"
                TextBoxCountdownTime1.Text = "00"
                TextBoxCountdownTime2.Text = "00"
            End Try
        Else
            'reset value
            Try
                ButtonCountdownReset.Text = "Reset"
                ButtonCountdownStart.FlatStyle = FlatStyle.Flat
                ButtonCountdownStart.Enabled = False
                TextBoxCountdownTime0.Enabled = True
                TextBoxCountdownTime1.Enabled = True
                TextBoxCountdownTime2.Enabled = True
                ' Splits CountDownInputSec back into hours, minutes and seconds. With 5405 this
                ' gives Int(1.50) = 1 shown as "01", then Int(1805 / 60) = 30, then 5405 − 1800 −
                ' 3600 = 5 shown as "05".
                Dim minsec As Integer = Int(CountDownInputSec / 3600)
                If minsec < 10 Then
                    TextBoxCountdownTime0.Text = "0" + minsec.ToString
                Else
                    ' Values of ten or more are assigned as plain Integers and become their digits
                    ' through implicit conversion, so 100 hours or more shows three digits.
                    TextBoxCountdownTime0.Text = minsec
                End If
                ' Reads the hours back from the box just written, so the three boxes must be
                ' filled in this order.
                minsec = Int((CountDownInputSec - (Convert.ToInt32(TextBoxCountdownTime0.Text) * 3600)) / 60)
                If minsec < 10 Then
                    TextBoxCountdownTime1.Text = "0" + minsec.ToString
                Else
                    TextBoxCountdownTime1.Text = minsec
                End If
                minsec = CountDownInputSec - (Convert.ToInt32(TextBoxCountdownTime1.Text) * 60) - (Convert.ToInt32(TextBoxCountdownTime0.Text) * 3600)
                If minsec < 10 Then
                    TextBoxCountdownTime2.Text = "0" + minsec.ToString
                Else
                    TextBoxCountdownTime2.Text = minsec
                End If
            Catch
                TextBoxCountdownTime0.Text = "00"
                TextBoxCountdownTime1.Text = "00"
                TextBoxCountdownTime2.Text = "00"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Counts only while the start button reads "Stop". Each tick takes one from the count and
    ''' redraws the boxes with the same split as Clear. At zero the count stays at zero and the
    ''' boxes are left alone.
    ''' </summary>
    Private Sub TimerCD_Tick(sender As Object, e As EventArgs) Handles TimerCD.Tick
        Try
            If ButtonCountdownStart.Text = "Stop" Then
                If CountDownTime > 0 Then
                    CountDownTime -= 1 ' remove 1 second from countdown time
                    Dim minsec As Integer = Int(CountDownTime / 3600)
                    If minsec < 10 Then
                        TextBoxCountdownTime0.Text = "0" + minsec.ToString
                    Else
                        TextBoxCountdownTime0.Text = minsec
                    End If
                    minsec = Int((CountDownTime - (Convert.ToInt32(TextBoxCountdownTime0.Text) * 3600)) / 60)
                    If minsec < 10 Then
                        TextBoxCountdownTime1.Text = "0" + minsec.ToString
                    Else
                        TextBoxCountdownTime1.Text = minsec
                    End If
                    minsec = CountDownTime - (Convert.ToInt32(TextBoxCountdownTime1.Text) * 60) - (Convert.ToInt32(TextBoxCountdownTime0.Text) * 3600)
                    If minsec < 10 Then
                        TextBoxCountdownTime2.Text = "0" + minsec.ToString
                    Else
                        TextBoxCountdownTime2.Text = minsec
                    End If
                End If
                ' Checked after the decrement. Starting from 12, ticks leave 11, 10 and then 9,
                ' and that third tick raises the alarm. A start value under ten raises it on the
                ' first tick. The alarm keeps sounding at zero until Stop is pressed.
                If CountDownTime < 10 Then
                    AlarmOn = True
                End If
            End If

            If AlarmOn Then
                CDTimerBtnAlarmOn()
            End If
        Catch ex As Exception
            ' Any failure stops the countdown and puts the idle look back with zeroed boxes.
            ' CountDownTime itself keeps its value.
            ButtonCountdownStart.Text = "Start"
            SharedSub.ButtonDesign(ButtonCountdownStart, Color.Black, Color.Transparent, FlatStyle.Standard)
            ButtonCountdownReset.FlatStyle = FlatStyle.Standard
            ButtonCountdownReset.Enabled = True
            TextBoxCountdownTime0.Text = "00"
            TextBoxCountdownTime1.Text = "00"
            TextBoxCountdownTime2.Text = "00"

            Try
                TimerCD.Stop()
                CDTimerBtnAlarmOff()
            Catch
            End Try
        End Try
    End Sub

    'Timer 1 Stopwatches
    '-----------------------------------------------------------------------------------------------------
    Private Sub StopwatchBtnEdit(sender As Object, e As EventArgs) Handles ButtonStopwatchStart00.Click, ButtonStopwatchStart01.Click
        ' Both start buttons share this handler, and the sender picks the slot. FlatStyle Standard
        ' means stopped and Flat means running, because ButtonDesign sets Flat on start.
        Dim TextBoxSW() As TextBox = {TextBoxStopwatchTime00, TextBoxStopwatchTime01}
        Dim StpWtchInt As Integer
        If sender Is ButtonStopwatchStart00 Then
            StpWtchInt = 0
        Else
            StpWtchInt = 1
        End If

        Try
            ' The sender is an untyped Object, so FlatStyle, Text and the ButtonDesign argument
            ' are resolved at run time.
            If sender.FlatStyle = FlatStyle.Standard Then 'Start
                sender.Text = "Stop"
                SharedSub.ButtonDesign(sender, Color.White, Color.Maroon, FlatStyle.Flat)
                ' A box still showing the reset text means a fresh start: both moments become now
                ' and the pause total stays as Reset left it.
                If TextBoxSW(StpWtchInt).Text = "00:00:00.250" Then
                    TimeButtonPrsd(StpWtchInt) = Now() 'TimeButtonPrsdmoment opgeslagen
                    TimeButtonRelsd(StpWtchInt) = Now() 'TimeButtonRelsdmoment opgeslagen
                Else
                    ' Adds the length of the pause that is now ending. Started at 10:00:00,
                    ' stopped at 10:00:20 and resumed at 10:00:50, the pause grows by 30 s. At
                    ' 10:01:00 the tick then shows 60 − 30 = 30 s.
                    TimeSpanPause(StpWtchInt) = TimeSpanPause(StpWtchInt) + Now().Subtract(TimeButtonRelsd(StpWtchInt)) 'Door timespen lengte er aan toe te voegen, tijd verschil op gelijkblijvende tijd gelijktrekken
                End If
            Else 'Stop
                sender.Text = "Start"
                SharedSub.ButtonDesign(sender, Color.Black, Color.Transparent, FlatStyle.Standard)
                ' Marks the start of a pause, which the next resume measures from.
                TimeButtonRelsd(StpWtchInt) = Now()
            End If
        Catch
            ' On failure this stopwatch goes back to its fresh state: reset text, idle button,
            ' both moments now and the pause totals zeroed.
            TextBoxSW(StpWtchInt).Text = "00:00:00.250"
            sender.Text = "Start"
            SharedSub.ButtonDesign(sender, Color.Black, Color.Transparent, FlatStyle.Standard)
            TimeButtonRelsd(StpWtchInt) = Now()
            TimeButtonPrsd(StpWtchInt) = Now()
            TimeSpanPause(StpWtchInt) = Now().Subtract(Now())
            TimeSpanPauseSaved(StpWtchInt) = TimeSpanPause(StpWtchInt)
        End Try
    End Sub

    ''' <summary>
    ''' Works whether the stopwatch runs or not. While running it counts on from zero, because the
    ''' start moment becomes now. While stopped, the reset text makes the next start a fresh one.
    ''' TimeButtonRelsd is left as it was.
    ''' </summary>
    Private Sub StopwatchBtnReset(sender As Object, e As EventArgs) Handles ButtonStopwatchReset00.Click, ButtonStopwatchReset01.Click
        Try
            Dim TextBoxSW() As TextBox = {TextBoxStopwatchTime00, TextBoxStopwatchTime01}
            Dim StpWtchInt As Integer
            If sender Is ButtonStopwatchReset00 Then
                StpWtchInt = 0
            Else
                StpWtchInt = 1
            End If

            TextBoxSW(StpWtchInt).Text = "00:00:00.250"
            TimeButtonPrsd(StpWtchInt) = Now()
            ' Subtracting two back-to-back Now() readings gives a span of zero or within clock
            ' resolution of it, used here as an empty pause total.
            TimeSpanPause(StpWtchInt) = Now().Subtract(Now())
            TimeSpanPauseSaved(StpWtchInt) = TimeSpanPause(StpWtchInt)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each stopwatch has its own Try, so a failure in one resets only that one and the other still
    ''' updates on this tick.
    ''' </summary>
    Private Sub TimerSW_Tick(sender As Object, e As EventArgs) Handles TimerSW.Tick
        Dim TimeSpanCalc(2) As TimeSpan
        Dim TimeString As String

        Try
            If ButtonStopwatchStart00.FlatStyle = FlatStyle.Flat Then
                ' Displayed time is the time since the start minus all completed pauses, so the
                ' running time shown excludes stopped periods.
                TimeSpanCalc(0) = Now().Subtract(TimeButtonPrsd(0)) - TimeSpanPause(0)
                TimeString = TimeSpanCalc(0).ToString
                ' TimeSpan.ToString appends a dot and seven fraction digits. Removing the last
                ' eight characters keeps whole seconds, so 1 min 5.25 s, "00:01:05.2500000", shows
                ' as "00:01:05".
                TextBoxStopwatchTime00.Text = TimeString.Remove(TimeString.Length - 8)
            Else
                ' While stopped, this keeps the length of the pause in progress up to date. A
                ' resume measures the pause itself from TimeButtonRelsd.
                TimeSpanPauseSaved(0) = Now().Subtract(TimeButtonRelsd(0))
            End If
        Catch
            ' Same fresh-state reset as the start handler's catch, but for stopwatch 00 only.
            TextBoxStopwatchTime00.Text = "00:00:00.250"
            ButtonStopwatchStart00.Text = "Start"
            SharedSub.ButtonDesign(ButtonStopwatchStart00, Color.Black, Color.Transparent, FlatStyle.Standard)
            TimeButtonRelsd(0) = Now()
            TimeButtonPrsd(0) = Now()
            TimeSpanPause(0) = Now().Subtract(Now())
            TimeSpanPauseSaved(0) = TimeSpanPause(0)
        End Try

        Try
            ' Same calculation and display trim as stopwatch 00, using slot 1.
            If ButtonStopwatchStart01.FlatStyle = FlatStyle.Flat Then
                TimeSpanCalc(1) = Now().Subtract(TimeButtonPrsd(1)) - TimeSpanPause(1)
                TimeString = TimeSpanCalc(1).ToString
                TextBoxStopwatchTime01.Text = TimeString.Remove(TimeString.Length - 8)
            Else
                TimeSpanPauseSaved(1) = Now().Subtract(TimeButtonRelsd(1))
            End If
        Catch
            ' Resets stopwatch 01 only, leaving 00 running.
            TextBoxStopwatchTime01.Text = "00:00:00.250"
            ButtonStopwatchStart01.Text = "Start"
            SharedSub.ButtonDesign(ButtonStopwatchStart01, Color.Black, Color.Transparent, FlatStyle.Standard)
            TimeButtonRelsd(1) = Now()
            TimeButtonPrsd(1) = Now()
            TimeSpanPause(1) = Now().Subtract(Now())
            TimeSpanPauseSaved(1) = TimeSpanPause(1)
        End Try
    End Sub

    'Toetsenbord
    '-----------------------------------------------------------------------------------------------------
    Private Sub TextBoxCountdownTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCountdownTime0.KeyPress, TextBoxCountdownTime1.KeyPress, TextBoxCountdownTime2.KeyPress
        ' Swallows every key character outside '0' to '9'. Control characters such as Backspace
        ' fall below '0' and are swallowed too.
        If Asc(e.KeyChar) < Asc("0") Or Asc(e.KeyChar) > Asc("9") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' With the caret after the first digit, Right jumps to the start of the minutes box, so the
    ''' three boxes act as one field.
    ''' </summary>
    Private Sub TextBoxCountdownTime_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxCountdownTime0.KeyDown
        Try
            If e.KeyCode = Keys.Right Then
                If TextBoxCountdownTime0.SelectionStart = 1 Then
                    TextBoxCountdownTime1.Focus()
                    TextBoxCountdownTime1.Select(0, 0)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Right after the first digit moves on to seconds. Left at the start moves back to hours, with
    ''' the caret after its first digit.
    ''' </summary>
    Private Sub TextBoxCountdownTime1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxCountdownTime1.KeyDown
        Try
            If e.KeyCode = Keys.Right Then
                If TextBoxCountdownTime1.SelectionStart = 1 Then
                    TextBoxCountdownTime2.Focus()
                    TextBoxCountdownTime2.Select(0, 0)
                End If
            ElseIf e.KeyCode = Keys.Left Then
                If TextBoxCountdownTime1.SelectionStart = 0 Then
                    TextBoxCountdownTime0.Focus()
                    TextBoxCountdownTime0.Select(1, 0)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Seconds is the last box, so Right after its first digit keeps focus here and sends the caret
    ''' back to its start.
    ''' </summary>
    Private Sub TextBoxCountdownTime2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxCountdownTime2.KeyDown
        Try
            If e.KeyCode = Keys.Right Then
                If TextBoxCountdownTime2.SelectionStart = 1 Then
                    TextBoxCountdownTime2.Focus()
                    TextBoxCountdownTime2.Select(0, 0)
                End If
            ElseIf e.KeyCode = Keys.Left Then
                If TextBoxCountdownTime2.SelectionStart = 0 Then
                    TextBoxCountdownTime1.Focus()
                    TextBoxCountdownTime1.Select(1, 0)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gives the hours box overwrite typing, and only while the countdown is idle, so tick updates
    ''' are not altered. In "00" with the caret at 0, typing 5 gives "500" with the caret at 1, and
    ''' removing the next character leaves "50". Typing 7 then gives "570" with the caret at 2,
    ''' leaving "57" and moving to minutes.
    ''' </summary>
    Private Sub TextBoxCountdownTime0_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCountdownTime0.TextChanged
        Try
            If ButtonCountdownStart.Text = "Start" Then
                Dim textpos As Integer = TextBoxCountdownTime0.SelectionStart
                If textpos = 1 Then
                    TextBoxCountdownTime0.Text = TextBoxCountdownTime0.Text.Remove(textpos, 1)
                    TextBoxCountdownTime0.Select(textpos, 0)
                End If
                If textpos = 2 Then
                    ' When a deletion leaves fewer characters than the index, Remove throws, and
                    ' the catch sets the box to 00.
                    TextBoxCountdownTime0.Text = TextBoxCountdownTime0.Text.Remove(textpos, 1)
                    TextBoxCountdownTime1.Focus()
                    TextBoxCountdownTime1.Select(0, 0)
                End If
            End If
        Catch
            TextBoxCountdownTime0.Text = "00"
        End Try
    End Sub

    ''' <summary>
    ''' Same overwrite rule as the hours box. The second digit hands focus to the seconds box.
    ''' </summary>
    Private Sub TextBoxCountdownTime1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCountdownTime1.TextChanged
        Try
            If ButtonCountdownStart.Text = "Start" Then
                Dim textpos As Integer = TextBoxCountdownTime1.SelectionStart
                If textpos = 1 Then
                    TextBoxCountdownTime1.Text = TextBoxCountdownTime1.Text.Remove(1, 1)
                    TextBoxCountdownTime1.Select(textpos, 0)
                End If
                If textpos = 2 Then
                    TextBoxCountdownTime1.Text = TextBoxCountdownTime1.Text.Remove(2, 1)
                    TextBoxCountdownTime2.Focus()
                    TextBoxCountdownTime2.Select(0, 0)
                End If
            End If
        Catch
            TextBoxCountdownTime1.Text = "00"
        End Try
    End Sub

    ''' <summary>
    ''' Same overwrite rule, but the second digit keeps focus in this last box with the caret after
    ''' the first digit.
    ''' </summary>
    Private Sub TextBoxCountdownTime2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCountdownTime2.TextChanged
        Try
            If ButtonCountdownStart.Text = "Start" Then
                Dim textpos As Integer = TextBoxCountdownTime2.SelectionStart
                If textpos = 1 Then
                    TextBoxCountdownTime2.Text = TextBoxCountdownTime2.Text.Remove(textpos, 1)
                    TextBoxCountdownTime2.Select(textpos, 0)
                End If
                If textpos = 2 Then
                    TextBoxCountdownTime2.Text = TextBoxCountdownTime2.Text.Remove(textpos, 1)
                    TextBoxCountdownTime2.Select(1, 0)
                End If
            End If
        Catch
            TextBoxCountdownTime2.Text = "00"
        End Try
    End Sub

    ''' <summary>
    ''' A click on any of the three boxes cuts a two-character selection down to one character.
    ''' </summary>
    Private Sub TextBoxCountdownTime_Click(sender As Object, e As EventArgs) Handles TextBoxCountdownTime0.Click, TextBoxCountdownTime1.Click, TextBoxCountdownTime2.Click
        Try
            If sender.SelectionLength = 2 Then
                sender.SelectionLength = 1
            End If
        Catch
        End Try
    End Sub

    Private Sub TextBoxCountdownTime_DoubleClick(sender As Object, e As EventArgs) Handles TextBoxCountdownTime0.DoubleClick, TextBoxCountdownTime1.DoubleClick, TextBoxCountdownTime2.DoubleClick
        Try
            sender.SelectAll(0, 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Starts drag selection; the MouseMove handler acts only while this flag is set.
    ''' </summary>
    Private Sub TextBoxCountdownTime_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBoxCountdownTime0.MouseDown, TextBoxCountdownTime1.MouseDown, TextBoxCountdownTime2.MouseDown
        DoselectCDtime = True
    End Sub

    Dim DoselectCDtime As Boolean = False
    ''' <summary>
    ''' While the mouse is held, the selection is stretched to the length of the hours box's text,
    ''' whichever box is being dragged.
    ''' </summary>
    Private Sub TextBoxCountdownTime0_MouseMove(sender As Object, e As MouseEventArgs) Handles TextBoxCountdownTime0.MouseMove, TextBoxCountdownTime1.MouseMove, TextBoxCountdownTime2.MouseMove
        Try
            If DoselectCDtime Then
                sender.SelectionLength = TextBoxCountdownTime0.TextLength
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Ends the drag and cuts a full two-character selection down to one, the same as a click does.
    ''' </summary>
    Private Sub TextBoxCountdownTime_MouseUp(sender As Object, e As MouseEventArgs) Handles TextBoxCountdownTime0.MouseUp, TextBoxCountdownTime1.MouseUp, TextBoxCountdownTime2.MouseUp
        Try
            DoselectCDtime = False
            If sender.SelectionLength = 2 Then
                sender.SelectionLength = 1
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A second handler on the same Click events; it opens the on-screen keyboard when the user
    ''' setting asks for it.
    ''' </summary>
    Private Sub GeneralSettings_Click(sender As Object, e As EventArgs) Handles TextBoxCountdownTime0.Click, TextBoxCountdownTime1.Click, TextBoxCountdownTime2.Click
        Try
            If MainSettings.ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled and the form only hides, so the same instance, with its running timers
    ''' and stored times, shows again when reopened.
    ''' </summary>
    Private Sub Frm3_Timer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        e.Cancel = True
        Me.Hide()
    End Sub

#Region "Names used for the main form, the settings and the stopwatch timer"
    ''' <summary>
    ''' The default instance of the main form, which draws the alarm displays.
    ''' </summary>
    Private ReadOnly Property WindowMain As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property

    Private ReadOnly Property MainSettings As My.MySettings
        Get
            Return My.Settings
        End Get
    End Property

    ''' <summary>
    ''' The video page starts the stopwatch timer under this name.
    ''' </summary>
    Friend ReadOnly Property Timer1 As Windows.Forms.Timer
        Get
            ' Exposes TimerSW, so starting Timer1 from outside runs the stopwatch updates here.
            Return TimerSW
        End Get
    End Property

    ''' <summary>
    ''' Captioned by the video page; they have no place in this window's layout.
    ''' </summary>
    Friend GroupBoxFilter, GroupBoxCommun As New Windows.Forms.GroupBox
    Friend MaskedTextBoxFilterInst As New Windows.Forms.MaskedTextBox
    Friend ButtonCommComment As New Windows.Forms.Button
#End Region

End Class
