' Toggles live audio preview for one video device, chosen by devID, from a single button whose
' FlatStyle doubles as the on/off state. It keeps the shared VO_AudioPreviewON flag in step with
' that device's preview.
Imports NAudio.Wave

Public Class UC_OptionsVideo_Audio
    Public devID As Integer
    Private Sub B_AudioPreview_Click(sender As Object, e As EventArgs) Handles B_AudioPreview.Click
        Try
            ' FlatStyle.Standard means preview is off, so this click turns it on; any other style
            ' turns it off.
            If B_AudioPreview.FlatStyle = FlatStyle.Standard Then
                ButtonDesign(B_AudioPreview, Color.White, Color.Maroon, FlatStyle.Flat)
                B_AudioPreview.Text = My.Resources.Txt_Stop
                VO_AudioPreviewON(devID) = True
                ' With no NAudio output device, preview is not started, and the warning runs on
                ' its own thread so the handler returns without waiting for the dialog.
                If WaveOut.DeviceCount <> 0 Then
                    videodevice(devID).StartAudioPreview()
                Else
                    Dim ts As New Threading.ThreadStart(Sub() MessageBox.Show(My.Resources.Module_Video_Audio_1))
                    Dim th As New Threading.Thread(ts)
                    th.Start()
                End If
            Else
                ButtonDesign(B_AudioPreview, Color.Black, Color.Transparent, FlatStyle.Standard)
                B_AudioPreview.Text = My.Resources.Txt_Start
                VO_AudioPreviewON(devID) = False
                videodevice(devID).StopAudioPreview()
            End If
        Catch ex As Exception
            ' On any failure the button and flag go back to the off state, so the next click tries
            ' to start again.
            ButtonDesign(B_AudioPreview, Color.Black, Color.Transparent, FlatStyle.Standard)
            B_AudioPreview.Text = My.Resources.Txt_Start
            VO_AudioPreviewON(devID) = False
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The names the options page uses for the number label and the preview button.
    ''' </summary>
    Friend ReadOnly Property GroupBoxCamera As Label
        Get
            Return Lb_AudioNbr
        End Get
    End Property
    Friend ReadOnly Property ButtonAudioMuteOnOff As Button
        Get
            Return B_AudioPreview
        End Get
    End Property
End Class
