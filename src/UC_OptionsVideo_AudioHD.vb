Imports NAudio.Wave

''' <summary>
''' The HD cameras' audio option: the PC audio input their sound comes from (read by
''' Module_Video.InitSingleDevice) and the listening button, which works as on UC_OptionsVideo_Audio.
''' </summary>
Public Class UC_OptionsVideo_AudioHD
    Public Sub New()
        InitializeComponent()
        ButtonPreview.Text = ObjGralLng.Ha
        ' Without an audio system the list stays empty and no source is set.
        Try
            For i As Integer = 0 To WaveIn.DeviceCount - 1
                CB_AudioSource.Items.Add(WaveIn.GetCapabilities(i).ProductName)
            Next
            If CB_AudioSource.Items.Count > 0 Then CB_AudioSource.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonPreview_Click(sender As Object, e As EventArgs) Handles ButtonPreview.Click
        Try
            If ButtonPreview.FlatStyle = FlatStyle.Standard Then
                ButtonDesign(ButtonPreview, Color.White, Color.Maroon, FlatStyle.Flat)
                ButtonPreview.Text = ObjGralLng.Hd
                VO_AudioPreviewON(0) = True
                If WaveOut.DeviceCount <> 0 Then
                    videodevice(0).StartAudioPreview()
                Else
                    Dim th As New Threading.Thread(Sub() MessageBox.Show(My.Resources.Module_Video_Audio_1))
                    th.Start()
                End If
            Else
                ButtonDesign(ButtonPreview, Color.Black, Color.Transparent, FlatStyle.Standard)
                ButtonPreview.Text = ObjGralLng.Ha
                VO_AudioPreviewON(0) = False
                videodevice(0).StopAudioPreview()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
