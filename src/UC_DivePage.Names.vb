Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The pieces of UC_DivePage name the same controls differently. Each name here points at the
''' declared control of the page; controls of the other page variants that have no counterpart
''' in the layout are created without a place in it.
''' </summary>
Partial Public Class UC_DivePage
    Inherits System.Windows.Forms.UserControl

#Region "Main form, planning control, chart"
    ''' <summary>
    ''' My.Forms returns the project's default Frm1_Main instance and creates one if none exists or
    ''' the last one was disposed. Every read therefore reaches the same form until that form is
    ''' closed.
    ''' </summary>
    Private ReadOnly Property Main As Frm1_Main
        Get
            Return My.Forms.Frm1_Main
        End Get
    End Property

    ''' <summary>
    ''' UC_Page1 and the five properties after it all return the same DivePlanning instance. State
    ''' set through one name, such as a diluent chosen and read back through PageVW, is what every
    ''' other name sees, and none of them creates or replaces the control.
    ''' </summary>
    Friend ReadOnly Property UC_Page1 As UC_DivePlanning
        Get
            Return DivePlanning
        End Get
    End Property
    ''' <summary>
    ''' The phase code reads the planned depth, EAD, bottom time, EBT, diluent, O2 percentage and BT
    ''' limit through this name. DivePlanning must exist before ReadTableVW, Fill_2ndRow or
    ''' Fill_PhasesGrid run.
    ''' </summary>
    Friend ReadOnly Property PageVW As UC_DivePlanning
        Get
            Return DivePlanning
        End Get
    End Property
    Friend ReadOnly Property DiveSettings As UC_DivePlanning
        Get
            Return DivePlanning
        End Get
    End Property
    Friend ReadOnly Property DifficultUserControl As UC_DivePlanning
        Get
            Return DivePlanning
        End Get
    End Property
    Friend ReadOnly Property DiveOptionsPanel As UC_DivePlanning
        Get
            Return DivePlanning
        End Get
    End Property
    Friend ReadOnly Property DiveInfoBig As UC_DivePlanning
        Get
            Return DivePlanning
        End Get
    End Property

    ''' <summary>
    ''' Six names resolve to DepthChart. Clearing points or annotations through any of them empties
    ''' the one chart this page shows.
    ''' </summary>
    Friend ReadOnly Property Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
        Get
            Return DepthChart
        End Get
    End Property
    ''' <summary>
    ''' ButtonEndDive_Click clears Series(0) and Series(2) through this name. DepthChart must
    ''' therefore hold at least three series when a surfaced dive is reset.
    ''' </summary>
    Friend ReadOnly Property Chart As System.Windows.Forms.DataVisualization.Charting.Chart
        Get
            Return DepthChart
        End Get
    End Property
    Friend ReadOnly Property ChartDives As System.Windows.Forms.DataVisualization.Charting.Chart
        Get
            Return DepthChart
        End Get
    End Property
    Friend ReadOnly Property ChartMain As System.Windows.Forms.DataVisualization.Charting.Chart
        Get
            Return DepthChart
        End Get
    End Property
    Friend ReadOnly Property ChartDive As System.Windows.Forms.DataVisualization.Charting.Chart
        Get
            Return DepthChart
        End Get
    End Property
    Friend ReadOnly Property Chart_DiveProfile As System.Windows.Forms.DataVisualization.Charting.Chart
        Get
            Return DepthChart
        End Get
    End Property
#End Region

#Region "Deco grid"
    ''' <summary>
    ''' All five grid names return DGV_Deco, and the phase code works on it as Tables_Dive.
    ''' </summary>
    Friend ReadOnly Property DataGridView1 As DataGridView
        Get
            Return DGV_Deco
        End Get
    End Property
    Friend ReadOnly Property DGV As DataGridView
        Get
            Return DGV_Deco
        End Get
    End Property
    Friend ReadOnly Property t As DataGridView
        Get
            Return DGV_Deco
        End Get
    End Property
    Friend ReadOnly Property dataholder As DataGridView
        Get
            Return DGV_Deco
        End Get
    End Property
    ''' <summary>
    ''' Each row gets cells 0 to 5 written: phase, gas, planned time, duration, start and end.
    ''' RowCount - 2 is taken as the last data row, so DGV_Deco needs at least six columns and one
    ''' trailing new-row line after the data.
    ''' </summary>
    Friend ReadOnly Property Tables_Dive As DataGridView
        Get
            Return DGV_Deco
        End Get
    End Property
#End Region

#Region "Live values, schedule values"
    Friend ReadOnly Property txt_U3_Depth As Label
        Get
            Return Lb_DataDepth
        End Get
    End Property
    Friend ReadOnly Property txt_U3_Temperature As Label
        Get
            Return Lb_DataTemperature
        End Get
    End Property
    Friend ReadOnly Property txt_U3_Speed As Label
        Get
            Return Lb_DataSpeed
        End Get
    End Property
    Friend ReadOnly Property txt_U3_EAD As Label
        Get
            Return Lb_EAD
        End Get
    End Property
    Friend ReadOnly Property txt_U3_PPO2 As Label
        Get
            Return Lb_PPO2
        End Get
    End Property
    ''' <summary>
    ''' Depth, EAD, bottom time and EBT each map to a group of three controls: a Lb_DecoDefault
    ''' label, a Lb_Data label and a NUD_DecoCustom spinner. This property and the next eleven
    ''' follow that pattern in that order.
    ''' </summary>
    Friend ReadOnly Property L1_txt_DiveMaxDepth As Label
        Get
            ' Lb_DecoDefaultMD is also returned by MaxDepthBox, DeepestDepth and TB_DiveB, so all
            ' four names read and change the same text.
            Return Lb_DecoDefaultMD
        End Get
    End Property
    Friend ReadOnly Property txt_U3_SchedDepth As Label
        Get
            Return Lb_DataMD
        End Get
    End Property
    Friend ReadOnly Property nud_U3_SchedDepth As NumericUpDown
        Get
            Return NUD_DecoCustomMD
        End Get
    End Property
    Friend ReadOnly Property txt_U3_MaxEAD As Label
        Get
            Return Lb_DecoDefaultMEAD
        End Get
    End Property
    Friend ReadOnly Property txt_U3_SchedEAD As Label
        Get
            Return Lb_DataMEAD
        End Get
    End Property
    Friend ReadOnly Property nud_U3_SchedEAD As NumericUpDown
        Get
            Return NUD_DecoCustomMEAD
        End Get
    End Property
    Friend ReadOnly Property U3_drop_DiveTime As Label
        Get
            Return Lb_DecoDefaultBT
        End Get
    End Property
    Friend ReadOnly Property txt_U3_SchedBT As Label
        Get
            Return Lb_DataBT
        End Get
    End Property
    Friend ReadOnly Property nud_U3_SchedBT As NumericUpDown
        Get
            Return NUD_DecoCustomBT
        End Get
    End Property
    Friend ReadOnly Property U3_txt_DiveEBT As Label
        Get
            Return Lb_DecoDefaultEBT
        End Get
    End Property
    Friend ReadOnly Property txt_U3_SchedEBT As Label
        Get
            Return Lb_DataEBT
        End Get
    End Property
    Friend ReadOnly Property nud_U3_SchedEBT As NumericUpDown
        Get
            Return NUD_DecoCustomEBT
        End Get
    End Property
    Friend ReadOnly Property lbl_DE_PrevTable As Label
        Get
            Return Lb_DecoCurrentSched
        End Get
    End Property
    Friend ReadOnly Property txt_U3_TableDecoTime As Label
        Get
            Return Lb_DecoStepTime
        End Get
    End Property
    Friend ReadOnly Property txt_U3_SchedUsed As Label
        Get
            Return Lb_DecoTable
        End Get
    End Property
    Friend ReadOnly Property U3_txt_DecoTable As Label
        Get
            Return Lb_DecoSelectedRG
        End Get
    End Property
    Friend ReadOnly Property L1_DoD_T2_txb As Label
        Get
            Return Lb_DecoSelectedSchedule
        End Get
    End Property
    Friend ReadOnly Property U3_txt_ascent_TimeLeft As Label
        Get
            Return Lb_DecoElapsedTime
        End Get
    End Property
    ''' <summary>
    ''' Hiding or disabling Pl_DecoSettings through this name also affects every control placed
    ''' inside that panel.
    ''' </summary>
    Friend ReadOnly Property U3_Group_DecoTable As Panel
        Get
            Return Pl_DecoSettings
        End Get
    End Property
    Friend ReadOnly Property txt_U3_DiveStr_diver As Label
        Get
            Return Lb_InitialBailout
        End Get
    End Property
    Friend ReadOnly Property lbl_time As Label
        Get
            Return Lb_DecoStep
        End Get
    End Property
    ''' <summary>
    ''' Events wired through Btn_DeleteDive attach to B_ResetDeco itself, and events wired through
    ''' BTN_ModifyDive attach to B_DiveSettings.
    ''' </summary>
    Friend ReadOnly Property Btn_DeleteDive As Button
        Get
            Return B_ResetDeco
        End Get
    End Property
    Friend ReadOnly Property BTN_ModifyDive As Button
        Get
            Return B_DiveSettings
        End Get
    End Property
#End Region

#Region "Warnings, sensors, chart series check boxes"
    ''' <summary>
    ''' Each warning pairs a CheckBox with a NumericUpDown, but the names cross over. chk and
    ''' nud_U3_MandatoryDepth return the BTwarning pair, and chk and nud_U3_MaxBT return the
    ''' NoDwarning pair.
    ''' </summary>
    Friend ReadOnly Property chk_U3_BailOut As CheckBox
        Get
            Return Cb_Bailout
        End Get
    End Property
    Friend ReadOnly Property nud_U3_BailOut As NumericUpDown
        Get
            Return NUD_Bailout
        End Get
    End Property
    Friend ReadOnly Property chk_U3_MandatoryDepth As CheckBox
        Get
            Return Cb_BTwarning
        End Get
    End Property
    Friend ReadOnly Property nud_U3_MandatoryDepth As NumericUpDown
        Get
            Return NUD_BTwarning
        End Get
    End Property
    Friend ReadOnly Property chk_U3_MaxBT As CheckBox
        Get
            Return Cb_NoDwarning
        End Get
    End Property
    Friend ReadOnly Property nud_U3_MaxBT As NumericUpDown
        Get
            Return NUD_NoDwarning
        End Get
    End Property
    ''' <summary>
    ''' Cb_DiverSensor is reachable as cbo_U1_listTHeadDepth and as ComboBox_Diver. Cb_ChamberSensor
    ''' is reachable as cbo_U1_listTHeadChest and as ComboBox_GFchart, so a selection made through
    ''' one name shows through its partner.
    ''' </summary>
    Friend ReadOnly Property cbo_U1_listTHeadDepth As ComboBox
        Get
            Return Cb_DiverSensor
        End Get
    End Property
    Friend ReadOnly Property cbo_U1_listTHeadChest As ComboBox
        Get
            Return Cb_ChamberSensor
        End Get
    End Property
    Friend ReadOnly Property ComboBox_Diver As ComboBox
        Get
            Return Cb_DiverSensor
        End Get
    End Property
    Friend ReadOnly Property ComboBox_GFchart As ComboBox
        Get
            Return Cb_ChamberSensor
        End Get
    End Property
    ''' <summary>
    ''' Checkbox12, Checkbox13 and Checkbox14 return the real, planned and annotation series boxes,
    ''' in that order.
    ''' </summary>
    Friend ReadOnly Property Checkbox12 As CheckBox
        Get
            Return Check_RealDiveSerie
        End Get
    End Property
    Friend ReadOnly Property Checkbox13 As CheckBox
        Get
            Return Check_PlannedDiveSerie
        End Get
    End Property
    Friend ReadOnly Property Checkbox14 As CheckBox
        Get
            Return Check_AnnotationSerie
        End Get
    End Property
    ''' <summary>
    ''' Check_AnnotationSerie is returned here as well as by Checkbox14.
    ''' </summary>
    Friend ReadOnly Property CheckBoxRealDepth As CheckBox
        Get
            Return Check_AnnotationSerie
        End Get
    End Property
    ''' <summary>
    ''' HabilitaTablaDecoReal and DeshabilitaTablaDecoReal add and remove TabPageDeco through this
    ''' name. TcDive's page count therefore changes at run time.
    ''' </summary>
    Friend ReadOnly Property DivingTab As TabControl
        Get
            Return TcDive
        End Get
    End Property
    ''' <summary>
    ''' ErrorStartNewDive and ActualizaConsumo switch which SplitMain panel is collapsed. Each
    ''' uncollapses one panel before collapsing the other.
    ''' </summary>
    Friend ReadOnly Property SCD As SplitContainer
        Get
            Return SplitMain
        End Get
    End Property
#End Region

#Region "Names the reports, the main form and the video OSD use"
    ''' <summary>
    ''' Deepest depth reached (DiveMaxDepth).
    ''' </summary>
    Friend ReadOnly Property MaxDepthBox As Label
        Get
            Return Lb_DecoDefaultMD
        End Get
    End Property
    Friend ReadOnly Property DeepestDepth As Label
        Get
            Return Lb_DecoDefaultMD
        End Get
    End Property
    ''' <summary>
    ''' Depth and EAD the schedule is looked up with.
    ''' </summary>
    Friend ReadOnly Property DiveDepth As Label
        Get
            ' Lb_DataMD is also returned by txt_U3_SchedDepth, and NitroxDepth shares Lb_DataMEAD
            ' with txt_U3_SchedEAD.
            Return Lb_DataMD
        End Get
    End Property
    Friend ReadOnly Property NitroxDepth As Label
        Get
            Return Lb_DataMEAD
        End Get
    End Property
    ''' <summary>
    ''' Bottom time counted since the start of the dive.
    ''' </summary>
    Friend ReadOnly Property BottomTimeBox As Label
        Get
            ' Lb_DecoDefaultBT is also returned by U3_drop_DiveTime.
            Return Lb_DecoDefaultBT
        End Get
    End Property
    ''' <summary>
    ''' Total decompression time of the current schedule, from the table.
    ''' </summary>
    Friend ReadOnly Property DecoTime As Label
        Get
            ' Lb_DecoStepTime is also returned by txt_U3_TableDecoTime.
            Return Lb_DecoStepTime
        End Get
    End Property
    ''' <summary>
    ''' DiveOptions is a seventh name for DivePlanning.
    ''' </summary>
    Friend ReadOnly Property DiveOptions As UC_DivePlanning
        Get
            Return DivePlanning
        End Get
    End Property
    ''' <summary>
    ''' This reads through DivePlanning into its TB_Oxygen text box, so the value is whatever text
    ''' is typed there. Callers that convert it to a number must allow for empty or non-numeric
    ''' text.
    ''' </summary>
    Friend ReadOnly Property TypeOfO2MixPercent As TextBox
        Get
            Return DivePlanning.TB_Oxygen
        End Get
    End Property
    ''' <summary>
    ''' Residual time of a repetitive dive: the time penalty of the planning.
    ''' </summary>
    Friend ReadOnly Property ResidualTime As TextBox
        Get
            ' This also reads through DivePlanning, here into Tb_TimePenality, under the name
            ' ResidualTime.
            Return DivePlanning.Tb_TimePenality
        End Get
    End Property
    ''' <summary>
    ''' Label_Temperature and Label_Depth return the caption labels Lb_StrTemperature0 and
    ''' Lb_StrDepth1, not the value labels.
    ''' </summary>
    Friend ReadOnly Property Label_Temperature As Label
        Get
            Return Lb_StrTemperature0
        End Get
    End Property
    Friend ReadOnly Property Label_Depth As Label
        Get
            Return Lb_StrDepth1
        End Get
    End Property
    ''' <summary>
    ''' Unit labels the depth options set (temperature, depths, speed).
    ''' </summary>
    Friend ReadOnly Property LabelTemp As Label
        Get
            Return Lb_DataTempUnit
        End Get
    End Property
    Friend ReadOnly Property LabelDepthInfo As Label
        Get
            Return Lb_DataDepthUnit
        End Get
    End Property
    Friend ReadOnly Property LabelMaxDepth As Label
        Get
            Return Lb_DataMDunit
        End Get
    End Property
    Friend ReadOnly Property LabelbeginningD As Label
        Get
            Return Lb_DataMEADunit
        End Get
    End Property
    ''' <summary>
    ''' LabelbeginningD returns Lb_DataMEADunit and LabelCurrentDepth returns Lb_EAD_Unit. Neither
    ''' name matches the control it reaches.
    ''' </summary>
    Friend ReadOnly Property LabelCurrentDepth As Label
        Get
            Return Lb_EAD_Unit
        End Get
    End Property
    Friend ReadOnly Property LabelLatestSpeedInfo As Label
        Get
            Return Lb_DataSpeedUnit
        End Get
    End Property
    ''' <summary>
    ''' Current depth and deepest depth, shown in the video OSD.
    ''' </summary>
    Friend ReadOnly Property TB_DiveA As Label
        Get
            ' Lb_DataDepth is also returned by txt_U3_Depth.
            Return Lb_DataDepth
        End Get
    End Property
    Friend ReadOnly Property TB_DiveB As Label
        Get
            Return Lb_DecoDefaultMD
        End Get
    End Property
    ''' <summary>
    ''' Gas of the applied plan: nitrox or air (the tables of this page).
    ''' </summary>
    Friend ReadOnly Property TypeOfGasMix As Label
        Get
            ' Every read builds a new Label that holds only Text: GasMix3 when DiveWithNitrox is
            ' True, otherwise GasMix1. Text written to it is lost because the next read returns
            ' another instance, and two reads compared by reference never match.
            Return New Label With {.Text = If(DiveWithNitrox, AppText.GasMix3, AppText.GasMix1)}
        End Get
    End Property
    ''' <summary>
    ''' Values this page does not hold (helium, oxygen time, air temperature, minimum water
    ''' temperature, gas readings, violation, surface labels): empty.
    ''' </summary>
    Friend TypeOfHeMixPercent, OxygenTime, Lblviolation, b_airtemp, b_watermintemp, b_o2, b_co, b_lel,
           Label_Surface1, Label_Surface2, Label_Surface3, Label_Surface4 As New Label
#End Region

#Region "Controls of the other page variants (no place in this layout)"
    ''' <summary>
    ''' Each name in these "As New" lists gets its own instance. These two charts start with no
    ''' series or chart areas, unlike DepthChart, which the Chart names above return.
    ''' </summary>
    Friend chart_Decompression, chart_O2Exposure As New System.Windows.Forms.DataVisualization.Charting.Chart
    Friend TableLayoutPanel9 As New TableLayoutPanel
    Friend ComboBoxMT As New ComboBox
    Friend ButtonXfirst, ButtonXlast, ButtonTfirst, ButtonTlast, ButtonTBfirst, ButtonTBlast, ButtonPfirst, ButtonPlast As New Button
    ''' <summary>
    ''' StartDive shows ButtonSurfaced. EndDive hides NewButtonStartDive and retitles ButtonEndDive,
    ''' and ChartButtonDesign restyles the phase and alt-phase buttons in pairs.
    ''' </summary>
    Friend ButtonSurfaced, ButtonEndDive, NewButtonStartDive, ButtonPhase1, ButtonPhase2, ButtonPhase3, ButtonOpenMode,
           ButtonAltPhase1, ButtonAltPhase2, ButtonAltPhase3, ButtonRealDeco, ButtonPhaseDecoStart,
           CustomdepthUP, CustomdepthDOWN, CustombottomtimeUP, CustombottomtimeDOWN As New Button
    ''' <summary>
    ''' StartDive and NewPhase fill TextDepth and TBT from the current grid row. ReadTableVW and
    ''' Cleanup refill TextPlanned and TextNew, and Cleanup puts a depth_bottomtime pair into
    ''' TextNewBottomTime rather than a time.
    ''' </summary>
    Friend TextDepth, TBT, TextPhaseDepth, TextPhaseTime, TextPlannedDepth, TextPlannedEAD, TextPlannedBottomTime, TextPlannedEBT,
           TextNewDepth, TextNewBottomTime, TextDiluent, TextDecoDil, TextDecoDiluent, RowO2Error, RowDepth, RowTime, RowTimeStart,
           CustomdepthText, CustombottomtimeText As New TextBox
    ''' <summary>
    ''' DTInclusion and DTExclusion show and hide LabelEanInclusion, LabelCCRInclusion, LabelEanBT
    ''' and LabelEanRowTime together. The diluent pair does the same for LabelDiluentInclusion and
    ''' LabelD1.
    ''' </summary>
    Friend LabelNewPhase, LabelEanInclusion, LabelCCRInclusion, LabelEanBT, LabelEanRowTime, LabelDiluentInclusion, LabelD1 As New Label
    ''' <summary>
    ''' The phase code's check box handlers enable or disable the Custom depth, Custom bottom time
    ''' and Row controls from these boxes' Checked value.
    ''' </summary>
    Friend CustomdepthCheckBox, CustombottomtimeCheckBox, SimulatorCheckBox As New CheckBox
    ''' <summary>
    ''' This radio button is enabled and disabled together with CustombottomtimeCheckBox.
    ''' </summary>
    Friend CustombottomtimeRadioButtonFixedTtotal As New RadioButton
    Friend Label5, Label16, Label18, Label20, Label24, Label26, Label30, Label32, Label33, Label37, Label38, Label40, Label42,
           Label45, Label46, Label47, Label49, Label51, Label57, Label59, Label61, Label63, Label63b, Label64, Label65, Label69,
           Label71, Label73, Label75, Label76, Label79, Label7b, Label81, Label82, Label83, Label85, Label87, Label89, Label93,
           Label95, Label99, Label124, Label125, Label138, Label160, Label170, Label170b, Label178, Label186, Label188, Label191,
           Label194, Label195, Label206, Label208, Label225, Label487, Label496, Label500, Label508, Label602, Label610, Label629,
           Label645, Label657, Label669, Label713, Label721 As New Label
#End Region

End Class
