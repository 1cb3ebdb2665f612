Partial Class Frm1_Main
    Inherits System.Windows.Forms.Form

    Private ClosingConfirmed As Boolean

#Region "Form Closing"
    ''' <summary>
    ''' Yes saves user and system settings before shutting down, No shuts down without saving, and
    ''' any other reply keeps the window open.
    ''' </summary>
    Private Async Sub Frm1_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ClosingConfirmed Then Return
        Dim Reply As Windows.Forms.DialogResult = MessageBox.Show(Message4QuitWithoutSave, Warning, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If Reply = Windows.Forms.DialogResult.Yes Then
            SaveUserInfo()
            SaveSystemInfo()
            CloseDevices()
            e.Cancel = True
            Await Task.Delay(1)
            ' A failure closing the gas ports is ignored so the application still quits.
            Try
                Await UC_Gas.ClosePorts()
            Catch ex As Exception
            End Try
            ClosingConfirmed = True
            QuitApplication()
        ElseIf Reply = Windows.Forms.DialogResult.No Then
            CloseDevices()
            e.Cancel = True
            Await Task.Delay(1)
            Try
                Await UC_Gas.ClosePorts()
            Catch ex As Exception
            End Try
            ClosingConfirmed = True
            QuitApplication()
        Else
            ' Cancel is set before any Await, because after an Await the closing event has already
            ' returned.
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' The project-selection window is the application's main form and is only hidden while this
    ''' window runs: FinalizeClosing logs the closing and disposes it, which ends the program.
    ''' </summary>
    Private Sub QuitApplication()
        FinalizeClosing()
        Application.ExitThread()
    End Sub
#End Region

End Class
