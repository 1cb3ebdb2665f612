''' <summary>
''' The program's own Strings table (SD camera texts, ffmpeg process, pre-dive sheet items). Being
''' declared in the root namespace it hides Microsoft.VisualBasic.Strings for the qualified name
''' Strings.X, so the VB function called through that name (Split) is handed on here.
''' </summary>
Public Class Strings
    ' Initial OSD text, and the text that places the second OSD slot aside.
    Public Shared ReadOnly Property DATE_TIME As String = "Date/Time"
    ' The OSD text with no name in it: the first OSD slots are placed aside.
    Public Shared ReadOnly Property NO_NAME As String = ""
    ' The serial number a failed query leaves, and the text shown in its place: the licence page's
    ' initial serial text, which Frm1_Main reads as "no camera identified yet".
    Public Shared ReadOnly Property NO_SERIAL As String = "0"
    Public Shared ReadOnly Property NO_SERIAL_YCAM As String = mn.mu.UU
    Public Shared ReadOnly Property REC_ABORTED As String = "Recording stopped: the video file is no longer growing."
    ' The ffmpeg program: beside the exe on Windows, the system's on Linux.
    Public Shared ReadOnly Property FFMPEG_PATH As String = If(IO.Path.DirectorySeparatorChar = "/"c, "/usr/bin/ffmpeg", "ffmpeg.exe")
    ' Written to ffmpeg's standard input to end the recording.
    Public Shared ReadOnly Property FFMPEG_CMD_EXIT As String = "q"
    ' Searched, in lower case, in ffmpeg's error output.
    Public Shared ReadOnly Property FFMPEG_ERROR_CLOSING As String = "error closing"
    ' Items of the pre-dive sheet combo box: the standard sheet (the designer's first item) and the
    ' custom sheet (added by Frm1_Main.UPageReport).
    Public Shared ReadOnly Property Str20_Mermaid As String
        Get
            Return mdl_Language.lan.HG
        End Get
    End Property
    Public Shared ReadOnly Property Str22_Custom As String
        Get
            Return My.Resources.SummaryReport_Str
        End Get
    End Property

    Public Shared Function Split(Expression As String, Optional Delimiter As String = " ", Optional Limit As Integer = -1, Optional Compare As CompareMethod = CompareMethod.Binary) As String()
        Return Microsoft.VisualBasic.Strings.Split(Expression, Delimiter, Limit, Compare)
    End Function
End Class
