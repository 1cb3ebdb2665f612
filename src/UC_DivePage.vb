' Partial UserControl class that, in this part, only declares fields and no methods. The Friend
' WithEvents fields hold the page's Windows Forms controls, so handlers in the class can attach to
' them with Handles clauses and other types in the assembly can reach them. The remaining fields
' are page state; any that are not explicitly assigned start with their language defaults.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UC_DivePage
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each warning block pairs an enabling CheckBox with a NumericUpDown inside a Panel and
    ''' TableLayoutPanel, with labels around them; the NoDwarning, BTwarning and Bailout blocks
    ''' repeat this layout.
    ''' </summary>
    Friend WithEvents Pl_NoDwarning As Panel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents Lb_NoDwarning1 As Label
    Friend WithEvents Cb_NoDwarning As CheckBox
    Friend WithEvents Lb_NoDwarning3 As Label
    Friend WithEvents Panel49 As Panel
    Friend WithEvents NUD_NoDwarning As NumericUpDown
    Friend WithEvents Lb_NoDwarning2 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel51 As Panel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents Lb_BTwarning1 As Label
    Friend WithEvents Cb_BTwarning As CheckBox
    Friend WithEvents Lb_BTwarning3 As Label
    Friend WithEvents Panel52 As Panel
    Friend WithEvents NUD_BTwarning As NumericUpDown
    Friend WithEvents Lb_BTwarning2 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Panel24 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Cb_Bailout As CheckBox
    Friend WithEvents Lb_Bailout2 As Label
    Friend WithEvents Panel45 As Panel
    Friend WithEvents NUD_Bailout As NumericUpDown
    Friend WithEvents Lb_Bailout1 As Label
    Friend WithEvents Lb_InitialBailout As Label
    Friend WithEvents Label11 As Label
    ''' <summary>
    ''' Because these are WithEvents fields, replacing a control instance moves any Handles-bound
    ''' handlers onto the new instance.
    ''' </summary>
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents B_DiveAxis As Button
    Friend WithEvents B_SaveChart As Button
    Friend WithEvents Panel8 As Panel
    Friend WithEvents B_ZoomRealDive As Button
    Friend WithEvents Check_RealDiveSerie As CheckBox
    Friend WithEvents Pl_PlannedSerie As Panel
    Friend WithEvents B_ZoomPlannedDive As Button
    Friend WithEvents Check_PlannedDiveSerie As CheckBox
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Check_AnnotationSerie As CheckBox
    Friend WithEvents TLP_DecoCurrentStep As TableLayoutPanel
    Friend WithEvents Lb_DecoElapsedTime As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Lb_DecoStepTime As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Lb_DecoStep As Label
    Friend WithEvents Label2 As Label

    ''' <summary>
    ''' Byte fields are limited to 0 through 255 and start at 0.
    ''' </summary>
    Private SensorUsed As Byte
    Private ComboChamberUsed As Byte
    Private ComboDiverUsed As Byte

    ''' <summary>
    ''' Fields declared with Dim at class level are Private in Visual Basic, the same as the
    ''' explicitly Private fields above.
    ''' </summary>
    Dim CurrentPageState As PageState

    ''' <summary>
    ''' Booleans start as False, Doubles and Integers as 0, and Strings as Nothing until something
    ''' assigns them.
    ''' </summary>
    Dim LastValidatedMD As Double
    Dim UsingCustomMD As Boolean
    Dim AutoModeNeedsUpdate As Boolean

    Dim DiveMode As String

    Dim UsingCustomBT As Boolean
    Dim LastValidatedBT As Double
    Dim UsingCustomEBT As Boolean
    Dim LastValidatedEBT As Double

    ''' <summary>
    ''' The enabled flags and minute counts are separate fields, so a minute value stays stored even
    ''' while its enabled flag is False.
    ''' </summary>
    Dim NoDwarningEnabled As Boolean
    Dim NoDwarningMinutes As Integer
    Dim BTwarningEnabled As Boolean
    Dim BTwarningMinutes As Integer
    Dim BailoutEnabled As Boolean
    Dim BailoutMinutes As Integer

    Dim MainTable As DataTable
    Dim MainTableCD As DataTable

    ''' <summary>
    ''' Both constants hold fixed literal strings, Depth and BottomTime, and cannot be reassigned.
    ''' </summary>
    Const FieldWidth As String = "Depth"
    Const FieldHeight As String = "BottomTime"

    ''' <summary>
    ''' The lists and arrays are Nothing until they are created, so code must create them before it
    ''' adds items or reads elements.
    ''' </summary>
    Dim lstColumnsDeco As List(Of String)
    Dim lstGroupsDeco As List(Of Group)
    Dim IndexArray As String()
    Dim ValueArray As String()

    Dim NoDecoValuesToasted As Boolean
    Dim LoopCountOver30 As Integer
    ''' <summary>
    ''' Date fields start at Date.MinValue, midnight on 1 January of year 1, until they are
    ''' assigned.
    ''' </summary>
    Dim RTCdate As Date
    Dim CFGDataUpdate As String

    Dim DiveHasStarted As Date

    Dim CurrentGasBT As Double
    Dim CurrentSelectBT As Double
    Dim CurrentGasEBT As Double
    Dim CurrentSelectEBT As Double
    Dim CurrentGasMEAD As Double

    ''' <summary>
    ''' The six Loading flags are independent Booleans, and each one starts as False.
    ''' </summary>
    Dim LoadingDisplayedGas As Boolean
    Dim LoadingSelectedGas As Boolean
    Dim LoadingCustomMD As Boolean
    Dim LoadingCustomBT As Boolean
    Dim LoadingCustomEBT As Boolean
    Dim LoadingCustomMEAD As Boolean
    ''' <summary>
    ''' Public fields have no property wrapper, so any code that holds the control can read or
    ''' overwrite them directly.
    ''' </summary>
    Public TS_DiveStarted As Date
    Public Data_DiveTime As TimeSpan

    Public Ts_StrDiveStarted As String
    Public Ts_StrArrivedBottom As String
    Public Ts_StrAscentStarted As String
    Public Ts_StrArrivedSurface As String

    ''' <summary>
    ''' ChartScalingForm stays Nothing until a Frm4_ChartScaling instance is assigned to it.
    ''' </summary>
    Public ChartScalingForm As Frm4_ChartScaling
    Public ChartStarted As Boolean
    Public Chartxmin As Integer
    Public Chartxmax As Integer
    Public Chartymin As Integer
    Public Chartymax As Integer

    Dim IsCheckedDepthSerie As Boolean
    Dim DefaultSeriesColor As Color
    Dim RealDepthNewPointIndex As Integer
    Dim PlannedDepthSerieIndex As Integer

    Dim DepthChartStoredPoints As String

    ''' <summary>
    ''' ResultadosDeco starts as Nothing, not as an empty array, so reading its Length before it is
    ''' assigned throws.
    ''' </summary>
    Dim ResultadosDeco As ResultadoDeco()

    ''' <summary>
    ''' These seven strings share the layout used by the four groups below: TopRG and CF each with
    ''' O2, He and N2, plus one Total.
    ''' </summary>
    Dim Multiplier_TopRG_O2 As String
    Dim Multiplier_TopRG_He As String
    Dim Multiplier_TopRG_N2 As String
    Dim Multiplier_CF_O2 As String
    Dim Multiplier_CF_He As String
    Dim Multiplier_CF_N2 As String
    Dim Multiplier_Total As String

    ''' <summary>
    ''' The TT, ST, TS and TIEM prefixes each repeat those same seven suffixes, giving 28 string
    ''' fields.
    ''' </summary>
    Dim TT_TopRG_O2 As String
    Dim TT_TopRG_He As String
    Dim TT_TopRG_N2 As String
    Dim TT_CF_O2 As String
    Dim TT_CF_He As String
    Dim TT_CF_N2 As String
    Dim TT_Total As String
    Dim ST_TopRG_O2 As String
    Dim ST_TopRG_He As String
    Dim ST_TopRG_N2 As String
    Dim ST_CF_O2 As String
    Dim ST_CF_He As String
    Dim ST_CF_N2 As String
    Dim ST_Total As String
    Dim TS_TopRG_O2 As String
    Dim TS_TopRG_He As String
    Dim TS_TopRG_N2 As String
    Dim TS_CF_O2 As String
    Dim TS_CF_He As String
    Dim TS_CF_N2 As String
    Dim TS_Total As String
    Dim TIEM_TopRG_O2 As String
    Dim TIEM_TopRG_He As String
    Dim TIEM_TopRG_N2 As String
    Dim TIEM_CF_O2 As String
    Dim TIEM_CF_He As String
    Dim TIEM_CF_N2 As String
    Dim TIEM_Total As String
End Class
