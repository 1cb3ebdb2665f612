''' <summary>
''' Separators and names of the logs and settings lines (Frm1_Main.DevicesAndLogs,
''' UC_OptionsDepthPage). A log line is date, DataSeparater, time, LogTimeSeparator, then the text;
''' a separator inside a comment is written as DataSeparaterReplace. The settings file lines are
''' split on ajd.alo.Eu, the separator the depth options and data pages write them with.
''' </summary>
Public Module DataText
    Public Const DataSeparater As String = ";"
    Public Const DataSeparaterReplace As String = ","
    Public Const LogTimeSeparator As String = DataSeparater
    Public ReadOnly SaveSeparationChar As String = ajd.alo.Eu
    Public ReadOnly DataPageSeparatorsplitChar As String = ajd.alo.Eu
    ' Log file of the camera events (folderdata & LogSourceVideo & ".txt").
    Public Const LogSourceVideo As String = "Video"
End Module
