''' <summary>
''' Holds one device's state as public fields with no behaviour of its own: active, status and
''' previous-status flags, per-page activity, colour and alarm arrays, a chart series with its point
''' buffer and counters, a log path and a gas sensor.
''' </summary>
Public Class DataDevice

    Public Active As Boolean
    Public Type As String
    Public Status As Boolean
    Public LastStatus As Boolean

    Public ActiveOnPage() As Boolean
    Public ColorOnPage() As Color

    Public UcDataDevice As UC_DataDevice
    Public DeviceColor As UC_DataDisplayColor

    Public DataSerie As DataVisualization.Charting.Series
    Public ChartPoints(,) As Double
    Public ChartPointsState() As Boolean
    Public ChartTotalPoints As Integer
    Public ChartCleanTriggerCount As Integer
    Public AlarmOnPage(,) As Boolean

    Public LogDataPath As String

    Public gasanalyser As GasSensor

End Class
