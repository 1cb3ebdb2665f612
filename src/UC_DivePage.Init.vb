' Builds one diver's dive page. The constructor does its work in this order: it stores the diver
' number, turns on double buffering, creates the chart-scaling form, copies the caption texts,
' attaches the control handlers and prepares the depth chart and its data. It then fills the two
' selector combos and subscribes to the dive-date and dive-error events. The field declarations
' give the page its starting state: running mode Idle, flags off, counters and gas values at zero.
' DiverNbr must be set before it is passed to Frm4_ChartScaling and before it is used to pick the
' combo entries.
Imports A
Imports DiverEvents = A.D
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.DateTimePicker
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Public Class UC_DivePage
    Inherits System.Windows.Forms.UserControl

#Region "Controls"

#End Region

#Region "Var"

    ''' <summary>
    ''' Zero-based diver index from the constructor. It selects entry DiverNbr of the diver combo
    ''' and entry DiverNbr + 4 of the GF chart combo.
    ''' </summary>
    Private DiverNbr As Byte = 0                                             'Store diver Nbr
    Private PS_DiverDWH As Byte = 0                                          'Store Diver DWarning Hours
    Private PS_DiverDWM As Byte = 0                                          'Store Diver DWarning Minutes

    Private Tmode As RunningMode = RunningMode.Idle                          'Current running mode
    Private TimerCounter As Double = 0                                       'Count number of sample for running mode dive

    Private PS_Profile_AutoSaving As Boolean = False                         'Autosaving ground profile active
    Private PS_Profile_Saved As Boolean = False                              'Profile saved yes/no
    ''' <summary>
    ''' This initializer runs as the page is constructed, before the constructor body. The starting
    ''' date therefore comes from ajd.alo.fO() at that moment.
    ''' </summary>
    Private PS_DiveDate As String = ajd.alo.fO()                             'Dive Date
    Private PS_Profile_Available As Boolean = False                          'Data recorded 
    Private PsHe_HeliumCocktail As Double = 0                                'Value of Helium in the Gas Cocktail
    Private PS_HeCocktail_Available As Boolean = False                       'Gas Cocktail available in computer yes/no
    Private PsO2_OpenCircuitCocktail As Double = 0

    Private BuhlmannCoeff As New List(Of String)                             'En - Buhlmann Gas Cocktail coefficients
    Private DecoOpenCircuitSettings As New List(Of OpenCircuitSetting)       'En - Open Gas Cocktail coefficients
    ''' <summary>
    ''' Declared with upper bound 1, so the array holds two slots, indices 0 and 1. FraCocktail and
    ''' DiverGasOld are sized the same way.
    ''' </summary>
    Private GasCocktail(1) As String
    Private FraCocktail(1) As String
    Private HeCocktail As Integer = -1
    Private PS_HeCocktailFra As String = ajd.alo.ap()

    ''' <summary>
    ''' Created together with the page, so other code sees an empty list rather than Nothing until
    ''' bailouts are added.
    ''' </summary>
    Public Bailouts As New List(Of Bailout)                                  'Decompression Bailout if user goes back on Open Circuit
    Private DecoBailout As Double = 0                                        'Bailout timer in Open Circuit Decompression

    Private LangMaxDwarning As Boolean = False
    Private LangMaxCNSO2T As Boolean = False
    Private LangMaxOTUO2T As Boolean = False
    Private LangMaxVpmRep As Boolean = False
    Private DiverNoDwarning As Boolean = False
    Private DiverBTWarning As Boolean = False

    Public ChartZoomOnMain As Boolean = False                                'Zoom on Main Chart yes/no
    Public ChartRealMax As Double = 0                                        'Main Chart real depth max when zoom button clicked
    Public ChartPlannedMax As Double = 0

    Private ColorStep As Color = Color.Blue
    Private PictureParts As Integer = 5
    Private O2BackgroundPart As Integer = 60                                 'Part1 Background 0 to 60 (O2% blue) 
    Private DiverGasOld(1) As DGas                                           'Previous Diver Gas cocktail 1 2

#End Region

    '***********************************************************************************************************************************************************
    '***********************************************************************************************************************************************************
    '***********************************************************************************************************************************************************

#Region "Translate"

    ''' <summary>
    ''' Unlike the other captions this text is in French. It ends with a space so that a value
    ''' appended to it reads as a separate word.
    ''' </summary>
    Private Serie_AutoSaving As String = "* Pour des raisons de puissance de calcul, les profils de plongée sont conservés toutes les "
    Private Serie_DiveAxis As String = "Dive Axis"
    Private Serie_DiveAxis_Depth As String = "Depth"
    Private Serie_DiveAxis_Temp As String = "Temp"
    Private Serie_DiveAxis_Press As String = "Press"
    Private Serie_Zoom_Real As String = "Result Dive Timer"
    Private Serie_DiveAxis_SP As String = "Pre S/P Point"
    Private Serie_DiveAxis_SpeedAlarm As String = "Speed Alarm"
    Private Serie_DiveAxis_Alarm As String = "Alarm"
    Private Serie_DiveAxis_DecoNeeded As String = "Deco Needed"
    Private Serie_DiveAxis_Warning As String = "Warning"
    Private Serie_DiveAxis_Bailout As String = "Bailout"
    Private Serie_DiveAxis_Ascent As String = "Ascent Reminder"
    Private Serie_DiveAxis_Decel As String = "Deceleration Pressure"
    Private Serie_Zoom_Planned As String = "Result Dive Planned"
    Private Serie_Annotation As String = "Annotation"

    Private Serie_DiveAxis_Deco As String = "Decompression"
    Private Serie_DiveAxis_DecoDepth As String = "Depth"
    Private Serie_DiveAxis_DecoTime As String = "Time"
    Private Serie_DiveAxis_DecoGF As String = "GF"
    Private Serie_DiveAxis_ColorBottom As String = "Color Bottom"
    Private Serie_DiveAxis_ColorStep As String = "Color Step"
    Private Serie_DiveAxis_RemainingTime As String = "Remaining time"
    Private Serie_DiveAxis_DecoO2 As String = "Deco Open Circuit"
    Private Serie_DiveAxis_DecoO2Bailout As String = "O2 Bailout"
    Private Serie_DiveAxis_DecoO2Start As String = "O2 Start deco"
    Private Serie_DiveAxis_DecoO2Elapsed As String = "O2 Elapsed time"
    Private Serie_DiveAxis_DecoO2StepBailout As String = "O2 Step bailout"


#End Region

    '***********************************************************************************************************************************************************
    '***********************************************************************************************************************************************************
    '***********************************************************************************************************************************************************

#Region "New"
    ''' <summary>
    ''' The Byte parameter allows 0 to 255, but only 0 to 7 select a diver entry and only 0 to 3
    ''' select a GF chart entry. Larger numbers leave those combos unselected.
    ''' </summary>
    Public Sub New(ByVal _divernbr As Byte)

      ' Cet appel est requis par le concepteur.
      InitializeComponent()
      ' Double buffering on the user control paints through an off-screen buffer, which keeps
      ' frequent chart redraws from flickering. SharedSub.DoubleBuffered is then applied to each
      ' of the three charts.
      Me.DoubleBuffered = True

      'Chart
      SharedSub.DoubleBuffered(Chart_DiveProfile)
      'DSat Curve
      SharedSub.DoubleBuffered(chart_Decompression)
      'O2 Exposure
      SharedSub.DoubleBuffered(chart_O2Exposure)

      ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
      DiverNbr = _divernbr

      ' The form receives this page and the diver number, so it must be created after DiverNbr is
      ' assigned; otherwise it would get the default 0.
      ChartScalingForm = New Frm4_ChartScaling(Me, DiverNbr)

      ' Translations are set on INIT only. After init, language change
      ' Controls Language are not refresh
      SetTranslation()

      ' Handlers are attached only once, here in the constructor. Calling RegisterEvents again
      ' would attach each handler a second time and run it twice per event.
      RegisterEvents()

      ' The chart area, the real-value array and the phase lists are prepared here, before
      ' anything that could start a dive runs.
      InitCharts()

      ' Choose Diver
      ComboBox_Diver.Items.Clear()
      ' Both combos are cleared before filling, so each ends up with exactly the eight entries
      ' added by the loop below.
      ComboBox_GFchart.Items.Clear()
      For i As Integer = 0 To 7
        ' Each entry is the text from ajd.alo.mP() followed by the one-based number, so index i
        ' shows i + 1.
        ComboBox_Diver.Items.Add(ajd.alo.mP() & (i + 1).ToString)
        ComboBox_GFchart.Items.Add(ajd.alo.mP() & (i + 1).ToString)
      Next
      ' Any exception from selecting an entry, including one raised by a selection handler, is
      ' swallowed so the constructor still reaches the event subscriptions.
      Try
        ' The bound check prevents an out-of-range index. For example, DiverNbr 2 selects entry 2
        ' ("…3") here and entry 6 in the GF combo.
        If DiverNbr < ComboBox_Diver.Items.Count Then ComboBox_Diver.SelectedIndex = DiverNbr
        ' DiverNbr + 4 is computed as Integer, so it cannot overflow the Byte. DiverNbr 3 gives 7,
        ' the last entry; DiverNbr 4 gives 8, which fails the check and leaves the GF combo
        ' unselected.
        If DiverNbr + 4 < ComboBox_GFchart.Items.Count Then ComboBox_GFchart.SelectedIndex = DiverNbr + 4

      Catch ex As Exception
      End Try

      ' These handlers are attached last, after the charts and combos exist. Each constructed page
      ' adds its own pair of handlers.
      AddHandler DiverEvents.NewDiveDate, AddressOf DiverEvents_NewDiveDate
      AddHandler DiverEvents.DiveError, AddressOf DiverEvents_DiveError

    End Sub

#End Region

#Region "Init"
    ''' <summary>
    ''' Message and caption texts of the page, from the DiveText table.
    ''' </summary>
    Private Sub SetTranslation()
        str_ActionResumed = DiveText.ActionResumed
        str_ActionArrivedBottom = DiveText.ActionArrivedBottom
        str_ActionDecoAscent = DiveText.ActionDecoAscent
        str_ActionStartAscent = DiveText.ActionStartAscent
        str_StatusBottom = DiveText.StatusBottom
        str_StatusAscent = DiveText.StatusAscent
        str_MsgExceeded = DiveText.MsgExceeded
        str_MsgNitroxDive = DiveText.MsgNitroxDive
        str_MsgAirDive = DiveText.MsgAirDive
        str_MsgRepetitiveDive = DiveText.MsgRepetitiveDive
        str_MsgSingleDive = DiveText.MsgSingleDive
        str_MsgDecoTable = DiveText.MsgDecoTable
        str_MsgCurrentDepth = DiveText.MsgCurrentDepth
        str_MsgPlannedDepth = DiveText.MsgPlannedDepth
        str_MsgCurrentEAD = DiveText.MsgCurrentEAD
        str_MsgPlannedEAD = DiveText.MsgPlannedEAD
        str_MsgCurrentBT = DiveText.MsgCurrentBT
        str_MsgPlannedBT = DiveText.MsgPlannedBT
        str_MsgCurrentEBT = DiveText.MsgCurrentEBT
        str_MsgPlannedEBT = DiveText.MsgPlannedEBT
        str_MsgCurrentSchedule = DiveText.MsgCurrentSchedule
        str_MsgPlannedSchedule = DiveText.MsgPlannedSchedule
        str_MsgCheckDecoTable = DiveText.MsgCheckDecoTable
        str_MsgExceededCaption = DiveText.MsgExceededCaption
        str_MsgNoDecoOffset = DiveText.MsgNoDecoOffset
        str_BailoutCaption = DiveText.BailoutCaption
        str_MsgMaxBTOffset = DiveText.MsgMaxBTOffset
        str_CancelAscent_Msg = DiveText.CancelAscent_Msg
        str_CancelAscent_Caption = DiveText.CancelAscent_Caption
        str_areyousurequit = DiveText.areyousurequit
        str_areyousurestart = DiveText.areyousurestart
        str_newdive = DiveText.newdive
        str_errorId = DiveText.errorId
        str_newphase = DiveText.newphase
        str_Row_O2_Error = DiveText.Row_O2_Error
        str_BOTEmerged = DiveText.BOTEmerged
        str_errorDepth = DiveText.errorDepth
        str_errorBT = DiveText.errorBT
    End Sub

    ''' <summary>
    ''' Attaches the handlers of the page's buttons, sensor combos and chart check boxes.
    ''' </summary>
    Private Sub RegisterEvents()
        AddHandler B_Dive.Click, AddressOf B_DiveButton_Click
        AddHandler B_ResetDeco.Click, AddressOf Btn_DeleteDive_Click
        ' The finish-planning button and the apply-values button share one handler, so both run
        ' the same reload.
        AddHandler B_FinishPlanning.Click, AddressOf TS_DiveForm_Load
        AddHandler B_ApplySelectedValues.Click, AddressOf TS_DiveForm_Load
        AddHandler Cb_DiverSensor.SelectedIndexChanged, AddressOf cbo_U1_listTHeadDepth_SelectedIndexChanged
        AddHandler Cb_ChamberSensor.SelectedIndexChanged, AddressOf cbo_U1_listTHeadChest_SelectedIndexChanged
        ' Both sensor combos route mouse-wheel input to the same handler.
        AddHandler Cb_DiverSensor.MouseWheel, AddressOf UC_ClotureUSERCTRL_MouseWheel
        AddHandler Cb_ChamberSensor.MouseWheel, AddressOf UC_ClotureUSERCTRL_MouseWheel
        ' Each Custom/Default button pair only flips one flag: Custom sets it True and Default
        ' sets it False. The same pattern repeats for depth, EAD, BT and EBT.
        AddHandler B_DecoMD_Custom.Click, Sub() ManualDepth = True
        AddHandler B_DecoMD_Default.Click, Sub() ManualDepth = False
        AddHandler B_DecoMEAD_Custom.Click, Sub() ManualEAD = True
        AddHandler B_DecoMEAD_Default.Click, Sub() ManualEAD = False
        AddHandler B_DecoBT_Custom.Click, Sub() ManualBT = True
        AddHandler B_DecoBT_Default.Click, Sub() ManualBT = False
        AddHandler B_DecoEBT_Custom.Click, Sub() ManualEBT = True
        AddHandler B_DecoEBT_Default.Click, Sub() ManualEBT = False
        AddHandler B_DiveAxis.Click, AddressOf ChartSetizePopUp
        AddHandler B_SaveChart.Click, AddressOf ChartDivesSave
        AddHandler B_ZoomRealDive.Click, AddressOf RealDepth
        AddHandler B_ZoomPlannedDive.Click, AddressOf PlannedDepth
        ' The real-series and planned-series check boxes have separate handlers, while the
        ' annotation check box reuses MonitorRealChartCheck.
        AddHandler Check_RealDiveSerie.CheckedChanged, AddressOf Checkbox12_CheckedChanged
        AddHandler Check_PlannedDiveSerie.CheckedChanged, AddressOf Checkbox13_CheckedChanged
        AddHandler Check_AnnotationSerie.CheckedChanged, AddressOf MonitorRealChartCheck
    End Sub

    ''' <summary>
    ''' Chart area and series of the depth chart (0 real, 1 planned, 2 time points, 3 current
    ''' point), the real-profile store and the phase lists. The decimation window is 2 x 60
    ''' samples plus a raw tail of 60.
    ''' </summary>
    Private Sub InitCharts()
        ' Failures while adding the chart area or resetting the axes are ignored, so the data
        ' arrays and lists below are still created.
        Try
            DepthChart.ChartAreas.Add(New ChartArea)
            ResetChartAxis()
        Catch ex As Exception
        End Try
        ' ReDim with upper bound 0 leaves a one-element array, which discards any earlier
        ' real-profile values.
        ReDim mvChartRealValue(0)
        ' Fresh empty lists replace any previous phases and planned steps, so the chart starts
        ' without data.
        Phases = New List(Of Phase)
        Planned = New List(Of PlannedStep)
        ' Upper bound 1 gives two slots, indices 0 and 1, all reset to their default value.
        ReDim ButtonAltFound(1)
        ' MaxRealtimeChart, RealtimeChartTail and ChartLinecolor are set here on every call to
        ' InitCharts, not only once at declaration.
        MaxRealtimeChart = 2
        RealtimeChartTail = 60
        ChartLinecolor = Color.Blue
    End Sub
#End Region

  End Class
