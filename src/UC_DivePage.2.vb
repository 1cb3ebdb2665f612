Imports A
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
    ''' Byte keeps the diver number in 0 to 255, but only 0 to 7 match an entry in the diver combo.
    ''' </summary>
    Private DiverNbr As Byte = 0                                             'Store diver Nbr
    Private PS_DiverDWH As Byte = 0                                          'Store Diver DWarning Hours
    Private PS_DiverDWM As Byte = 0                                          'Store Diver DWarning Minutes

    Private Tmode As RunningMode = RunningMode.Idle                          'Current running mode
    ''' <summary>
    ''' Kept as Double so the sample count does not overflow during a long dive.
    ''' </summary>
    Private TimerCounter As Double = 0                                       'Count number of sample for running mode dive

    Private PS_Profile_AutoSaving As Boolean = False                         'Autosaving ground profile active
    Private PS_Profile_Saved As Boolean = False                              'Profile saved yes/no
    Private PS_DiveDate As String = ajd.alo.fO()                             'Dive Date
    Private PS_Profile_Available As Boolean = False                          'Data recorded 
    Private PsHe_HeliumCocktail As Double = 0                                'Value of Helium in the Gas Cocktail
    Private PS_HeCocktail_Available As Boolean = False                       'Gas Cocktail available in computer yes/no
    Private PsO2_OpenCircuitCocktail As Double = 0

    Private BuhlmannCoeff As New List(Of String)                             'En - Buhlmann Gas Cocktail coefficients
    Private DecoOpenCircuitSettings As New List(Of OpenCircuitSetting)       'En - Open Gas Cocktail coefficients
    ''' <summary>
    ''' Declared with upper bound 1, so this holds two entries, indexes 0 and 1, one per gas
    ''' cocktail. FraCocktail and DiverGasOld follow the same two-slot layout.
    ''' </summary>
    Private GasCocktail(1) As String
    Private FraCocktail(1) As String
    ''' <summary>
    ''' The start value -1 lies outside the 0 to 1 index range of the cocktail arrays.
    ''' </summary>
    Private HeCocktail As Integer = -1
    Private PS_HeCocktailFra As String = ajd.alo.ap()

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
    ''' _divernbr is the zero-based diver index. Values 0 to 7 select a diver entry, and any higher
    ''' value leaves both combos unselected.
    ''' </summary>
    Public Sub New(ByVal _divernbr As Byte)

      ' Cet appel est requis par le concepteur.
      InitializeComponent()
      ' Double buffering here and on the three charts reduces flicker when the profile,
      ' decompression and O2 exposure charts redraw.
      Me.DoubleBuffered = True

      'Chart
      SharedSub.DoubleBuffered(Chart_DiveProfile)
      'DSat Curve
      SharedSub.DoubleBuffered(chart_Decompression)
      'O2 Exposure
      SharedSub.DoubleBuffered(chart_O2Exposure)

      ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
      DiverNbr = _divernbr

      ' The scaling form is created once per page for this diver and holds a reference back to
      ' this control.
      ChartScalingForm = New Frm4_ChartScaling(Me, DiverNbr)

      ' Translations are set on INIT only. After init, language change
      ' Controls Language are not refresh
      SetTranslation()

      ' Events are registered before InitCharts and before the combos are filled. Handlers that
      ' react to chart or combo changes are then already attached when those changes happen here.
      RegisterEvents()

      InitCharts()

      ' Choose Diver
      ComboBox_Diver.Items.Clear()
      ComboBox_GFchart.Items.Clear()
      ' Eight entries, indexes 0 to 7. Each label shows index + 1, so the text ends in 1 to 8
      ' while SelectedIndex stays zero-based.
      For i As Integer = 0 To 7
        ' Both combos are filled from the same text and numbering, so their entries match one for
        ' one.
        ComboBox_Diver.Items.Add(ajd.alo.mP() & (i + 1).ToString)
        ComboBox_GFchart.Items.Add(ajd.alo.mP() & (i + 1).ToString)
      Next
      Try
        ' Setting SelectedIndex raises the selection events wired in RegisterEvents. Any exception
        ' from those handlers lands in the empty Catch below, so construction still finishes.
        If DiverNbr < ComboBox_Diver.Items.Count Then ComboBox_Diver.SelectedIndex = DiverNbr
        ' The GF chart list is offset by four from the diver list, so only divers 0 to 3 get a GF
        ' selection. For example, DiverNbr 2 selects GF entry 6, while DiverNbr 4 would need entry
        ' 8, which is not below the count of 8, so the combo stays unselected.
        If DiverNbr + 4 < ComboBox_GFchart.Items.Count Then ComboBox_GFchart.SelectedIndex = DiverNbr + 4

      Catch ex As Exception
      End Try

      ' These subscriptions come last, after the diver and GF combos are set. Dive dates and dive
      ' errors therefore reach a page whose selection is already made.
      AddHandler DiverEvents.NewDiveDate, AddressOf DiverEvents_NewDiveDate
      AddHandler DiverEvents.DiveError, AddressOf DiverEvents_DiveError

    End Sub

#End Region

  End Class
