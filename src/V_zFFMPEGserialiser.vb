''' <summary>
''' Collects input and output settings and turns them into an ffmpeg argument string. GetArguments
''' always adds the video input. It adds an audio input and audio options only when an audio path is
''' set. With a stream destination it adds stream mapping, and it switches to the tee form when a
''' file output is also set. A file output adds slice options, and its path separators are rewritten
''' in the FileOutputPath field itself. GetHDArguments builds only quoted input, fixed HD options
''' and quoted output.
''' </summary>
Public Class V_zFFMPEGserialiser
    Public InputAudioPath As String
    Public InputVideoPath As String
    Public udptimout As Integer = 1500
    Public FileOutputPath As String
    Public FileOutputFrameRate As Single
    Public FileOutputSlice As Integer
    Public OnlineOutputVBR As Integer
    Public OnlineOutputWidth As Integer
    Public OnlineOutputHeight As Integer
    Public OnlineOutputFrameRate As Single
    Public OnlineOutputSoundFreq As Long
    Public OnlineOutputDestination As String
    'Parsing function
    Public Function GetArguments() As String
        Dim b As New System.Text.StringBuilder
        b.Append(AppText.FfmpegInputStart)

        b.Append(InputVideoPath & AppText.FfmpegPathEnd)
        ' The same non-empty audio test gates both the second input and the audio options below.
        b.Append(IIf(InputAudioPath IsNot Nothing AndAlso InputAudioPath <> AppText.EmptyText, AppText.FfmpegAudioInputStart & InputAudioPath & AppText.FfmpegPathEnd, AppText.EmptyText))
        b.Append(AppText.FfmpegInputsEnd)

        If InputAudioPath IsNot Nothing AndAlso InputAudioPath <> AppText.EmptyText Then
            b.Append(AppText.FfmpegAudioOption1)
            b.Append(AppText.FfmpegAudioOption2)
            b.Append(AppText.FfmpegAudioOption3)
        End If

        If OnlineOutputDestination IsNot Nothing AndAlso OnlineOutputDestination <> AppText.EmptyText Then
            b.Append(AppText.FfmpegStreamStart)
            ' When a file output also exists, the tee mapping and target form are used. Otherwise
            ' the destination is quoted as a plain stream output.
            b.Append(IIf(FileOutputPath IsNot Nothing AndAlso FileOutputPath <> AppText.EmptyText, AppText.FfmpegTeeVideoMap, AppText.FfmpegStreamVideoMap))
            b.Append(IIf(FileOutputPath IsNot Nothing AndAlso FileOutputPath <> AppText.EmptyText, AppText.FfmpegTeeTargetStart & OnlineOutputDestination & AppText.FfmpegTeeTargetEnd, AppText.PathQuote & OnlineOutputDestination & AppText.PathQuote))
        End If


        If FileOutputPath IsNot Nothing And FileOutputPath <> AppText.EmptyText Then
            ' The field itself is overwritten, so later reads of FileOutputPath see the converted
            ' separators.
            FileOutputPath = FileOutputPath.Replace(AppText.PathSeparator, AppText.FfmpegPathSeparator)
            ' The slice syntax depends on whether the file is a tee branch of a stream or a plain
            ' file output.
            b.Append(IIf(OnlineOutputDestination IsNot Nothing AndAlso OnlineOutputDestination <> AppText.EmptyText, AppText.FfmpegTeeSliceStart & FileOutputSlice.ToString & AppText.FfmpegTeeSliceEnd, AppText.FfmpegFileSliceStart & FileOutputSlice.ToString & AppText.FfmpegFileSliceEnd))
            b.Append(FileOutputPath & AppText.PathQuote)
        End If

        Return b.ToString

    End Function

    ''' <summary>
    ''' Uses only InputVideoPath and FileOutputPath. The audio, stream and slice settings are not
    ''' read here.
    ''' </summary>
    Public Function GetHDArguments() As String
        Dim b As New System.Text.StringBuilder
        b.Append(AppText.FfmpegHDInputStart)
        b.Append(AppText.PathQuote & InputVideoPath & AppText.PathQuote)
        b.Append(AppText.FfmpegHDOutputOptions)

        b.Append(AppText.PathQuote & FileOutputPath & AppText.PathQuote)
        Return b.ToString


    End Function
End Class
