' Manages a paged chart of live readings. DataDevices holds sixteen fixed entries: depth series
' 0-7, each paired with a temperature series 8-15. Each gas sensor given to AddGasAnalysers adds
' two more entries from index 16. Readings arrive through the handlers registered in Init and
' AddGasAnalysers and flow through NewSDADataAdd into ChartPointAdd, ChartCleanRoutine and the
' per-entry alarm check, while the parameterless AlarmSub turns the resulting flags into sound and
' a flashing indicator. Every page has its own ChartSetting, and every entry holds per-page arrays
' whose length must track PageQty, so AddNewPage and DeletePageAt resize them together;
' SaveDataParameters and InitDataParameters turn pages and entry state into delimited text and
' back.
Imports System.Text

Public Class UC_DataPage

#Region "Declarations"
    ''' <summary>
    ''' Together with VisibilitySecondsOffset this sets when ChartCleanRoutine rebuilds a series:
    ''' with 5 and 60 the first rebuild comes once an entry's buffer holds more than 5*60 + 60 - 1 =
    ''' 359 points, and each later one 60 points after the previous.
    ''' </summary>
    Dim MaxDepthDevices As Integer = 5
    ''' <summary>
    ''' Count of newest buffer points that ChartCleanRoutine copies without averaging; it copies
    ''' them as Fix(value / 10) blocks of ten, so 60 gives 6 blocks, and the rebuilt series reserves
    ''' exactly this many slots for them.
    ''' </summary>
    Dim VisibilitySecondsOffset As Integer = 60

    ''' <summary>
    ''' Per-page chart state. The four alarm strings are the texts shown beside the chart, while
    ''' AlarmValue holds the integer thresholds that AlarmSub(DeviceNumber, value) compares against.
    ''' AlarmActive and AlarmValue are indexed by alarm level 0 to 3, and AxisLimits by X min, X
    ''' max, Y min, Y max, as B_ChartPopup_Click reads them.
    ''' </summary>
    Structure ChartSetting
        Dim Title As String

        Dim AlarmEnabled As Boolean
        Dim AlarmHR As String
        Dim AlarmHY As String
        Dim AlarmLY As String
        Dim AlarmLR As String
        Dim AlarmScaling As Boolean

        Dim AlarmActive As Boolean()
        Dim AlarmValue As Integer()
        Dim AxisLimits As Double()
        Dim ScaleYmax As String
        Dim ScaleYmin As String
        Dim ScaleXmax As String
        Dim ScaleXmin As String
        ''' <summary>
        ''' Set for the current page by the chart control's mute events and read per page by
        ''' AlarmSub(); SaveDataParameters does not write these two flags.
        ''' </summary>
        Dim RedMuted As Boolean
        Dim YellowMuted As Boolean
    End Structure

    'Declaracion de la lista de todos los dispositivos.
    Public DataDevices As New List(Of DataDevice)

    ''' <summary>
    ''' Raised by the dive handlers when a depth/temperature pair turns active; Init attaches a
    ''' lambda that reorders the device lists.
    ''' </summary>
    Private Event ValueChanged As EventHandler

    Public DataChartUC As UC_DataChart
    ''' <summary>
    ''' Zero-based index into ChartSettings; Lb_CurrentPage shows it plus one.
    ''' </summary>
    Public CurrentPage As Integer = 0
    ''' <summary>
    ''' Equals the length of ChartSettings and of every entry's per-page arrays.
    ''' </summary>
    Public PageQty As Integer = 0
    Public ChartSettings As ChartSetting()

    ''' <summary>
    ''' Starts as Nothing and is swapped between two brushes on each AlarmSub() call while an alarm
    ''' is counted; Transparent marks the quiet state.
    ''' </summary>
    Private AlarmBrush As Windows.Media.SolidColorBrush

    Private BlinkOn As Boolean
    Private BlinkEnabled As Boolean
    Private SDASerieCount As Integer = 0
    ''' <summary>
    ''' True while B_Edit_Click holds the chart in its editing state; the page buttons check it
    ''' before acting.
    ''' </summary>
    Private ChartOnPopup As Boolean

    ''' <summary>
    ''' Created on first use by B_ChartPopup_Click and reused afterwards.
    ''' </summary>
    Private PopupDataForm As Frm3_PopupTab
    Private BlinkTimer As System.Windows.Threading.DispatcherTimer
    ''' <summary>
    ''' State for StartBlinkTimer_ButtonText: the blink start time, the button being blinked and its
    ''' text before blinking.
    ''' </summary>
    Private BlinkTime As Date
    Private TempButton As Windows.Forms.Button
    Private TempButtonText As String

    ''' <summary>
    ''' Initial captions; Language replaces all four.
    ''' </summary>
    Private Expandtext As String = LANG.GetStrdt()
    Private ExpandBreathingText As String = LANG.GetStrdU()
    Private CollapsegasText As String = LANG.GetStrdu()
    Private CollapseBreathingText As String = LANG.GetStrdV()

    ''' <summary>
    ''' Whether inactive depth (or temperature) entries are listed; the inactive toggle buttons flip
    ''' these, and Language reads them to pick the matching caption.
    ''' </summary>
    Private DepthInExpanded As Boolean
    Private TempInExpanded As Boolean
#End Region

#Region "Initializations"
    ''' <summary>
    ''' Builds the chart, the first page and the sixteen fixed entries, then fills the screen list
    ''' and attaches the event handlers. It must run before the other members, since they all index
    ''' ChartSettings and the first sixteen DataDevices.
    ''' </summary>
    Public Sub Init()
        DataChartUC = New UC_DataChart()
        DataChartUC.Dock = DockStyle.Fill
        DataChartUC.Init(1)
        Controls.Add(DataChartUC)
        DataChartUC.BringToFront()

        AddHandler DataChartUC.RedMutedEventHandler, AddressOf RedMutedEventSub
        AddHandler DataChartUC.YellowMutedEventHandler, AddressOf YellowMutedEventSub

        ' Creates page 0 and sets PageQty to 1 before the loop, because the per-page arrays below
        ' are sized 0 To PageQty - 1; with PageQty still 0 they would be empty and the writes at
        ' index CurrentPage would fail.
        AddNewPageData()

        ' Entries 0-7 are depth series listed in Pl_Depth and 8-15 are temperature series listed
        ' in Pl_Temp; the dive handlers use entry n and n + 8 for the same sensor.
        For j As Integer = 0 To 15
            'Adición de dispositivos nuevos.
            DataDevices.Add(New DataDevice)
            ReDim DataDevices.Item(j).ActiveOnPage(0 To PageQty - 1)
            ReDim DataDevices.Item(j).ColorOnPage(0 To PageQty - 1)
            DataDevices.Item(j).ActiveOnPage(CurrentPage) = False
            DataDevices.Item(j).ColorOnPage(CurrentPage) = Color.Blue
            ' Alarm flags by level (0-3) and page; all start False.
            ReDim DataDevices.Item(j).AlarmOnPage(0 To 3, 0 To PageQty - 1)
            'Asignación de la serie
            If j < 8 Then
                ' GetStrES and GetStrEs name one member, since VB names ignore case, so both
                ' branches use the same prefix and the appended index keeps the sixteen series
                ' names apart.
                DataDevices.Item(j).DataSerie = New DataVisualization.Charting.Series(LANG.GetStrES & j.ToString)
            Else
                DataDevices.Item(j).DataSerie = New DataVisualization.Charting.Series(LANG.GetStrEs & j.ToString)
            End If
            'Configuración de la serie
            DataDevices.Item(j).DataSerie.XValueType = DataVisualization.Charting.ChartValueType.Time
            DataDevices.Item(j).DataSerie.ChartType = DataVisualization.Charting.SeriesChartType.Line
            DataDevices.Item(j).DataSerie.BorderWidth = 4
            ' The series colour starts as the page colour set above; ChartPointAdd later colours
            ' each point on its own.
            DataDevices.Item(j).DataSerie.Color = DataDevices.Item(j).ColorOnPage(CurrentPage)

            'Creación de dispositivos en UC.
            DataDevices.Item(j).UcDataDevice = New UC_DataDevice(j)
            ' Names come from the device options page; if that lookup throws, the labels keep the
            ' text they were created with.
            Try
                DataDevices.Item(j).UcDataDevice.Lb_NameTitle0.Text = MainForm.UC_OptionsDepth.Devices(j).T_DeviceName.Text
                DataDevices.Item(j).UcDataDevice.Lb_AddressTitle0.Text = MainForm.UC_OptionsDepth.Devices(j).LB_ModelSerialNo.Text
            Catch ex As Exception

            End Try

            DataDevices.Item(j).UcDataDevice.Dock = DockStyle.Top
            ' Hidden until ReordenarDevices or an inactive toggle button shows it.
            DataDevices.Item(j).UcDataDevice.Visible = False
            ' Fixed entries report their position through e.index, which DeviceCheckedEventSub
            ' uses directly as a list index.
            AddHandler DataDevices.Item(j).UcDataDevice.DeviceCheckedEvnt, AddressOf DeviceCheckedEventSub
            'Inclusión del dispositivo en la pestaña de colores.
            If j < 8 Then
                Pl_Depth.Controls.Add(DataDevices.Item(j).UcDataDevice)
            Else
                Pl_Temp.Controls.Add(DataDevices.Item(j).UcDataDevice)
            End If

            ' Colour picker for this entry, in Pl_DisplayColor; it is shown while the entry is
            ' active on the current page.
            DataDevices.Item(j).DeviceColor = New UC_DataDisplayColor(DataDevices.Item(j))
            Try
                DataDevices.Item(j).DeviceColor.Lb_Name.Text = MainForm.UC_OptionsDepth.Devices(j).T_DeviceName.Text
                DataDevices.Item(j).DeviceColor.Lb_AdressTitle.Text = MainForm.UC_OptionsDepth.Devices(j).LB_ModelSerialNo.Text
            Catch ex As Exception

            End Try

            DataDevices.Item(j).DeviceColor.Dock = DockStyle.Left
            DataDevices.Item(j).DeviceColor.Visible = False
            AddHandler DataDevices.Item(j).DeviceColor.DataColorChangedEvnt, AddressOf DataSerieColorChangedEvntSub
            Pl_DisplayColor.Controls.Add(DataDevices.Item(j).DeviceColor)
        Next

        For j As Integer = 0 To 7
            DataDevices.Item(j).Type = LANG.GetStrDo
        Next
        For j As Integer = 8 To 15
            DataDevices.Item(j).Type = LANG.GetStrEC
        Next

        ' Orders both lists and shows the empty-list labels, as no entry is active yet.
        ReordenarDevices()
        'Declaracion de toma de pantallas
        CB_SCREEN.Items.Clear()
        ' Lists each screen's device name for the popup and selects the first; B_ChartPopup_Click
        ' rebuilds this list before each show.
        For i As Integer = 0 To (Windows.Forms.Screen.AllScreens.Length - 1)
            CB_SCREEN.Items.Add(Windows.Forms.Screen.AllScreens(i).DeviceName)
        Next
        CB_SCREEN.SelectedIndex = 0

        'Reordenamiento de los dispositivos cuando uno se activa.
        AddHandler ValueChanged, New EventHandler(Sub(sender, e) DynamicAddDataSeriesRoutine())

        ' Dive readings and dive errors arrive through these two events; both handlers write to
        ' entry SensorIndex and SensorIndex + 8.
        AddHandler A.D.NewDiveDate, AddressOf NewDiveDataEventSub
        AddHandler A.D.DiveError, AddressOf DiveErrorEventSub
    End Sub

    ''' <summary>
    ''' Adds two entries for each listed sensor that no entry from index 16 on already references,
    ''' comparing with Is, by object identity. Sensors already present are left alone, and Nothing
    ''' or an empty list does nothing.
    ''' </summary>
    Public Sub AddGasAnalysers(ByVal SDA_Sensor As List(Of GasSensor))

        If SDA_Sensor IsNot Nothing Then
            If SDA_Sensor.Count > 0 Then
                For j As Integer = 0 To SDA_Sensor.Count - 1
                    Dim x As Boolean = False
                    For z As Integer = 16 To DataDevices.Count - 1 'Busca coincidencias en el Historico.
                        If DataDevices.Item(z).gasanalyser Is SDA_Sensor.Item(j) Then
                            x = True
                        End If
                    Next
                    If Not x Then 'Si no hubo una coincidencia prosigue a crear una nueva escala.
                        NewSDADataAddRoutine(SDA_Sensor.Item(j))

                        ' Removing before adding keeps NewSDADataEventSub attached once however
                        ' many sensors are added; RemoveHandler for a handler not yet attached
                        ' changes nothing.
                        RemoveHandler MainForm.UC_Gas.NewSDADataEvent, AddressOf NewSDADataEventSub
                        AddHandler MainForm.UC_Gas.NewSDADataEvent, AddressOf NewSDADataEventSub
                    End If
                Next

            End If

        End If
    End Sub

    ''' <summary>
    ''' Removes gas entries whose sensor is missing from the list, taking each out of the chart,
    ''' Pl_SDA, Pl_DisplayColor and DataDevices. An empty list removes every entry past the sixteen
    ''' fixed ones; Nothing removes none.
    ''' </summary>
    Public Sub DeleteGasAnalysers(ByVal SDA_Sensor As List(Of GasSensor))
        If SDA_Sensor IsNot Nothing Then 'El primer ciclo revisa si hay sensores agregados cuando no hubiera sensores aún conectados.
            If SDA_Sensor.Count > 0 Then
                Dim y As Integer = 0
                ' The For bound is evaluated once, with the count on entry, N.
                For j As Integer = 16 To DataDevices.Count - 1 'Busca coincidencias en el Historico.
                    Try
                        Dim x As Boolean = False
                        For z As Integer = 0 To SDA_Sensor.Count - 1 'Busca coincidencia con sensores conectados.
                            ' Each removal lowers Count by one and raises y by one, so this index
                            ' is N - 1 - (j - 16) for the count N on entry: with N = 20 it visits
                            ' 19, 18, 17, 16. Walking from the end means a removal shifts only
                            ' entries already visited.
                            If DataDevices.Item(16 + DataDevices.Count - 1 - j + y).gasanalyser Is SDA_Sensor.Item(z) Then
                                x = True
                            End If
                        Next
                        If Not x Then 'Si no hubo una coincidencia prosigue a borrar la escala.

                            DataChartUC.Chart_Main.Series.Remove(DataDevices.Item(16 + DataDevices.Count - 1 - j + y).DataSerie)
                            Pl_SDA.Controls.Remove(DataDevices.Item(16 + DataDevices.Count - 1 - j + y).UcDataDevice)
                            Pl_DisplayColor.Controls.Remove(DataDevices.Item(16 + DataDevices.Count - 1 - j + y).DeviceColor)

                            DataDevices.Remove(DataDevices.Item(16 + DataDevices.Count - 1 - j + y))
                            y += 1

                        End If
                    Catch ex As Exception

                    End Try
                Next
            Else
                Try
                    If DataDevices.Count > 16 Then
                        ' Runs Count - 16 times, counted on entry, taking the last entry each
                        ' time, so removal goes from the end down to index 16.
                        For i As Integer = 16 To DataDevices.Count - 1

                            DataChartUC.Chart_Main.Series.Remove(DataDevices.Last.DataSerie)
                            Pl_SDA.Controls.Remove(DataDevices.Last.UcDataDevice)
                            Pl_DisplayColor.Controls.Remove(DataDevices.Last.DeviceColor)
                            DataDevices.Remove(DataDevices.Last)

                        Next
                    End If
                Catch ex As Exception

                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the two entries for one sensor and appends them in order. NewSDADataEventSub relies
    ''' on that order: it gives the first match Data1 and the second Data2.
    ''' </summary>
    Private Sub NewSDADataAddRoutine(ByVal sensor As GasSensor)
        ' The first entry uses this suffix; the end of the loop switches it to GetStrEU for the
        ' second.
        Dim suf As String = LANG.GetStrET
        For j As Integer = 0 To 1
            Dim temp As New DataDevice
            temp.gasanalyser = sensor
            ' Sized to the current page count so the new entry matches the per-page arrays the
            ' other entries already hold.
            ReDim temp.ActiveOnPage(0 To PageQty - 1)
            ReDim temp.ColorOnPage(0 To PageQty - 1)
            temp.ActiveOnPage(CurrentPage) = False
            temp.ColorOnPage(CurrentPage) = Color.Blue
            ReDim temp.AlarmOnPage(0 To 3, 0 To PageQty - 1)
            'Asignación de la serie
            temp.DataSerie = New DataVisualization.Charting.Series(LANG.GetStrdw & suf & SDASerieCount.ToString)
            SDASerieCount += 1
            'Configuración de la serie
            temp.DataSerie.XValueType = DataVisualization.Charting.ChartValueType.Time
            temp.DataSerie.ChartType = DataVisualization.Charting.SeriesChartType.Line
            temp.DataSerie.BorderWidth = 4
            temp.DataSerie.Color = temp.ColorOnPage(CurrentPage)

            'Creación de dispositivos en UC.
            temp.UcDataDevice = New UC_DataDevice(temp, suf)

            Try
                temp.UcDataDevice.Lb_NameTitle0.Enabled = False
                temp.UcDataDevice.Lb_NameTitle0.Text = sensor.GasDisplay.LevelAnalyser.Text
                temp.UcDataDevice.Lb_AddressTitle0.Text = sensor.GasDisplay.labeladdress.Text & LANG.GetStrEt & suf
            Catch ex As Exception

            End Try

            ' Visible is not changed here, unlike the fixed entries, which Init hides.
            temp.UcDataDevice.Dock = DockStyle.Top
            AddHandler temp.UcDataDevice.DeviceCheckedEvnt, AddressOf SDADeviceCheckedEventSub
            'Inclusión del dispositivo en la pestaña de colores.
            Pl_SDA.Controls.Add(temp.UcDataDevice)

            temp.DeviceColor = New UC_DataDisplayColor(temp, suf)

            Try
                temp.DeviceColor.Lb_Name.Text = sensor.GasDisplay.LevelAnalyser.Text
                temp.DeviceColor.Lb_AdressTitle.Text = sensor.GasDisplay.labeladdress.Text & LANG.GetStrEt & suf
            Catch ex As Exception

            End Try

            temp.DeviceColor.Visible = False
            temp.DeviceColor.Dock = DockStyle.Left
            AddHandler temp.DeviceColor.DataColorChangedEvnt, AddressOf DataSerieColorChangedEvntSub
            Pl_DisplayColor.Controls.Add(temp.DeviceColor)

            ' Appended after the existing entries, so gas entries always sit at index 16 or later.
            DataDevices.Add(temp)

            suf = LANG.GetStrEU
        Next
    End Sub
#End Region

#Region "Dive Events Sub"
    ''' <summary>
    ''' Serialises all pages, then all entries: a header, then records split by GetStrEu, fields
    ''' within a record by GetStrdf, and list items by GetStraq. InitDataParameters reads fields
    ''' back by position, so the order written here is the format. An exception inside one record
    ''' stops that record where it failed, and the loop moves on to the next.
    ''' </summary>
    Public Function SaveDataParameters() As String
        Dim text As New StringBuilder

        text.Append(LANG.GetStrdL) 'Encabezado
        text.Append(LANG.GetStrEu) 'Separador de registros
        Try
            'Documentación de cada una de las páginas.
            For j As Integer = 0 To ChartSettings.Length - 1
                Try
                    text.Append(LANG.GetStrEV) 'Identificador de página
                    text.Append(LANG.GetStrdf) 'Separador de identificador y información
                    text.Append(ChartSettings(j).Title) 'Título de la página.
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmHR) 'Valor de Alarm High-Red
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmHY) 'Valor de Alarm High-Yellow
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmLY) 'Valor de Alarm Low-Yellow
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmLR) 'Valor de Alarm Low-Red
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmEnabled.ToString) 'Estado del Enable de Alarmas
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmScaling.ToString) 'Estado del escalamiento automático
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).ScaleYmax) 'Valor de la Escala Y Max
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).ScaleYmin) 'Valor de la Escala Y Min
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).ScaleXmax) 'Valor de la Escala X Max
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).ScaleXmin) 'Valor de la Escala X Min
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    ' Doubles are written with the current culture, and InitDataParameters parses
                    ' them with the current culture too, so the text reads back on a machine with
                    ' the same number format.
                    text.Append(ChartSettings(j).AxisLimits(0).ToString) 'Límites de los ejes
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AxisLimits(1).ToString)
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AxisLimits(2).ToString)
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AxisLimits(3).ToString)
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmActive(0).ToString) 'Alarmas activas
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmActive(1).ToString)
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información

                    text.Append(ChartSettings(j).AlarmActive(2).ToString)
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AlarmActive(3).ToString)

                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AlarmValue(0).ToString) 'Valores de las alarmas
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AlarmValue(1).ToString)
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AlarmValue(2).ToString)
                    text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    text.Append(ChartSettings(j).AlarmValue(3).ToString)
                    text.Append(LANG.GetStrEu) 'Separador de registros

                Catch ex As Exception

                End Try

            Next

            ' Entry records follow all page records. InitDataParameters depends on that order,
            ' since AddNewPage sizes the entries' per-page arrays while it reads the page records.
            For j As Integer = 0 To DataDevices.Count - 1
                Try
                    ' GetStrEv and the page tag GetStrEV are one member of the string table (VB ignores
                    ' case), so the device tag is written twice over to keep the two records apart.
                    text.Append(LANG.GetStrEv & LANG.GetStrEv) 'Identificador de dispositivo
                    text.Append(LANG.GetStrdf) 'Separador de identificador y información
                    ' The list position, which InitDataParameters uses to find the entry again; a
                    ' gas entry is restored to whatever entry sits at that position when loading.
                    text.Append(j.ToString) 'Número del dispositivo
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información

                    ' Each item is followed by GetStraq, so this list ends with a separator and
                    ' splits into page count + 1 parts, the last one empty.
                    For k As Integer = 0 To ChartSettings.Length - 1
                        text.Append(DataDevices.Item(j).ActiveOnPage(k).ToString) 'Estado activo del dispositivo
                        text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    Next
                    text.Append(LANG.GetStrdf) 'Separador de elementos de misma información
                    For k As Integer = 0 To ChartSettings.Length - 1

                        ' Written as Color.ToString text; InitDataParameters turns it back into a
                        ' colour by name.
                        text.Append(DataDevices.Item(j).ColorOnPage(k).ToString) 'Color del dispositivo
                        text.Append(LANG.GetStraq) 'Separador de elementos de misma información
                    Next

                    text.Append(LANG.GetStrEu) 'Separador de registros
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
        Return text.ToString
    End Function

    ''' <summary>
    ''' Rebuilds pages and per-page entry state from text made by SaveDataParameters. Each page
    ''' record is appended after the pages already present, and at the end page 0 is deleted, so
    ''' right after Init, a file with two pages ends as exactly those two pages. Entries must
    ''' already exist, as Init creates them.
    ''' </summary>
    Public Sub InitDataParameters(ByVal Params As String)
        'Para 8 series, generar la ruta de grabacion
        For j As Integer = 0 To 7
            DataDevices.Item(j).LogDataPath =
                SharedSub.FormatDate(Date.Now) & LANG.GetStrEt & SharedSub.FormatTime(Date.Now, True) &
                LANG.GetStrEW & (j + 1).ToString
        Next
        ' temp(0) is the header written first, so parsing starts at 1.
        Dim temp() As String = Split(Params, LANG.GetStrEu)

        Try

            For j As Integer = 1 To temp.Length - 1
                Dim values() As String = Split(temp(j), LANG.GetStrdf)
                ' Page record: AddNewPage appends a page, resizes every entry's per-page arrays
                ' and makes the new page current, so CurrentPage and PageQty - 1 name the same
                ' page below.
                If values(0) = LANG.GetStrEV Then
                    AddNewPage()

                    ChartSettings(PageQty - 1).Title = values(1)
                    ChartSettings(PageQty - 1).AlarmHR = values(2)
                    ChartSettings(PageQty - 1).AlarmHY = values(3)
                    ChartSettings(PageQty - 1).AlarmLY = values(4)
                    ChartSettings(PageQty - 1).AlarmLR = values(5)
                    ' A flag that does not parse reads as False.
                    Try
                        ChartSettings(PageQty - 1).AlarmEnabled = Boolean.Parse(values(6))
                    Catch ex As Exception
                        ChartSettings(PageQty - 1).AlarmEnabled = False
                    End Try
                    Try
                        ChartSettings(PageQty - 1).AlarmScaling = Boolean.Parse(values(7))
                    Catch ex As Exception
                        ChartSettings(PageQty - 1).AlarmScaling = False
                    End Try

                    ChartSettings(PageQty - 1).ScaleYmax = values(8)
                    ChartSettings(PageQty - 1).ScaleYmin = values(9)
                    ChartSettings(PageQty - 1).ScaleXmax = values(10)
                    ChartSettings(PageQty - 1).ScaleXmin = values(11)
                    Try

                        ' A missing field or an unparseable number leaves NaN in that slot.
                        Dim limits() As String = Split(values(12), LANG.GetStraq)
                        Try
                            ChartSettings(CurrentPage).AxisLimits(0) = Double.Parse(limits(0))
                        Catch ex As Exception
                            ChartSettings(CurrentPage).AxisLimits(0) = System.Double.NaN
                        End Try

                        Try
                            ChartSettings(CurrentPage).AxisLimits(1) = Double.Parse(limits(1))
                        Catch ex As Exception
                            ChartSettings(CurrentPage).AxisLimits(1) = System.Double.NaN
                        End Try

                        Try
                            ChartSettings(CurrentPage).AxisLimits(2) = Double.Parse(limits(2))
                        Catch ex As Exception
                            ChartSettings(CurrentPage).AxisLimits(2) = System.Double.NaN
                        End Try

                        Try
                            ChartSettings(CurrentPage).AxisLimits(3) = Double.Parse(limits(3))
                        Catch ex As Exception
                            ChartSettings(CurrentPage).AxisLimits(3) = System.Double.NaN
                        End Try

                    Catch ex As Exception
                        Try
                            ChartSettings(CurrentPage).AxisLimits(0) = System.Double.NaN
                            ChartSettings(CurrentPage).AxisLimits(1) = System.Double.NaN
                            ChartSettings(CurrentPage).AxisLimits(2) = System.Double.NaN
                            ChartSettings(CurrentPage).AxisLimits(3) = System.Double.NaN
                        Catch exx As Exception

                        End Try
                    End Try
                    Try
                        ' If any of the four flags fails to parse, all four fall back to False;
                        ' the four alarm values below fall back to 0 the same way.
                        Dim AlarmActives() As String = Split(values(13), LANG.GetStraq)
                        ChartSettings(CurrentPage).AlarmActive(0) = Boolean.Parse(AlarmActives(0))
                        ChartSettings(CurrentPage).AlarmActive(1) = Boolean.Parse(AlarmActives(1))
                        ChartSettings(CurrentPage).AlarmActive(2) = Boolean.Parse(AlarmActives(2))
                        ChartSettings(CurrentPage).AlarmActive(3) = Boolean.Parse(AlarmActives(3))

                    Catch ex As Exception

                        Try
                            ChartSettings(CurrentPage).AlarmActive(0) = False
                            ChartSettings(CurrentPage).AlarmActive(1) = False
                            ChartSettings(CurrentPage).AlarmActive(2) = False
                            ChartSettings(CurrentPage).AlarmActive(3) = False

                        Catch exx As Exception

                        End Try
                    End Try
                    Try
                        Dim limits() As String = Split(values(14), LANG.GetStraq)
                        ChartSettings(CurrentPage).AlarmValue(0) = Integer.Parse(limits(0))
                        ChartSettings(CurrentPage).AlarmValue(1) = Integer.Parse(limits(1))
                        ChartSettings(CurrentPage).AlarmValue(2) = Integer.Parse(limits(2))
                        ChartSettings(CurrentPage).AlarmValue(3) = Integer.Parse(limits(3))

                    Catch ex As Exception
                        Try
                            ChartSettings(CurrentPage).AlarmValue(0) = 0
                            ChartSettings(CurrentPage).AlarmValue(1) = 0
                            ChartSettings(CurrentPage).AlarmValue(2) = 0
                            ChartSettings(CurrentPage).AlarmValue(3) = 0
                        Catch exx As Exception

                        End Try

                    End Try

                ElseIf values(0) = LANG.GetStrEv & LANG.GetStrEv Then
                    Try
                        ' Entry record: values(1) is the list position written by
                        ' SaveDataParameters.
                        Dim id As Integer = Integer.Parse(values(1))

                        Dim ActiveState() As String = Split(values(2), LANG.GetStraq)
                        If ActiveState.Length > 0 Then
                            ' Saved page k goes to page k + 1, because the page present before
                            ' loading still sits at index 0 until DeletePageAt(0) below. The loop
                            ' stops before the empty part after the trailing separator. With two
                            ' saved pages, ActiveState has three parts and k runs 0 and 1.
                            For k As Integer = 0 To ActiveState.Length - 2
                                DataDevices.Item(id).ActiveOnPage(k + 1) = Boolean.Parse(ActiveState(k))
                            Next
                        End If
                    Catch ex As Exception
                        ' On failure every page of that entry, index 0 included, is set inactive.
                        Try
                            Dim id As Integer = Integer.Parse(values(1))
                            For k As Integer = 0 To ChartSettings.Length - 1
                                DataDevices.Item(id).ActiveOnPage(k) = False
                            Next

                        Catch exx As Exception

                        End Try
                    End Try
                    Try
                        Dim id As Integer = Integer.Parse(values(1))
                        Dim ColorsOnPage() As String = Split(values(3), LANG.GetStraq)
                        If ColorsOnPage.Length > 0 Then
                            For k As Integer = 0 To ColorsOnPage.Length - 2
                                ' Each stored colour text passes through these replacements before
                                ' Color.FromName looks the result up as a name; a name it does not
                                ' know gives a colour that matches none of the cases in
                                ' PaintActualPageSeries.
                                Dim colorName As String = ColorsOnPage(k).Replace(LANG.GetStrEw, LANG.GetStrap)
                                colorName = colorName.Replace(LANG.GetStran, LANG.GetStrap)
                                colorName = colorName.Replace(LANG.GetStrEX, LANG.GetStrap)
                                colorName = colorName.Replace(LANG.GetStrEx, LANG.GetStrap)
                                DataDevices.Item(id).ColorOnPage(k + 1) = Color.FromName(colorName)
                            Next
                        End If
                    Catch ex As Exception
                        Try
                            Dim id As Integer = Integer.Parse(values(1))
                            For k As Integer = 0 To ChartSettings.Length - 1
                                ' Fallback colour for every page of that entry.
                                DataDevices.Item(id).ColorOnPage(k) = Color.Blue
                            Next
                        Catch exx As Exception

                        End Try
                    End Try

                End If
            Next

        Catch ex As Exception

        End Try
        Try
            ' Runs only when loading added pages. CurrentPage is set to 1 so that DeletePageAt,
            ' which steps back one page, ends on page 0, the first loaded page.
            If ChartSettings.Length > 1 Then
                CurrentPage = 1
                DeletePageAt(0)
            End If
        Catch ex As Exception

        End Try

        ' Shows the now current page's settings and series on the chart.
        PaintActualPage()
    End Sub

    ''' <summary>
    ''' Handles one dive reading: sensor n feeds depth entry n and temperature entry n + 8, and the
    ''' pair is marked active on its first reading so the lists reorder.
    ''' </summary>
    Private Sub NewDiveDataEventSub(ByVal arg As NewDiveDataEventArgs)
        Try
            Dim device As Integer = arg.SensorIndex
            Dim temp As Integer = arg.SensorIndex + 8

            ' Only the depth entry's flag is tested, so ValueChanged fires when the depth entry
            ' was not yet active.
            If Not DataDevices.Item(device).Active Then
                DataDevices.Item(device).Active = True
                DataDevices.Item(temp).Active = True
                RaiseEvent ValueChanged(Me, New EventArgs)
            End If

            ' Depth is plotted negated, so a mean of 12 becomes -12, and the alarm check also
            ' compares -12 against the page thresholds.
            NewSDADataAdd(device, -arg.DepthMeanOnFivePoints, A.D.DepthUnitsText, False)
            NewSDADataAdd(temp, arg.Temperature, A.D.TemperatureUnitsText, False)

            ' Appends to the depth entry's log path set by InitDataParameters, flagged False for a
            ' good reading.
            MainForm.LogDataComment(DataDevices.Item(device).LogDataPath, False.ToString, -arg.DepthMeanOnFivePoints.ToString,
                                    arg.Temperature.ToString)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Error counterpart of NewDiveDataEventSub: it activates the pair the same way, records an
    ''' error on both entries, and logs True with zeros.
    ''' </summary>
    Private Sub DiveErrorEventSub(ByVal arg As DiveErrorEventArgs)
        Try
            Dim device As Integer = arg.SensorIndex
            Dim temp As Integer = arg.SensorIndex + 8

            If Not DataDevices.Item(device).Active Then
                DataDevices.Item(device).Active = True
                DataDevices.Item(temp).Active = True
                RaiseEvent ValueChanged(Me, New EventArgs)
            End If
            ' No value is plotted for an error, but AlarmSub(j, value) still receives this 0, so
            ' the error is checked against the thresholds as 0.
            NewSDADataAdd(device, 0, A.D.DepthUnitsText, True)
            NewSDADataAdd(temp, 0, A.D.TemperatureUnitsText, True)

            MainForm.LogDataComment(DataDevices.Item(device).LogDataPath, True.ToString, CStr(0),
                                    CStr(0))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Routes a gas reading to the entries whose sensor is the sender, compared by identity. The
    ''' first match gets Data1/Unit1, the second Data2/Unit2, and then the loop stops. A device-lost
    ''' status records an error on both; any other status is ignored.
    ''' </summary>
    Private Sub NewSDADataEventSub(sender As Object, e As NewSDADataEventArgs)

        Try
            Dim afound As Boolean = False
            For j As Integer = 16 To DataDevices.Count - 1
                ' Status is compared case-insensitively by lowering both sides.
                If e.Status.ToLower = LCase(LANG.GetStrEY) Then
                    If DataDevices.Item(j).gasanalyser Is sender Then
                        If Not afound Then
                            NewSDADataAdd(j, e.Data1, e.Unit1, False)
                            afound = True
                        Else
                            NewSDADataAdd(j, e.Data2, e.Unit2, False)
                            Exit For
                        End If

                    End If
                ElseIf e.Status.ToLower = DeviceLostStr.ToLower Then
                    If DataDevices.Item(j).gasanalyser Is sender Then
                        If Not afound Then
                            NewSDADataAdd(j, 0.0, LANG.GetStrap, True)
                            afound = True
                        Else
                            NewSDADataAdd(j, 0.0, LANG.GetStrap, True)
                            Exit For
                        End If
                    End If
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Records one reading and tracks the change between good and error. Good after error adds a
    ''' red marker at the last level, if a point exists, and then the new point. Error after good
    ''' adds one red marker when a point exists.
    ''' Error after error plots nothing. Every call still runs the point pruning and the alarm
    ''' check.
    ''' </summary>
    Private Sub NewSDADataAdd(ByVal j As Integer, ByVal value As Double, ByVal unit As String, ByVal inerror As Boolean)

        ' LastStatus must be copied before Status is overwritten, because the transition tests
        ' below compare the two.
        DataDevices.Item(j).LastStatus = DataDevices.Item(j).Status
        DataDevices.Item(j).Status = inerror

        If DataDevices.Item(j).Status = False Then
            If DataDevices.Item(j).LastStatus AndAlso DataDevices.Item(j).DataSerie.Points.Count > 0 Then
                ' ChartPointAdd with Ingood False reuses the last Y, which needs at least one
                ' point, hence the count test. Example: the last point is a red marker at -12 and
                ' a good -10 arrives: another red point at -12, then -10 in the page colour.
                ChartPointAdd(j, 0.0, LANG.GetStrEZ, False)
            End If

            ' The label text is the value formatted with GetStrEz followed by the unit.
            ChartPointAdd(j, value, value.ToString(LANG.GetStrEz) & unit, True)
        Else
            If DataDevices.Item(j).Status And Not DataDevices.Item(j).LastStatus AndAlso DataDevices.Item(j).DataSerie.Points.Count > 0 Then
                ChartPointAdd(j, 0.0, LANG.GetStrEZ, False)
            End If
        End If

        ' Pruning and the alarm check run even when nothing was plotted.
        ChartCleanRoutine(j)
        AlarmSub(j, value)

    End Sub

    ''' <summary>
    ''' Adds one point to the series and mirrors it into the entry's raw buffer, from which
    ''' ChartCleanRoutine later rebuilds the series. Ingood False draws a Crimson point at the
    ''' previous point's Y, ignoring value, and needs a non-empty series.
    ''' </summary>
    Private Sub ChartPointAdd(ByVal j As Integer, ByVal value As Double, ByVal unit As String, ByVal Ingood As Boolean)
        Dim pointColor As Color
        Dim tempvalue As Double = value

        If Ingood Then
            pointColor = DataDevices.Item(j).ColorOnPage(CurrentPage)

        Else
            pointColor = Color.Crimson
            tempvalue = DataDevices.Item(j).DataSerie.Points.Last.YValues(0)
        End If

        DataDevices.Item(j).DataSerie.Points.AddXY((Now.ToOADate), tempvalue)
        DataDevices.Item(j).DataSerie.Points(DataDevices.Item(j).DataSerie.Points.Count - 1).Color = pointColor
        ' Callers pass the whole display text here, not just a unit.
        DataDevices.Item(j).DeviceColor.Lb_lastchange.Text = unit

        DataDevices.Item(j).ChartTotalPoints += 1
        ' ChartPoints is time (row 0, as an OLE Automation date) by value (row 1); ReDim Preserve
        ' may only change the last dimension, which is the one grown. Both arrays end one slot
        ' longer than the index written below.
        ReDim Preserve DataDevices.Item(j).ChartPoints(0 To 1, 0 To DataDevices.Item(j).ChartTotalPoints)
        ReDim Preserve DataDevices.Item(j).ChartPointsState(0 To DataDevices.Item(j).ChartTotalPoints)
        DataDevices.Item(j).ChartPoints(0, DataDevices.Item(j).ChartTotalPoints - 1) = Now.ToOADate
        DataDevices.Item(j).ChartPoints(1, DataDevices.Item(j).ChartTotalPoints - 1) = tempvalue
        ' True for a reading, False for a marker; ChartCleanRoutine averages only blocks of ten
        ' that are all True.
        DataDevices.Item(j).ChartPointsState(DataDevices.Item(j).ChartTotalPoints - 1) = Ingood

    End Sub

    ''' <summary>
    ''' Appends Comment to a file named from MainForm.folderdata, Source and a fixed suffix, with
    ''' every character equal to LANG.GetStrea dropped and a line break added. Example: separators
    ''' at positions 3 and 6 of an 8-character comment keep characters 1-2, 4-5 and 7-8. Write
    ''' failures are swallowed.
    ''' </summary>
    Public Sub SDALogComment(ByVal Source As String, ByVal Comment As String)

        Dim file As String

        file = MainForm.folderdata & Source & LANG.GetStreA

        'Standarize text for storage, including tabulations, line breaks, time zone and date.
        Dim Standarized As Object = Nothing
        Dim ini As Integer = 1
        For j As Integer = 1 To Len(Comment)
            ' Mid with length 1 takes a single character, so only single characters are compared.
            If Mid(Comment, j, 1) = LANG.GetStrea Then
                Standarized += Mid(Comment, ini, j - ini)
                ini = j + 1
            End If
            ' The last character closes the final segment; if it is itself the separator, that
            ' segment is empty and only the line break is added.
            If j = Len(Comment) Then
                Standarized = Standarized + Mid(Comment, ini, j - ini + 1) + Environment.NewLine
            End If
        Next

        Try
            IO.File.AppendAllText(file, Standarized, System.Text.Encoding.Default)
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds a series from the raw buffer when the buffer grows past a threshold, keeping the
    ''' newest 60 points raw and older ones as averages of ten. With T = ChartCleanTriggerCount the
    ''' rebuild runs once ChartTotalPoints exceeds 359 + 60T, so at 360, 420, 480 points. The raw
    ''' buffer is never shortened, so each rebuild averages it again from the start.
    ''' </summary>
    Private Sub ChartCleanRoutine(ByVal j As Integer)
        Dim source As Integer = 0
        If DataDevices.Item(j).ChartTotalPoints > MaxDepthDevices * 60 + DataDevices.Item(j).ChartCleanTriggerCount * 60 + VisibilitySecondsOffset - 1 Then
            Dim NewChartPoints(,) As Double
            Dim total As Double
            Dim cont As Integer = 0
            ' Three rows: time, value, and 1 or 0 for good. The size fits 30 + 6T averaged blocks
            ' plus the 60 raw points, and it grows below for blocks that cannot be averaged.
            ReDim NewChartPoints(0 To 2, 0 To MaxDepthDevices * 6 + DataDevices.Item(j).ChartCleanTriggerCount * 6 + VisibilitySecondsOffset - 1)
            ' Blocks of ten buffer points: for T = 0, c runs 0 to 29, covering buffer points 0 to
            ' 299.
            For c As Integer = 0 To MaxDepthDevices * 6 + DataDevices.Item(j).ChartCleanTriggerCount * 6 - 1
                cont = 0
                For i As Integer = 0 To 9
                    ' cont counts good points from the block start up to the first marker, so 10
                    ' means the whole block is good.
                    If Not DataDevices.Item(j).ChartPointsState(c * 10 + i) Then
                        Exit For
                    Else
                        cont += 1
                    End If
                Next
                total = 0
                If (cont >= 10) Then
                    For i As Integer = 0 To 9
                        total += DataDevices.Item(j).ChartPoints(1, c * 10 + i)
                    Next
                    total = total / 10

                    ' A fully good block becomes one point at the time of its fifth sample with
                    ' the mean of its ten values; values 1 to 10 give 5.5.
                    NewChartPoints(0, c + source) = DataDevices.Item(j).ChartPoints(0, c * 10 + 4)
                    NewChartPoints(1, c + source) = total
                    NewChartPoints(2, c + source) = 1
                Else
                    ' A block holding a marker is copied point by point, so the marker stays
                    ' visible; it takes ten slots instead of one, and source counts the nine
                    ' extra, shifting every later point along.
                    For i As Integer = 0 To 9

                        NewChartPoints(0, c + source) = DataDevices.Item(j).ChartPoints(0, c * 10 + i)
                        NewChartPoints(1, c + source) = DataDevices.Item(j).ChartPoints(1, c * 10 + i)
                        NewChartPoints(2, c + source) = DataDevices.Item(j).ChartPointsState(c * 10 + i)

                        If DataDevices.Item(j).ChartPointsState(c * 10 + i) Then
                            NewChartPoints(2, c + source) = 1
                        Else
                            NewChartPoints(2, c + source) = 0
                        End If

                        If i < 9 Then
                            source += 1
                            ' Grows the last dimension by one slot per extra point, keeping what
                            ' is already written.
                            ReDim Preserve NewChartPoints(0 To 2, 0 To MaxDepthDevices * 6 + DataDevices.Item(j).ChartCleanTriggerCount * 6 + VisibilitySecondsOffset + source - 1)
                        End If

                    Next
                End If
            Next

            cont = 0
            ' start is the count of averaged blocks, and the raw tail follows them. For T = 0, g
            ' runs 30 to 35, copying buffer points 300 to 359, the newest 60 when the rebuild
            ' triggers at 360.
            Dim start As Integer = MaxDepthDevices * 6 + DataDevices.Item(j).ChartCleanTriggerCount * 6
            For g As Double = start To start + Fix(VisibilitySecondsOffset / 10) - 1
                For i As Integer = 0 To 9
                    ' The target index start + source + i + 10 * cont places the tail right after
                    ' the compressed part.
                    NewChartPoints(0, start + source + i + 10 * cont) = DataDevices.Item(j).ChartPoints(0, g * 10 + i)
                    NewChartPoints(1, start + source + i + 10 * cont) = DataDevices.Item(j).ChartPoints(1, g * 10 + i)
                    If DataDevices.Item(j).ChartPointsState(g * 10 + i) Then
                        NewChartPoints(2, start + source + i + 10 * cont) = 1
                    Else
                        NewChartPoints(2, start + source + i + 10 * cont) = 0
                    End If
                Next
                cont += 1
            Next

            ' The series is cleared and refilled from NewChartPoints, with good points in the
            ' current page colour and markers in Crimson.
            DataDevices.Item(j).DataSerie.Points.Clear()
            For i As Integer = 0 To MaxDepthDevices * 6 + DataDevices.Item(j).ChartCleanTriggerCount * 6 + VisibilitySecondsOffset + source - 1

                DataDevices.Item(j).DataSerie.Points.AddXY(NewChartPoints(0, i), NewChartPoints(1, i))
                If NewChartPoints(2, i) = 1 Then
                    DataDevices.Item(j).DataSerie.Points(i).Color = DataDevices.Item(j).ColorOnPage(CurrentPage)
                Else
                    DataDevices.Item(j).DataSerie.Points(i).Color = Color.Crimson
                End If
            Next
            ' Moves the next threshold up by 60 points and the averaged range by 6 blocks.
            DataDevices.Item(j).ChartCleanTriggerCount += 1
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen colour for the current page and repaints every point that is not Crimson,
    ''' so error markers keep their colour. PaintActualPageSeries also calls it directly to apply a
    ''' page's colour.
    ''' </summary>
    Private Sub DataSerieColorChangedEvntSub(sender As Object, e As DataColorEventArgs)
        Try
            e.device.ColorOnPage(CurrentPage) = e.color

            For j As Integer = 0 To e.device.DataSerie.Points.Count - 1
                If Not e.device.DataSerie.Points(j).Color = Color.Crimson Then
                    e.device.DataSerie.Points(j).Color = e.color
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the chart between its editing state and normal display. Leaving the editing state
    ''' calls PageDataComplete to copy the chart control's values into the current page; meanwhile
    ''' the page buttons refuse to change page, so the edits land on the page where they were made.
    ''' </summary>
    Private Sub B_Edit_Click(sender As Object, e As EventArgs) Handles B_Edit.Click

        If ChartOnPopup = False Then
            ChartOnPopup = True
            B_Edit.Text = ExpandBreathingText

            DataChartUC.B_Measure.Visible = True
            DataChartUC.B_DisplayMeasureBreathing.Visible = False
            DataChartUC.Lb_PageTitle.Visible = True
            B_SaveDataChart.Visible = False
        Else
            ChartOnPopup = False
            B_Edit.Text = Expandtext

            DataChartUC.B_Measure.Visible = False
            DataChartUC.B_DisplayMeasureBreathing.Visible = True
            DataChartUC.Lb_PageTitle.Visible = False
            B_SaveDataChart.Visible = True
            PageDataComplete()
        End If

    End Sub

    ''' <summary>
    ''' Reads the chart control's state into ChartSettings(CurrentPage), the reverse of
    ''' PaintActualPageData. The two must cover the same fields, or a page switch would drop a value
    ''' or show a stale one.
    ''' </summary>
    Private Sub PageDataComplete()
        ChartSettings(CurrentPage).Title = DataChartUC.Lb_PageTitle.Text
        ChartSettings(CurrentPage).AxisLimits = DataChartUC.AxisLimits
        ChartSettings(CurrentPage).AlarmActive = DataChartUC.AlarmActive
        ChartSettings(CurrentPage).AlarmValue = DataChartUC.AlarmValue

        ChartSettings(CurrentPage).AlarmHR = DataChartUC.Lb_HighActionValue.Text
        ChartSettings(CurrentPage).AlarmHY = DataChartUC.Lb_HighNoActionValue.Text
        ChartSettings(CurrentPage).AlarmLY = DataChartUC.Lb_LowNoActionValue.Text
        ChartSettings(CurrentPage).AlarmLR = DataChartUC.Lb_LowActionValue.Text
        'Determinación de la activación de las alarmas.
        If DataChartUC.B_AlarmEnable.FlatStyle = FlatStyle.Standard Then
            ChartSettings(CurrentPage).AlarmEnabled = False
        Else
            ChartSettings(CurrentPage).AlarmEnabled = True
        End If
        'Determinación de la opción de escalamiento automático.
        If DataChartUC.Lb_AutoScale.Text = LANG.GetStreB Then
            ChartSettings(CurrentPage).AlarmScaling = True
        Else
            ChartSettings(CurrentPage).AlarmScaling = False
        End If

        ChartSettings(CurrentPage).ScaleYmax = DataChartUC.TB_YMaxRange.Text
        ChartSettings(CurrentPage).ScaleYmin = DataChartUC.TB_YMinRange.Text
        ChartSettings(CurrentPage).ScaleXmax = DataChartUC.TB_SecondsToView.Text
        ChartSettings(CurrentPage).ScaleXmin = DataChartUC.TB_SecondsToStart.Text
    End Sub

    Private Sub B_Save_click(sender As Object, e As EventArgs) Handles B_SaveDataChart.Click
        ' The chart control receives a one-based page number.
        DataChartUC.SaveChart(CurrentPage + 1)
    End Sub


#Region "AlarmCInd"
    ''' <summary>
    ''' Blinks a button's text for about one second, swapping it with GetStrap every 100 ms, then
    ''' restores it; the page buttons use it to point at B_Edit when they refuse an action.
    ''' </summary>
    Private Sub StartBlinkTimer_ButtonText(ByVal Sender As Windows.Forms.Button)
        ' If a blink is still running, its button gets its text back first; otherwise the blanked
        ' text could be captured as the original below.
        If BlinkTimer IsNot Nothing AndAlso BlinkTimer.IsEnabled Then
            BlinkTimer.Stop()
            TempButton.Text = TempButtonText
        End If
        TempButton = Sender
        TempButtonText = TempButton.Text

        BlinkTime = Now
        ' A new timer per call; any previous one was stopped above.
        BlinkTimer = New System.Windows.Threading.DispatcherTimer()
        AddHandler BlinkTimer.Tick, New EventHandler(Sub(s, z) BlinkTimer_Tick())
        BlinkTimer.Interval = New TimeSpan(0, 0, 0, 0, 100) 'el numero final es milisegundos
        BlinkTimer.Start()
    End Sub

    Private Sub BlinkTimer_Tick()
        Dim TranscurredTime As TimeSpan
        TranscurredTime = Now.Subtract(BlinkTime)

        ' Within the first 1000 ms each tick swaps the text, so about ten swaps happen before the
        ' stop branch restores it.
        If TranscurredTime.TotalMilliseconds < 1000 Then
            If TempButton.Text = TempButtonText Then
                TempButton.Text = LANG.GetStrap
            Else
                TempButton.Text = TempButtonText
            End If

        Else
            BlinkTimer.Stop()
            TempButton.Text = TempButtonText
        End If

    End Sub

    ''' <summary>
    ''' Shows the current chart in a separate window on the screen chosen in CB_SCREEN. Each click
    ''' copies the axis settings, matches the window's series to the main chart, copies the strip
    ''' lines, and rebuilds the screen list before showing the window.
    ''' </summary>
    Private Sub B_ChartPopup_Click(sender As Object, e As EventArgs) Handles B_Popup.Click

        Try

            If PopupDataForm Is Nothing Then
                PopupDataForm = New Frm3_PopupTab(False)
            End If

            'Transferencia de las propiedades del mainchart al popup
            PopupDataForm.Chart_Main.ChartAreas(0).AxisX.LabelStyle.Format = DataChartUC.Chart_Main.ChartAreas(0).AxisX.LabelStyle.Format
            PopupDataForm.Chart_Main.ChartAreas(0).AxisX.IntervalType = DataChartUC.Chart_Main.ChartAreas(0).AxisX.IntervalType
            ' AxisLimits order: X min, X max, Y min, Y max.
            PopupDataForm.Chart_Main.ChartAreas(0).AxisX.Minimum = DataChartUC.AxisLimits(0)
            PopupDataForm.Chart_Main.ChartAreas(0).AxisX.Maximum = DataChartUC.AxisLimits(1)
            PopupDataForm.Chart_Main.ChartAreas(0).AxisX.Interval = Double.NaN

            PopupDataForm.Chart_Main.ChartAreas(0).AxisY.Maximum = DataChartUC.AxisLimits(3)
            PopupDataForm.Chart_Main.ChartAreas(0).AxisY.Minimum = DataChartUC.AxisLimits(2)
            PopupDataForm.Chart_Main.ChartAreas(0).AxisY.Interval = Double.NaN


            ' These are the main chart's Series objects themselves; the window gains those the
            ' main chart shows and drops those it does not.
            For j As Integer = 0 To DataDevices.Count - 1
                If DataChartUC.Chart_Main.Series.Contains(DataDevices.Item(j).DataSerie) Then
                    If Not PopupDataForm.Chart_Main.Series.Contains(DataDevices.Item(j).DataSerie) Then
                        PopupDataForm.Chart_Main.Series.Add(DataDevices.Item(j).DataSerie)
                    End If
                Else
                    If PopupDataForm.Chart_Main.Series.Contains(DataDevices.Item(j).DataSerie) Then
                        PopupDataForm.Chart_Main.Series.Remove(DataDevices.Item(j).DataSerie)
                    End If
                End If
            Next

            Try
                PopupDataForm.Chart_Main.ChartAreas(0).AxisY.StripLines.Clear()
                For s As Integer = 0 To DataChartUC.Chart_Main.ChartAreas(0).AxisY.StripLines.Count - 1

                    ' Each new strip line takes only border colour, border width and offset from
                    ' its original.
                    Dim tempstrip As New Windows.Forms.DataVisualization.Charting.StripLine
                    tempstrip.BorderColor = DataChartUC.Chart_Main.ChartAreas(0).AxisY.StripLines(s).BorderColor
                    tempstrip.BorderWidth = DataChartUC.Chart_Main.ChartAreas(0).AxisY.StripLines(s).BorderWidth
                    tempstrip.IntervalOffset = DataChartUC.Chart_Main.ChartAreas(0).AxisY.StripLines(s).IntervalOffset
                    PopupDataForm.Chart_Main.ChartAreas(0).AxisY.StripLines.Add(tempstrip)
                Next
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
        Try

            ' The selection is kept by name so it survives the rebuild; if that screen is gone,
            ' the first one is used.
            Dim textscreen As String = CB_SCREEN.SelectedItem.ToString

            CB_SCREEN.Items.Clear()
            For i As Integer = 0 To (Screen.AllScreens.Length - 1)
                CB_SCREEN.Items.Add(Screen.AllScreens(i).DeviceName)
            Next


            If CB_SCREEN.Items.Contains(textscreen) Then
                CB_SCREEN.SelectedItem = textscreen
            Else
                CB_SCREEN.SelectedIndex = 0
            End If
            PopupDataForm.Size = Size
            PopupDataForm.Show()
            ' The window is set to Normal before it is moved and maximized afterwards, so it
            ' maximizes on the screen whose working area holds the new location.
            PopupDataForm.WindowState = FormWindowState.Normal 'indicamos que la ventana es NORMAL
            PopupDataForm.Location = Screen.AllScreens(CB_SCREEN.SelectedIndex).WorkingArea.Location 'la enviamos a la pantalla seleccionada
            PopupDataForm.WindowState = FormWindowState.Maximized 'indicamos que la ventana sea maximizada

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sums alarm flags over all entries and pages: levels 0 and 3 count as red, levels 1 and 2 as
    ''' yellow, and red wins. The sound plays unless every counted alarm is on a muted page: red
    ''' alarms on pages 0 and 1 with only page 0 muted give rednum 2 and redmuted 1, so it plays.
    ''' While an alarm lasts, the brush alternates on each call.
    ''' </summary>
    Public Sub AlarmSub()
        Try
            Dim rednum As Integer = 0
            Dim redmuted As Integer = 0
            Dim yellownum As Integer = 0
            Dim yellowmuted As Integer = 0

            For j As Integer = 0 To DataDevices.Count - 1
                For i As Integer = 0 To PageQty - 1
                    If DataDevices.Item(j).AlarmOnPage(0, i) Or DataDevices.Item(j).AlarmOnPage(3, i) Then
                        rednum += 1
                        If ChartSettings(i).RedMuted Then
                            redmuted += 1
                        End If
                    End If

                    If DataDevices.Item(j).AlarmOnPage(1, i) Or DataDevices.Item(j).AlarmOnPage(2, i) Then
                        yellownum += 1
                        If ChartSettings(i).YellowMuted Then
                            yellowmuted += 1
                        End If
                    End If
                Next
            Next

            If rednum > 0 Then
                If Not rednum = redmuted Then
                    My.Computer.Audio.Play(My.Resources.Alarm, AudioPlayMode.Background)
                End If

                ' AlarmBrush starts as Nothing, so the first red call takes the Else branch and
                ' shows Red.
                If AlarmBrush Is Windows.Media.Brushes.Red Then
                    AlarmBrush = Windows.Media.Brushes.DarkOrange
                    MainForm.ShowAlarmMain(3, MainForm.pagesnametcgeneral(3), LANG.GetStreb, AlarmBrush)
                Else
                    AlarmBrush = Windows.Media.Brushes.Red
                    MainForm.ShowAlarmMain(3, MainForm.pagesnametcgeneral(3), LANG.GetStreb, AlarmBrush)
                End If
            ElseIf yellownum > 0 Then
                If Not yellownum = yellowmuted Then
                    My.Computer.Audio.Play(My.Resources.Alarm, AudioPlayMode.Background)
                End If

                If AlarmBrush Is Windows.Media.Brushes.Yellow Then
                    AlarmBrush = Windows.Media.Brushes.DarkOrange
                    MainForm.ShowAlarmMain(3, MainForm.pagesnametcgeneral(3), LANG.GetStreb, AlarmBrush)
                Else
                    AlarmBrush = Windows.Media.Brushes.Yellow
                    MainForm.ShowAlarmMain(3, MainForm.pagesnametcgeneral(3), LANG.GetStreb, AlarmBrush)
                End If
            Else
                ' Transparent is sent only when the brush is not already Transparent, not on every
                ' quiet call.
                If Not AlarmBrush Is Windows.Media.Brushes.Transparent Then
                    AlarmBrush = Windows.Media.Brushes.Transparent
                    MainForm.ShowAlarmMain(3, MainForm.pagesnametcgeneral(3), LANG.GetStreb, AlarmBrush)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets the entry's four alarm flags on each page. Levels 0 and 1 fire when the value is above
    ''' their AlarmValue, levels 2 and 3 when it is below, and only where the entry is active on
    ''' that page, alarms are enabled and that level is switched on; all other flags are cleared.
    ''' Comparisons are strict: with AlarmValue {10, 9, 1, 0}, 9.5 sets only level 1, and exactly 10
    ''' does not set level 0.
    ''' </summary>
    Private Sub AlarmSub(ByVal DeviceNumber As Integer, ByVal value As Double)
        For j As Integer = 0 To PageQty - 1
            If DataDevices.Item(DeviceNumber).ActiveOnPage(j) Then
                If ChartSettings(j).AlarmActive(0) And ChartSettings(j).AlarmEnabled Then
                    If value > ChartSettings(j).AlarmValue(0) Then
                        DataDevices.Item(DeviceNumber).AlarmOnPage(0, j) = True
                    Else
                        DataDevices.Item(DeviceNumber).AlarmOnPage(0, j) = False
                    End If
                Else
                    DataDevices.Item(DeviceNumber).AlarmOnPage(0, j) = False
                End If

                If ChartSettings(j).AlarmActive(1) And ChartSettings(j).AlarmEnabled Then
                    If value > ChartSettings(j).AlarmValue(1) Then
                        DataDevices.Item(DeviceNumber).AlarmOnPage(1, j) = True
                    Else
                        DataDevices.Item(DeviceNumber).AlarmOnPage(1, j) = False
                    End If
                Else
                    DataDevices.Item(DeviceNumber).AlarmOnPage(1, j) = False
                End If

                If ChartSettings(j).AlarmActive(2) And ChartSettings(j).AlarmEnabled Then
                    If value < ChartSettings(j).AlarmValue(2) Then
                        DataDevices.Item(DeviceNumber).AlarmOnPage(2, j) = True
                    Else
                        DataDevices.Item(DeviceNumber).AlarmOnPage(2, j) = False
                    End If
                Else
                    DataDevices.Item(DeviceNumber).AlarmOnPage(2, j) = False
                End If

                If ChartSettings(j).AlarmActive(3) And ChartSettings(j).AlarmEnabled Then
                    If value < ChartSettings(j).AlarmValue(3) Then
                        DataDevices.Item(DeviceNumber).AlarmOnPage(3, j) = True
                    Else
                        DataDevices.Item(DeviceNumber).AlarmOnPage(3, j) = False
                    End If
                Else
                    DataDevices.Item(DeviceNumber).AlarmOnPage(3, j) = False
                End If
            Else
                DataDevices.Item(DeviceNumber).AlarmOnPage(0, j) = False
                DataDevices.Item(DeviceNumber).AlarmOnPage(1, j) = False
                DataDevices.Item(DeviceNumber).AlarmOnPage(2, j) = False
                DataDevices.Item(DeviceNumber).AlarmOnPage(3, j) = False
            End If
        Next
    End Sub


    ''' <summary>
    ''' Mute state belongs to the current page only; AlarmSub() checks it page by page.
    ''' </summary>
    Private Sub RedMutedEventSub(sender As Object, e As BoolEventArgs)
        If e.Val Then
            ChartSettings(CurrentPage).RedMuted = True
        Else
            ChartSettings(CurrentPage).RedMuted = False
        End If
    End Sub

    Private Sub YellowMutedEventSub(sender As Object, e As BoolEventArgs)
        If e.Val Then
            ChartSettings(CurrentPage).YellowMuted = True
        Else
            ChartSettings(CurrentPage).YellowMuted = False
        End If
    End Sub

#End Region

#Region "DeviceSelect"

    ''' <summary>
    ''' Shows or hides a fixed entry on the current page: it records ActiveOnPage for this page and
    ''' shows its colour picker and series, or the reverse. The Contains tests keep a series from
    ''' being added twice or removed when absent.
    ''' </summary>
    Private Sub DeviceCheckedEventSub(sender As Object, e As DataCheckedEventArgs)

        Try
            If e.Checked Then
                DataDevices.Item(e.index).DeviceColor.Visible = True
                DataDevices.Item(e.index).ActiveOnPage(CurrentPage) = True
                If Not DataChartUC.Chart_Main.Series.Contains(DataDevices.Item(e.index).DataSerie) Then
                    DataChartUC.Chart_Main.Series.Add(DataDevices.Item(e.index).DataSerie)
                End If

            Else
                DataDevices.Item(e.index).DeviceColor.Visible = False
                DataDevices.Item(e.index).ActiveOnPage(CurrentPage) = False
                If DataChartUC.Chart_Main.Series.Contains(DataDevices.Item(e.index).DataSerie) Then
                    DataChartUC.Chart_Main.Series.Remove(DataDevices.Item(e.index).DataSerie)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as DeviceCheckedEventSub for gas entries, but the entry comes as the reference in
    ''' e.device, which stays valid when DeleteGasAnalysers shifts list positions.
    ''' </summary>
    Private Sub SDADeviceCheckedEventSub(sender As Object, e As DataCheckedEventArgs)

        Try
            If e.Checked Then
                e.device.DeviceColor.Visible = True
                e.device.ActiveOnPage(CurrentPage) = True
                If Not DataChartUC.Chart_Main.Series.Contains(e.device.DataSerie) Then
                    DataChartUC.Chart_Main.Series.Add(e.device.DataSerie)
                End If

            Else
                e.device.DeviceColor.Visible = False
                e.device.ActiveOnPage(CurrentPage) = False
                If DataChartUC.Chart_Main.Series.Contains(e.device.DataSerie) Then
                    DataChartUC.Chart_Main.Series.Remove(e.device.DataSerie)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "PageDisplay"

    ''' <summary>
    ''' Target of the ValueChanged lambda set in Init.
    ''' </summary>
    Private Sub DynamicAddDataSeriesRoutine()
        ReordenarDevices()
    End Sub

    ''' <summary>
    ''' Orders both lists as title row, empty-list label, active entries, inactive toggle button,
    ''' then inactive entries. For controls docked to the top, each BringToFront places the control
    ''' below those brought forward earlier, so the order of calls is the top-to-bottom order.
    ''' Active entries are made visible; inactive ones keep their visibility, which the toggle
    ''' buttons control.
    ''' </summary>
    Private Sub ReordenarDevices()
        Tlp_Titles0.BringToFront()
        Lb_NoDevices0.BringToFront()
        B_InactiveDepth.BringToFront()
        Dim anyActive As Boolean
        ' The first pass puts all entries after their headers; the passes below bring them forward
        ' again, active before inactive.
        For j As Integer = 0 To 7
            DataDevices.Item(j).UcDataDevice.BringToFront()
        Next
        TLP_Titles1.BringToFront()
        Lb_NoDevices1.BringToFront()
        B_InactiveTemp.BringToFront()
        For j As Integer = 8 To 15
            DataDevices.Item(j).UcDataDevice.BringToFront()
        Next

        'Dispositivos de profundidad activos primero.
        anyActive = False
        For j As Integer = 0 To 7
            If DataDevices.Item(j).Active Then
                DataDevices.Item(j).UcDataDevice.BringToFront()
                DataDevices.Item(j).UcDataDevice.Visible = True
                anyActive = True
            End If
        Next
        ' The label shows only when no depth entry is active.
        If anyActive Then
            Lb_NoDevices0.Visible = False
        Else
            Lb_NoDevices0.Visible = True
        End If
        B_InactiveDepth.BringToFront()
        For j As Integer = 0 To 7
            If Not DataDevices.Item(j).Active Then
                DataDevices.Item(j).UcDataDevice.BringToFront()
            End If
        Next

        'Dispositivos de temperatura activos primero.
        anyActive = False
        For j As Integer = 8 To 15
            If DataDevices.Item(j).Active Then
                DataDevices.Item(j).UcDataDevice.BringToFront()
                DataDevices.Item(j).UcDataDevice.Visible = True
                anyActive = True
            End If
        Next
        If anyActive Then
            Lb_NoDevices1.Visible = False
        Else
            Lb_NoDevices1.Visible = True
        End If
        B_InactiveTemp.BringToFront()
        For j As Integer = 8 To 15
            If Not DataDevices.Item(j).Active Then
                DataDevices.Item(j).UcDataDevice.BringToFront()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each of these three buttons shows or hides its own list panel.
    ''' </summary>
    Private Sub B_DisplayDepthDevices_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_DisplayDepthDevices.Click
        Pl_Depth.Visible = Not Pl_Depth.Visible
    End Sub

    Private Sub B_DisplayTempDevices_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_DisplayTempDevices.Click
        Pl_Temp.Visible = Not Pl_Temp.Visible
    End Sub

    Private Sub B_DisplaySDADevices_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_DisplaySDADevices.Click
        Pl_SDA.Visible = Not Pl_SDA.Visible
    End Sub

    ''' <summary>
    ''' Shows or hides only the inactive depth entries, since active ones stay visible either way;
    ''' Language keeps the caption matched to DepthInExpanded.
    ''' </summary>
    Private Sub B_InactiveDepthClick(ByVal sender As Object, ByVal e As EventArgs) Handles B_InactiveDepth.Click
        If Not DepthInExpanded Then
            DepthInExpanded = True
            B_InactiveDepth.Text = CollapseBreathingText

            For j As Integer = 0 To 7
                If Not DataDevices.Item(j).Active Then
                    DataDevices.Item(j).UcDataDevice.Visible = True
                End If
            Next
        Else
            DepthInExpanded = False
            B_InactiveDepth.Text = CollapsegasText
            For j As Integer = 0 To 7
                If Not DataDevices.Item(j).Active Then
                    DataDevices.Item(j).UcDataDevice.Visible = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same as B_InactiveDepthClick for temperature entries 8-15.
    ''' </summary>
    Private Sub B_InactiveTempClick(ByVal sender As Object, ByVal e As EventArgs) Handles B_InactiveTemp.Click
        If Not TempInExpanded Then
            TempInExpanded = True
            B_InactiveTemp.Text = CollapseBreathingText

            For j As Integer = 8 To 15
                If Not DataDevices.Item(j).Active Then
                    DataDevices.Item(j).UcDataDevice.Visible = True
                End If
            Next
        Else
            TempInExpanded = False
            B_InactiveTemp.Text = CollapsegasText
            For j As Integer = 8 To 15
                If Not DataDevices.Item(j).Active Then
                    DataDevices.Item(j).UcDataDevice.Visible = False
                End If
            Next
        End If
    End Sub
#End Region

#Region "PageSetChange"

    ''' <summary>
    ''' Steps back one page, never below 0; in the editing state it only blinks B_Edit.
    ''' </summary>
    Private Sub PageLeft(ByVal sender As Object, ByVal e As EventArgs) Handles B_PageLeft.Click
        If ChartOnPopup Then
            StartBlinkTimer_ButtonText(B_Edit)
        Else

            If CurrentPage > 0 Then
                CurrentPage -= 1
            End If
            ' After a step left there is always a page to the right.
            B_PageRight.Enabled = True

            If CurrentPage = 0 Then
                B_PageLeft.Enabled = False
            Else
                B_PageLeft.Enabled = True
            End If

            Lb_CurrentPage.Text = (CurrentPage + 1).ToString
            PaintActualPage()
        End If
    End Sub

    ''' <summary>
    ''' Steps forward, never past PageQty - 1, and disables the right button on the last page; in
    ''' the editing state it only blinks B_Edit.
    ''' </summary>
    Private Sub PageRight(ByVal sender As Object, ByVal e As EventArgs) Handles B_PageRight.Click
        If ChartOnPopup Then
            StartBlinkTimer_ButtonText(B_Edit)
        Else
            If CurrentPage < PageQty - 1 Then
                CurrentPage += 1
            End If

            B_PageLeft.Enabled = True

            If CurrentPage = PageQty - 1 Then
                B_PageRight.Enabled = False
            End If

            Lb_CurrentPage.Text = (CurrentPage + 1).ToString
            PaintActualPage()
        End If

    End Sub

    Private Sub AddPage(ByVal sender As Object, ByVal e As EventArgs) Handles B_AddPAge.Click
        If ChartOnPopup Then
            StartBlinkTimer_ButtonText(B_Edit)
        Else
            AddNewPage()
        End If
    End Sub

    ''' <summary>
    ''' Appends a page, makes it current and extends every entry's per-page arrays. Active and
    ''' colour keep their old pages and get False and Blue for the new one, while AlarmOnPage is
    ''' reallocated without Preserve, clearing alarm flags on all pages until the next readings set
    ''' them again.
    ''' </summary>
    Private Sub AddNewPage()
        AddNewPageData()
        CurrentPage = PageQty - 1
        B_PageRight.Enabled = False
        B_PageLeft.Enabled = True
        B_DelPage.Enabled = True

        For j As Integer = 0 To DataDevices.Count - 1

            ReDim Preserve DataDevices.Item(j).ActiveOnPage(0 To PageQty - 1)
            ReDim Preserve DataDevices.Item(j).ColorOnPage(0 To PageQty - 1)
            DataDevices.Item(j).ActiveOnPage(CurrentPage) = False
            DataDevices.Item(j).ColorOnPage(CurrentPage) = Color.Blue
            ReDim DataDevices.Item(j).AlarmOnPage(0 To 3, 0 To PageQty - 1)
            ' Index 0 matches Blue in the colour mapping of PaintActualPageSeries.
            DataDevices.Item(j).DeviceColor.CB_Color.SelectedIndex = 0 'Blue
        Next
        Lb_CurrentPage.Text = (CurrentPage + 1).ToString
        Lb_TotalPages.Text = (PageQty.ToString)
        PaintActualPage()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the current page; refused in the editing state.
    ''' </summary>
    Private Sub DeletePage(ByVal sender As Object, ByVal e As EventArgs) Handles B_DelPage.Click

        If ChartOnPopup Then
            StartBlinkTimer_ButtonText(B_Edit)
        Else
            If MessageBox.Show(LANG.GetStreC, LANG.GetStrec, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                DeletePageAt(CurrentPage)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes page index from ChartSettings and from every entry's per-page arrays, then steps
    ''' CurrentPage back one unless it is 0. With a single page it only disables the delete button.
    ''' </summary>
    Private Sub DeletePageAt(ByVal index As Integer)
        If PageQty < 2 Then
            B_DelPage.Enabled = False
        Else
            Dim temp As Integer = 0
            ' Structure copies of the settings; their array fields still refer to the same arrays.
            Dim tempData(0 To PageQty - 1) As ChartSetting
            For j As Integer = 0 To PageQty - 1
                tempData(j) = ChartSettings(j)
            Next

            PageQty -= 1
            ReDim ChartSettings(0 To PageQty - 1)

            temp = 0
            For j As Integer = 0 To PageQty - 1
                ' temp becomes 1 at the deleted index, so later pages shift down by one. Pages 0,
                ' 1, 2 with index 1 keep old 0 and old 2; with index 2 the loop never reaches it
                ' and keeps old 0 and 1.
                If j = index Then
                    temp += 1
                End If
                ChartSettings(j) = tempData(j + temp)
            Next


            For j As Integer = 0 To DataDevices.Count - 1

                ' PageQty is already reduced, so 0 To PageQty spans the old page count.
                Dim tempColorarray(0 To PageQty) As Color
                Dim tempBooleanArray(0 To PageQty) As Boolean
                Dim tempAlarmArray(0 To 3, 0 To PageQty) As Boolean

                For i As Integer = 0 To PageQty
                    tempColorarray(i) = DataDevices.Item(j).ColorOnPage(i)
                    tempBooleanArray(i) = DataDevices.Item(j).ActiveOnPage(i)
                    tempAlarmArray(0, i) = DataDevices.Item(j).AlarmOnPage(0, i)
                    tempAlarmArray(1, i) = DataDevices.Item(j).AlarmOnPage(1, i)
                    tempAlarmArray(2, i) = DataDevices.Item(j).AlarmOnPage(2, i)
                    tempAlarmArray(3, i) = DataDevices.Item(j).AlarmOnPage(3, i)

                Next

                ReDim DataDevices.Item(j).ColorOnPage(0 To PageQty - 1)
                ReDim DataDevices.Item(j).ActiveOnPage(0 To PageQty - 1)
                ' All three arrays are reallocated at the new size and refilled from the copies
                ' with the same skip as above.
                ReDim DataDevices.Item(j).AlarmOnPage(0 To 3, 0 To PageQty - 1)

                temp = 0
                For a As Integer = 0 To PageQty - 1
                    If a = index Then
                        temp += 1
                    End If
                    DataDevices.Item(j).ColorOnPage(a) = tempColorarray(a + temp)
                    DataDevices.Item(j).ActiveOnPage(a) = tempBooleanArray(a + temp)
                    DataDevices.Item(j).AlarmOnPage(0, a) = tempAlarmArray(0, a + temp)
                    DataDevices.Item(j).AlarmOnPage(1, a) = tempAlarmArray(1, a + temp)
                    DataDevices.Item(j).AlarmOnPage(2, a) = tempAlarmArray(2, a + temp)
                    DataDevices.Item(j).AlarmOnPage(3, a) = tempAlarmArray(3, a + temp)
                Next

            Next

            If PageQty < 2 Then
                B_DelPage.Enabled = False
            Else
                B_DelPage.Enabled = True
            End If

            ' Deleting the last page while on it leaves CurrentPage on the new last page; deleting
            ' page 0 while on it keeps 0, which now shows the former page 1.
            If CurrentPage > 0 Then
                CurrentPage -= 1
            End If

            If CurrentPage = 0 Then
                B_PageLeft.Enabled = False
            Else
                B_PageLeft.Enabled = True
            End If
            If CurrentPage = PageQty - 1 Then
                B_PageRight.Enabled = False
            Else
                B_PageRight.Enabled = True
            End If
            Lb_CurrentPage.Text = (CurrentPage + 1).ToString
            Lb_TotalPages.Text = (PageQty.ToString)

            PaintActualPage()
        End If


    End Sub

    ''' <summary>
    ''' Appends one page with default settings and raises PageQty. It leaves the entries' per-page
    ''' arrays alone, so callers resize them: AddNewPage does, and Init sizes them after calling
    ''' this.
    ''' </summary>
    Private Sub AddNewPageData()
        PageQty += 1
        ReDim Preserve ChartSettings(0 To PageQty - 1)
        ChartSettings(PageQty - 1).Title = LANG.GetStrap
        ' Each page gets new arrays of its own, so pages created here share none.
        ChartSettings(PageQty - 1).AxisLimits = {System.Double.NaN, System.Double.NaN, System.Double.NaN, System.Double.NaN}
        ' ReDim x(3) gives four elements, 0 to 3, one per alarm level, starting False and 0.
        ReDim ChartSettings(PageQty - 1).AlarmActive(3)
        ReDim ChartSettings(PageQty - 1).AlarmValue(3)
        ChartSettings(PageQty - 1).AlarmEnabled = False
        ' The alarm texts start as 10, 9, 1 and 0, but the AlarmValue thresholds used in the
        ' checks stay 0 until PageDataComplete copies the chart's values.
        ChartSettings(PageQty - 1).AlarmHR = CStr(10)
        ChartSettings(PageQty - 1).AlarmHY = CStr(9)
        ChartSettings(PageQty - 1).AlarmLY = CStr(1)
        ChartSettings(PageQty - 1).AlarmLR = CStr(0)
        ChartSettings(PageQty - 1).AlarmScaling = False
        ChartSettings(PageQty - 1).ScaleYmax = CStr(1)
        ChartSettings(PageQty - 1).ScaleYmin = CStr(0)
        ChartSettings(PageQty - 1).ScaleXmax = CStr(1)
        ChartSettings(PageQty - 1).ScaleXmin = CStr(0)
    End Sub

    ''' <summary>
    ''' Shows ChartSettings(CurrentPage) and the series active on that page; called after anything
    ''' changes CurrentPage or the set of pages.
    ''' </summary>
    Public Sub PaintActualPage()
        PaintActualPageData()
        PaintActualPageSeries()
    End Sub

    ''' <summary>
    ''' Pushes the page's settings into the chart control, the reverse of PageDataComplete;
    ''' ApplyAxisLimits runs last, after limits and scaling are set.
    ''' </summary>
    Private Sub PaintActualPageData()
        DataChartUC.Lb_PageTitle.Text = ChartSettings(CurrentPage).Title
        DataChartUC.AxisLimits = ChartSettings(CurrentPage).AxisLimits
        DataChartUC.AlarmActive = ChartSettings(CurrentPage).AlarmActive
        DataChartUC.AlarmValue = ChartSettings(CurrentPage).AlarmValue

        DataChartUC.Lb_HighActionValue.Text = ChartSettings(CurrentPage).AlarmHR
        DataChartUC.Lb_HighNoActionValue.Text = ChartSettings(CurrentPage).AlarmHY
        DataChartUC.Lb_LowNoActionValue.Text = ChartSettings(CurrentPage).AlarmLY
        DataChartUC.Lb_LowActionValue.Text = ChartSettings(CurrentPage).AlarmLR

        DataChartUC.TB_YMaxRange.Text = ChartSettings(CurrentPage).ScaleYmax
        DataChartUC.TB_YMinRange.Text = ChartSettings(CurrentPage).ScaleYmin
        DataChartUC.TB_SecondsToView.Text = ChartSettings(CurrentPage).ScaleXmax
        DataChartUC.TB_SecondsToStart.Text = ChartSettings(CurrentPage).ScaleXmin

        If ChartSettings(CurrentPage).AlarmEnabled Then
            DataChartUC.SetAlarmLevelsAndStripLines(True)
        Else
            DataChartUC.SetAlarmLevelsAndStripLines(False)
        End If

        ' Auto scaling is kept in this label's text, which PageDataComplete reads back.
        If ChartSettings(CurrentPage).AlarmScaling Then
            DataChartUC.Lb_AutoScale.Text = LANG.GetStreB
            DataChartUC.CheckClick(False)
        Else
            DataChartUC.Lb_AutoScale.Text = LANG.GetStrap
            DataChartUC.CheckClick(True)
        End If
        DataChartUC.ApplyAxisLimits()
    End Sub

    ''' <summary>
    ''' For each entry, shows or hides its series and colour picker according to
    ''' ActiveOnPage(CurrentPage).
    ''' </summary>
    Private Sub PaintActualPageSeries()
        For j As Integer = 0 To DataDevices.Count - 1
            'Revisa si el dispositivo tenia que ser mostrado en esta página
            If DataDevices.Item(j).ActiveOnPage(CurrentPage) Then
                'Agrega la serie al chart
                If Not DataChartUC.Chart_Main.Series.Contains(DataDevices.Item(j).DataSerie) Then
                    DataChartUC.Chart_Main.Series.Add(DataDevices.Item(j).DataSerie)
                End If
                DataDevices.Item(j).UcDataDevice.CB_Active.Text = LANG.GetStreB

                'muestra el color que estaba seleccionado
                DataDevices.Item(j).DeviceColor.Visible = True

                ' Calls the colour handler directly to apply this page's colour to the series'
                ' non-marker points.
                DataSerieColorChangedEvntSub(Me, New DataColorEventArgs(DataDevices.Item(j), DataDevices.Item(j).ColorOnPage(CurrentPage)))

                'Ajuste del selector de color en el histórico
                Dim temp As Integer

                ' Maps the page colour to a picker index; any colour outside these ten, including
                ' one loaded under a name FromName does not know, selects index 0.
                Select Case DataDevices.Item(j).ColorOnPage(CurrentPage)
                    Case Color.Blue
                        temp = 0
                    Case Color.DarkBlue
                        temp = 1
                    Case Color.Purple
                        temp = 2
                    Case Color.Fuchsia
                        temp = 3
                    Case Color.Red
                        temp = 4
                    Case Color.DarkRed
                        temp = 5
                    Case Color.Orange
                        temp = 6
                    Case Color.DarkOrange
                        temp = 7
                    Case Color.Green
                        temp = 8
                    Case Color.DarkGreen
                        temp = 9
                    Case Else
                        temp = 0
                End Select

                DataDevices.Item(j).DeviceColor.CB_Color.SelectedIndex = temp

            Else
                'Deshabilita el color del selector en el histórico
                DataDevices.Item(j).DeviceColor.Visible = False
                'oculta la serie del chart
                'muestra la palabra de mostrar dispositivo
                If DataChartUC.Chart_Main.Series.Contains(DataDevices.Item(j).DataSerie) Then
                    DataChartUC.Chart_Main.Series.Remove(DataDevices.Item(j).DataSerie)
                End If
                DataDevices.Item(j).UcDataDevice.CB_Active.Text = LANG.GetStrap
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Sets every caption for the given language and passes it on to the chart control; an
    ''' unmatched value takes the Case Else texts. Toggle captions follow ChartOnPopup,
    ''' DepthInExpanded and TempInExpanded, so a language change keeps them matched to the visible
    ''' state.
    ''' </summary>
    Public Sub Language(ByVal _language As String)
        Try
            Select Case _language
                Case LANG.GetStrbE
                    B_DisplayDepthDevices.Text = LANG.GetStreD
                    B_DisplayTempDevices.Text = LANG.GetStred
                    B_DisplaySDADevices.Text = LANG.GetStreE
                    Lb_NameTitle0.Text = LANG.GetStree
                    Lb_NameTitle1.Text = LANG.GetStree
                    Lb_AddressTitle0.Text = LANG.GetStreF
                    Lb_AddressTitle1.Text = LANG.GetStreF
                    Lb_NoDevices0.Text = LANG.GetStref
                    Lb_NoDevices1.Text = LANG.GetStref
                    B_SaveDataChart.Text = LANG.GetStreG
                    B_DelPage.Text = LANG.GetStreg
                    B_AddPAge.Text = LANG.GetStreH
                    Lb_PageStr.Text = LANG.GetStrEg
                    Expandtext = LANG.GetStreh
                    ExpandBreathingText = LANG.GetStreI
                    If Not ChartOnPopup Then
                        B_Edit.Text = Expandtext
                    Else
                        B_Edit.Text = ExpandBreathingText
                    End If

                    CollapsegasText = LANG.GetStrei
                    CollapseBreathingText = LANG.GetStreJ
                    If Not DepthInExpanded Then
                        B_InactiveDepth.Text = CollapsegasText
                    Else
                        B_InactiveDepth.Text = CollapseBreathingText
                    End If

                    If Not TempInExpanded Then
                        B_InactiveTemp.Text = CollapsegasText
                    Else
                        B_InactiveTemp.Text = CollapseBreathingText
                    End If

                    ' Every entry's colour picker is relabelled, gas entries included.
                    For j As Integer = 0 To DataDevices.Count - 1
                        DataDevices.Item(j).DeviceColor.Lb_TItle.Text = LANG.GetStrej
                        DataDevices.Item(j).DeviceColor.T_NewData.Text = LANG.GetStreK
                        DataDevices.Item(j).DeviceColor.Lb_lastchangetitle.Text = LANG.GetStrek
                        DataDevices.Item(j).DeviceColor.Lb_chart.Text = LANG.GetStreL
                    Next
                    'Instancias de otros objetos.
                    DataChartUC.Language(_language)
                ' LCase of the same member as the first Case, since VB names ignore case; Select
                ' Case takes the first branch that matches.
                Case LCase(LANG.GetStrbe)
                    B_DisplayDepthDevices.Text = LANG.GetStrel
                    B_DisplayTempDevices.Text = LANG.GetStreM
                    B_DisplaySDADevices.Text = LANG.GetStrem
                    Lb_NameTitle0.Text = LANG.GetStreN
                    Lb_NameTitle1.Text = LANG.GetStreN
                    Lb_AddressTitle0.Text = LANG.GetStren
                    Lb_AddressTitle1.Text = LANG.GetStren
                    Lb_NoDevices0.Text = LANG.GetStreO
                    Lb_NoDevices1.Text = LANG.GetStreO
                    B_SaveDataChart.Text = LANG.GetStreo
                    B_DelPage.Text = LANG.GetStreP
                    B_AddPAge.Text = LANG.GetStrep
                    Lb_PageStr.Text = LANG.GetStreQ
                    Expandtext = LANG.GetStreq
                    ExpandBreathingText = LANG.GetStreR

                    If Not ChartOnPopup Then
                        B_Edit.Text = Expandtext
                    Else
                        B_Edit.Text = ExpandBreathingText
                    End If

                    CollapsegasText = LANG.GetStrer
                    CollapseBreathingText = LANG.GetStreS
                    If Not DepthInExpanded Then
                        B_InactiveDepth.Text = CollapsegasText
                    Else
                        B_InactiveDepth.Text = CollapseBreathingText
                    End If

                    If Not TempInExpanded Then
                        B_InactiveTemp.Text = CollapsegasText
                    Else
                        B_InactiveTemp.Text = CollapseBreathingText
                    End If

                    For j As Integer = 0 To DataDevices.Count - 1
                        DataDevices.Item(j).DeviceColor.Lb_TItle.Text = LANG.GetStres
                        DataDevices.Item(j).DeviceColor.T_NewData.Text = LANG.GetStreT
                        DataDevices.Item(j).DeviceColor.Lb_lastchangetitle.Text = LANG.GetStret
                        DataDevices.Item(j).DeviceColor.Lb_chart.Text = LANG.GetStreU
                    Next
                    DataChartUC.Language(_language)
                Case LANG.GetStrbF
                    B_DisplayDepthDevices.Text = LANG.GetStreu
                    B_DisplayTempDevices.Text = LANG.GetStreV
                    B_DisplaySDADevices.Text = LANG.GetStrem
                    Lb_NameTitle0.Text = LANG.GetStrEA
                    Lb_NameTitle1.Text = LANG.GetStrEA
                    Lb_AddressTitle0.Text = LANG.GetStreF
                    Lb_AddressTitle1.Text = LANG.GetStreF
                    Lb_NoDevices0.Text = LANG.GetStrev
                    Lb_NoDevices1.Text = LANG.GetStrev
                    B_SaveDataChart.Text = LANG.GetStreW
                    B_DelPage.Text = LANG.GetStrew
                    B_AddPAge.Text = LANG.GetStreX
                    Lb_PageStr.Text = LANG.GetStrex
                    Expandtext = LANG.GetStreY
                    ExpandBreathingText = LANG.GetStrey
                    If Not ChartOnPopup Then
                        B_Edit.Text = Expandtext
                    Else
                        B_Edit.Text = ExpandBreathingText
                    End If

                    CollapsegasText = LANG.GetStreZ
                    CollapseBreathingText = LANG.GetStrez

                    If Not DepthInExpanded Then
                        B_InactiveDepth.Text = CollapsegasText
                    Else
                        B_InactiveDepth.Text = CollapseBreathingText
                    End If

                    If Not TempInExpanded Then
                        B_InactiveTemp.Text = CollapsegasText
                    Else
                        B_InactiveTemp.Text = CollapseBreathingText
                    End If

                    For j As Integer = 0 To DataDevices.Count - 1
                        DataDevices.Item(j).DeviceColor.Lb_TItle.Text = LANG.GetStrFA
                        DataDevices.Item(j).DeviceColor.T_NewData.Text = LANG.GetStreK
                        DataDevices.Item(j).DeviceColor.Lb_lastchangetitle.Text = LANG.GetStrFa
                        DataDevices.Item(j).DeviceColor.Lb_chart.Text = LANG.GetStrFB
                    Next
                    DataChartUC.Language(_language)
                Case Else
                    B_DisplayDepthDevices.Text = LANG.GetStrDo
                    B_DisplayTempDevices.Text = LANG.GetStrEC
                    B_DisplaySDADevices.Text = LANG.GetStrem
                    Lb_NameTitle0.Text = LANG.GetStrEA
                    Lb_NameTitle1.Text = LANG.GetStrEA
                    Lb_AddressTitle0.Text = LANG.GetStrEB
                    Lb_AddressTitle1.Text = LANG.GetStrEB
                    Lb_NoDevices0.Text = LANG.GetStrdy
                    Lb_NoDevices1.Text = LANG.GetStrdy
                    B_SaveDataChart.Text = LANG.GetStrER
                    B_DelPage.Text = LANG.GetStrEN
                    B_AddPAge.Text = LANG.GetStrEK
                    Lb_PageStr.Text = LANG.GetStrEg
                    Expandtext = LANG.GetStrEQ
                    ExpandBreathingText = LANG.GetStrFb
                    If Not ChartOnPopup Then
                        B_Edit.Text = Expandtext
                    Else
                        B_Edit.Text = ExpandBreathingText
                    End If

                    CollapsegasText = LANG.GetStrdu
                    CollapseBreathingText = LANG.GetStrdV
                    If Not DepthInExpanded Then
                        B_InactiveDepth.Text = CollapsegasText
                    Else
                        B_InactiveDepth.Text = CollapseBreathingText
                    End If

                    If Not TempInExpanded Then
                        B_InactiveTemp.Text = CollapsegasText
                    Else
                        B_InactiveTemp.Text = CollapseBreathingText
                    End If

                    For j As Integer = 0 To DataDevices.Count - 1
                        DataDevices.Item(j).DeviceColor.Lb_TItle.Text = LANG.GetStrFA
                        DataDevices.Item(j).DeviceColor.T_NewData.Text = LANG.GetStrFC
                        DataDevices.Item(j).DeviceColor.Lb_lastchangetitle.Text = LANG.GetStrFc
                        DataDevices.Item(j).DeviceColor.Lb_chart.Text = LANG.GetStreU
                    Next
                    DataChartUC.Language(_language)
            End Select
        Catch ex As Exception

        End Try

    End Sub

End Class
