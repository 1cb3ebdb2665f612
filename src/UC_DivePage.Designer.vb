Partial Class UC_DivePage
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    'NOTE: written plain, with the controls the code of the page uses; the labels' texts are set by the code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitMain = New SplitContainer()
        Me.TcDive = New TabControl()
        Me.TabPageDive = New TabPage()
        Me.TabPageDeco = New TabPage()
        Me.TLP_DiveData = New TableLayoutPanel()
        Me.Cb_DiverSensor = New ComboBox()
        Me.Cb_ChamberSensor = New ComboBox()
        Me.Lb_StrDepth1 = New Label()
        Me.TLP_CurrentDepth = New TableLayoutPanel()
        Me.Lb_DataDepth = New Label()
        Me.Lb_DataDepthUnit = New Label()
        Me.Lb_StrTemperature0 = New Label()
        Me.TLP_CurrentTemperature = New TableLayoutPanel()
        Me.Lb_DataTemperature = New Label()
        Me.Lb_DataTempUnit = New Label()
        Me.TLP_CurrentSpeed = New TableLayoutPanel()
        Me.Lb_DataSpeed = New Label()
        Me.Lb_DataSpeedUnit = New Label()
        Me.TLP_CurrentEAD = New TableLayoutPanel()
        Me.TLP_CurrentPPO2 = New TableLayoutPanel()
        Me.TLP_DataMD = New TableLayoutPanel()
        Me.Lb_DataMD = New Label()
        Me.Lb_DataMDunit = New Label()
        Me.TLP_DataMEAD = New TableLayoutPanel()
        Me.Lb_DataBT = New Label()
        Me.TLP_Data_EBT = New TableLayoutPanel()
        Me.lbl_TypeSchedule = New Label()
        Me.B_Dive = New Button()
        Me.B_DiveSettings = New Button()
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.Cb_BTwarning = New CheckBox()
        Me.NUD_BTwarning = New NumericUpDown()
        Me.Cb_NoDwarning = New CheckBox()
        Me.NUD_NoDwarning = New NumericUpDown()
        Me.B_FinishPlanning = New Button()
        Me.DivePlanning = New UC_DivePlanning()
        Me.Pl_DecoSettings = New Panel()
        Me.TLP_DecoCurrentStep = New TableLayoutPanel()
        Me.TableLayoutPanel4 = New TableLayoutPanel()
        Me.DGV_Deco = New DataGridView()
        Me.Panel_DecoMDsetting = New Panel()
        Me.Panel_DeboMEADsetting = New Panel()
        Me.Panel_DeboBTsetting = New Panel()
        Me.Panel_DeboEBTsetting = New Panel()
        Me.Lb_DecoCurrentSched = New Label()
        Me.Lb_DecoPlannedMD = New Label()
        Me.Lb_DecoPlannedEAD = New Label()
        Me.Lb_DecoPlannedBT = New Label()
        Me.Lb_DecoPlannedEBT = New Label()
        Me.Lb_DecoPlannedSched = New Label()
        Me.B_ApplySelectedValues = New Button()
        Me.B_ResetDeco = New Button()
        Me.TableLayoutPanel12 = New TableLayoutPanel()
        Me.DepthChart = New DataVisualization.Charting.Chart()
        Me.Column1 = New DataGridViewTextBoxColumn()
        Me.Column6 = New DataGridViewTextBoxColumn()
        Me.Column2 = New DataGridViewTextBoxColumn()
        Me.Column3 = New DataGridViewTextBoxColumn()
        Me.Column4 = New DataGridViewTextBoxColumn()
        Me.Column5 = New DataGridViewTextBoxColumn()
        Me.Label9 = New Label()
        Me.Label7 = New Label()
        Me.Lb_EAD = New Label()
        Me.Lb_EAD_Unit = New Label()
        Me.Lb_PPO2 = New Label()
        Me.Label13 = New Label()
        Me.Lb_DataMEAD = New Label()
        Me.Lb_DataMEADunit = New Label()
        Me.Lb_DataEBT = New Label()
        Me.Label22 = New Label()
        Me.Label11 = New Label()
        Me.Label1 = New Label()
        Me.Cb_Bailout = New CheckBox()
        Me.NUD_Bailout = New NumericUpDown()
        Me.Lb_InitialBailout = New Label()
        Me.Label2 = New Label()
        Me.Label3 = New Label()
        Me.Lb_DecoStep = New Label()
        Me.Lb_DecoStepTime = New Label()
        Me.Lb_DecoElapsedTime = New Label()
        Me.Lb_DecoTable = New Label()
        Me.Lb_DecoSelectedRG = New Label()
        Me.Lb_DecoSelectedSchedule = New Label()
        Me.Lb_DecoDefaultMD = New Label()
        Me.B_DecoMD_Default = New Button()
        Me.B_DecoMD_Custom = New Button()
        Me.NUD_DecoCustomMD = New NumericUpDown()
        Me.Lb_DecoDefaultMEAD = New Label()
        Me.B_DecoMEAD_Default = New Button()
        Me.B_DecoMEAD_Custom = New Button()
        Me.NUD_DecoCustomMEAD = New NumericUpDown()
        Me.Lb_DecoDefaultBT = New Label()
        Me.B_DecoBT_Default = New Button()
        Me.B_DecoBT_Custom = New Button()
        Me.NUD_DecoCustomBT = New NumericUpDown()
        Me.Lb_DecoDefaultEBT = New Label()
        Me.B_DecoEBT_Default = New Button()
        Me.B_DecoEBT_Custom = New Button()
        Me.NUD_DecoCustomEBT = New NumericUpDown()
        Me.B_DiveAxis = New Button()
        Me.B_SaveChart = New Button()
        Me.B_ZoomRealDive = New Button()
        Me.Check_RealDiveSerie = New CheckBox()
        Me.B_ZoomPlannedDive = New Button()
        Me.Check_PlannedDiveSerie = New CheckBox()
        Me.Check_AnnotationSerie = New CheckBox()
        Me.SuspendLayout()
        '
        'SplitMain
        '
        Me.SplitMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitMain.Panel1.Controls.Add(Me.TcDive)
        Me.SplitMain.Panel2.Controls.Add(Me.DepthChart)
        Me.SplitMain.Panel2.Controls.Add(Me.TableLayoutPanel12)
        Me.SplitMain.Name = "SplitMain"
        '
        'TcDive
        '
        Me.TcDive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TcDive.Controls.Add(Me.TabPageDive)
        Me.TcDive.Controls.Add(Me.TabPageDeco)
        Me.TcDive.Name = "TcDive"
        Me.TabPageDive.Controls.Add(Me.TLP_DiveData)
        Me.TabPageDive.Name = "TabPageDive"
        Me.TabPageDive.Text = "Dive"
        Me.TabPageDeco.Controls.Add(Me.DGV_Deco)
        Me.TabPageDeco.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPageDeco.Controls.Add(Me.TLP_DecoCurrentStep)
        Me.TabPageDeco.Controls.Add(Me.Pl_DecoSettings)
        Me.TabPageDeco.Name = "TabPageDeco"
        Me.TabPageDeco.Text = "Decompression"
        '
        'TLP_DiveData
        '
        Me.TLP_DiveData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLP_DiveData.AutoScroll = True
        Me.TLP_DiveData.ColumnCount = 2
        Me.TLP_DiveData.Controls.Add(Me.Cb_DiverSensor)
        Me.TLP_DiveData.Controls.Add(Me.Cb_ChamberSensor)
        Me.TLP_DiveData.Controls.Add(Me.Lb_StrDepth1)
        Me.TLP_DiveData.Controls.Add(Me.TLP_CurrentDepth)
        Me.TLP_DiveData.Controls.Add(Me.Lb_StrTemperature0)
        Me.TLP_DiveData.Controls.Add(Me.TLP_CurrentTemperature)
        Me.TLP_DiveData.Controls.Add(Me.TLP_CurrentSpeed)
        Me.TLP_DiveData.Controls.Add(Me.TLP_CurrentEAD)
        Me.TLP_DiveData.Controls.Add(Me.TLP_CurrentPPO2)
        Me.TLP_DiveData.Controls.Add(Me.TLP_DataMD)
        Me.TLP_DiveData.Controls.Add(Me.TLP_DataMEAD)
        Me.TLP_DiveData.Controls.Add(Me.Lb_DataBT)
        Me.TLP_DiveData.Controls.Add(Me.TLP_Data_EBT)
        Me.TLP_DiveData.Controls.Add(Me.B_Dive)
        Me.TLP_DiveData.Controls.Add(Me.lbl_TypeSchedule)
        Me.TLP_DiveData.SetColumnSpan(Me.lbl_TypeSchedule, 2)
        Me.TLP_DiveData.Controls.Add(Me.B_DiveSettings)
        Me.TLP_DiveData.Controls.Add(Me.TableLayoutPanel1)
        Me.TLP_DiveData.Controls.Add(Me.Label22)
        Me.TLP_DiveData.SetColumnSpan(Me.Label22, 2)
        Me.TLP_DiveData.Controls.Add(Me.Cb_BTwarning)
        Me.TLP_DiveData.Controls.Add(Me.NUD_BTwarning)
        Me.TLP_DiveData.Controls.Add(Me.Cb_NoDwarning)
        Me.TLP_DiveData.Controls.Add(Me.NUD_NoDwarning)
        Me.TLP_DiveData.Controls.Add(Me.DivePlanning)
        Me.TLP_DiveData.SetColumnSpan(Me.DivePlanning, 2)
        Me.TLP_DiveData.Controls.Add(Me.B_FinishPlanning)
        Me.TLP_DiveData.Name = "TLP_DiveData"
        Me.B_Dive.Text = "Dive"
        Me.B_FinishPlanning.Text = "Apply plan"
        Me.Cb_BTwarning.AutoSize = True
        Me.Cb_BTwarning.Text = "Max bottom time warning"
        Me.Cb_NoDwarning.AutoSize = True
        Me.Cb_NoDwarning.Text = "No-deco limit warning"
        Me.DivePlanning.AutoSize = True
        Me.DivePlanning.Name = "DivePlanning"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.Controls.Add(Me.Panel_DecoMDsetting)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel_DeboMEADsetting)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel_DeboBTsetting)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel_DeboEBTsetting)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_DecoCurrentSched)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_DecoPlannedMD)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_DecoPlannedEAD)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_DecoPlannedBT)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_DecoPlannedEBT)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_DecoPlannedSched)
        Me.TableLayoutPanel4.Controls.Add(Me.B_ApplySelectedValues)
        Me.TableLayoutPanel4.Controls.Add(Me.B_ResetDeco)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.B_ApplySelectedValues.Text = "Apply values"
        Me.B_ResetDeco.Text = "Cancel ascent"
        '
        'TLP_CurrentDepth, TLP_CurrentTemperature, TLP_CurrentSpeed, TLP_DataMD: value and unit
        '
        Me.TLP_CurrentDepth.AutoSize = True
        Me.TLP_CurrentDepth.ColumnCount = 2
        Me.TLP_CurrentDepth.Controls.Add(Me.Lb_DataDepth)
        Me.TLP_CurrentDepth.Controls.Add(Me.Lb_DataDepthUnit)
        Me.TLP_CurrentDepth.Name = "TLP_CurrentDepth"
        Me.TLP_CurrentTemperature.AutoSize = True
        Me.TLP_CurrentTemperature.ColumnCount = 2
        Me.TLP_CurrentTemperature.Controls.Add(Me.Lb_DataTemperature)
        Me.TLP_CurrentTemperature.Controls.Add(Me.Lb_DataTempUnit)
        Me.TLP_CurrentTemperature.Name = "TLP_CurrentTemperature"
        Me.TLP_CurrentSpeed.AutoSize = True
        Me.TLP_CurrentSpeed.ColumnCount = 2
        Me.TLP_CurrentSpeed.Controls.Add(Me.Lb_DataSpeed)
        Me.TLP_CurrentSpeed.Controls.Add(Me.Lb_DataSpeedUnit)
        Me.TLP_CurrentSpeed.Name = "TLP_CurrentSpeed"
        Me.TLP_DataMD.AutoSize = True
        Me.TLP_DataMD.ColumnCount = 2
        Me.TLP_DataMD.Controls.Add(Me.Lb_DataMD)
        Me.TLP_DataMD.Controls.Add(Me.Lb_DataMDunit)
        Me.TLP_DataMD.Name = "TLP_DataMD"
        '
        'TLP_CurrentEAD
        '
        Me.TLP_CurrentEAD.AutoSize = True
        Me.TLP_CurrentEAD.ColumnCount = 4
        Me.TLP_CurrentEAD.Controls.Add(Me.Label9)
        Me.TLP_CurrentEAD.Controls.Add(Me.Lb_EAD)
        Me.TLP_CurrentEAD.Controls.Add(Me.Lb_EAD_Unit)
        Me.TLP_CurrentEAD.Controls.Add(Me.Label7)
        Me.TLP_CurrentEAD.Name = "TLP_CurrentEAD"
        '
        'TLP_CurrentPPO2
        '
        Me.TLP_CurrentPPO2.AutoSize = True
        Me.TLP_CurrentPPO2.ColumnCount = 2
        Me.TLP_CurrentPPO2.Controls.Add(Me.Lb_PPO2)
        Me.TLP_CurrentPPO2.Controls.Add(Me.Label13)
        Me.TLP_CurrentPPO2.Name = "TLP_CurrentPPO2"
        '
        'TLP_DataMEAD
        '
        Me.TLP_DataMEAD.AutoSize = True
        Me.TLP_DataMEAD.ColumnCount = 2
        Me.TLP_DataMEAD.Controls.Add(Me.Lb_DataMEAD)
        Me.TLP_DataMEAD.Controls.Add(Me.Lb_DataMEADunit)
        Me.TLP_DataMEAD.Name = "TLP_DataMEAD"
        '
        'TLP_Data_EBT
        '
        Me.TLP_Data_EBT.AutoSize = True
        Me.TLP_Data_EBT.ColumnCount = 1
        Me.TLP_Data_EBT.Controls.Add(Me.Lb_DataEBT)
        Me.TLP_Data_EBT.Name = "TLP_Data_EBT"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.Controls.Add(Me.Label11)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label11, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1)
        Me.TableLayoutPanel1.Controls.Add(Me.Cb_Bailout)
        Me.TableLayoutPanel1.Controls.Add(Me.NUD_Bailout)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_InitialBailout)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Cb_Bailout.Text = "Bailout reminder"
        '
        'TLP_DecoCurrentStep
        '
        Me.TLP_DecoCurrentStep.Dock = System.Windows.Forms.DockStyle.Top
        Me.TLP_DecoCurrentStep.AutoSize = True
        Me.TLP_DecoCurrentStep.ColumnCount = 5
        Me.TLP_DecoCurrentStep.Controls.Add(Me.Label2)
        Me.TLP_DecoCurrentStep.Controls.Add(Me.Lb_DecoStep)
        Me.TLP_DecoCurrentStep.Controls.Add(Me.Label3)
        Me.TLP_DecoCurrentStep.Controls.Add(Me.Lb_DecoStepTime)
        Me.TLP_DecoCurrentStep.Controls.Add(Me.Lb_DecoElapsedTime)
        Me.TLP_DecoCurrentStep.Name = "TLP_DecoCurrentStep"
        '
        'Pl_DecoSettings
        '
        Me.Pl_DecoSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pl_DecoSettings.Size = New System.Drawing.Size(400, 30)
        Me.Pl_DecoSettings.Controls.Add(Me.Lb_DecoSelectedSchedule)
        Me.Pl_DecoSettings.Controls.Add(Me.Lb_DecoSelectedRG)
        Me.Pl_DecoSettings.Controls.Add(Me.Lb_DecoTable)
        Me.Lb_DecoTable.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lb_DecoSelectedRG.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lb_DecoSelectedSchedule.Dock = System.Windows.Forms.DockStyle.Left
        Me.Pl_DecoSettings.Name = "Pl_DecoSettings"
        '
        'Panel_DecoMDsetting
        '
        Me.Panel_DecoMDsetting.Size = New System.Drawing.Size(400, 30)
        Me.Panel_DecoMDsetting.Controls.Add(Me.NUD_DecoCustomMD)
        Me.Panel_DecoMDsetting.Controls.Add(Me.B_DecoMD_Custom)
        Me.Panel_DecoMDsetting.Controls.Add(Me.B_DecoMD_Default)
        Me.Panel_DecoMDsetting.Controls.Add(Me.Lb_DecoDefaultMD)
        Me.Lb_DecoDefaultMD.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoMD_Default.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoMD_Custom.Dock = System.Windows.Forms.DockStyle.Left
        Me.NUD_DecoCustomMD.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_DecoMDsetting.Name = "Panel_DecoMDsetting"
        Me.B_DecoMD_Default.Text = "Default MD"
        Me.B_DecoMD_Custom.Text = "Custom MD"
        '
        'Panel_DeboMEADsetting
        '
        Me.Panel_DeboMEADsetting.Size = New System.Drawing.Size(400, 30)
        Me.Panel_DeboMEADsetting.Controls.Add(Me.NUD_DecoCustomMEAD)
        Me.Panel_DeboMEADsetting.Controls.Add(Me.B_DecoMEAD_Custom)
        Me.Panel_DeboMEADsetting.Controls.Add(Me.B_DecoMEAD_Default)
        Me.Panel_DeboMEADsetting.Controls.Add(Me.Lb_DecoDefaultMEAD)
        Me.Lb_DecoDefaultMEAD.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoMEAD_Default.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoMEAD_Custom.Dock = System.Windows.Forms.DockStyle.Left
        Me.NUD_DecoCustomMEAD.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_DeboMEADsetting.Name = "Panel_DeboMEADsetting"
        Me.B_DecoMEAD_Default.Text = "Default MEAD"
        Me.B_DecoMEAD_Custom.Text = "Custom MEAD"
        '
        'Panel_DeboBTsetting
        '
        Me.Panel_DeboBTsetting.Size = New System.Drawing.Size(400, 30)
        Me.Panel_DeboBTsetting.Controls.Add(Me.NUD_DecoCustomBT)
        Me.Panel_DeboBTsetting.Controls.Add(Me.B_DecoBT_Custom)
        Me.Panel_DeboBTsetting.Controls.Add(Me.B_DecoBT_Default)
        Me.Panel_DeboBTsetting.Controls.Add(Me.Lb_DecoDefaultBT)
        Me.Lb_DecoDefaultBT.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoBT_Default.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoBT_Custom.Dock = System.Windows.Forms.DockStyle.Left
        Me.NUD_DecoCustomBT.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_DeboBTsetting.Name = "Panel_DeboBTsetting"
        Me.B_DecoBT_Default.Text = "Default BT"
        Me.B_DecoBT_Custom.Text = "Custom BT"
        '
        'Panel_DeboEBTsetting
        '
        Me.Panel_DeboEBTsetting.Size = New System.Drawing.Size(400, 30)
        Me.Panel_DeboEBTsetting.Controls.Add(Me.NUD_DecoCustomEBT)
        Me.Panel_DeboEBTsetting.Controls.Add(Me.B_DecoEBT_Custom)
        Me.Panel_DeboEBTsetting.Controls.Add(Me.B_DecoEBT_Default)
        Me.Panel_DeboEBTsetting.Controls.Add(Me.Lb_DecoDefaultEBT)
        Me.Lb_DecoDefaultEBT.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoEBT_Default.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DecoEBT_Custom.Dock = System.Windows.Forms.DockStyle.Left
        Me.NUD_DecoCustomEBT.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_DeboEBTsetting.Name = "Panel_DeboEBTsetting"
        Me.B_DecoEBT_Default.Text = "Default EBT"
        Me.B_DecoEBT_Custom.Text = "Custom EBT"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel12.AutoSize = True
        Me.TableLayoutPanel12.ColumnCount = 7
        Me.TableLayoutPanel12.Controls.Add(Me.B_DiveAxis)
        Me.TableLayoutPanel12.Controls.Add(Me.B_SaveChart)
        Me.TableLayoutPanel12.Controls.Add(Me.B_ZoomRealDive)
        Me.TableLayoutPanel12.Controls.Add(Me.Check_RealDiveSerie)
        Me.TableLayoutPanel12.Controls.Add(Me.B_ZoomPlannedDive)
        Me.TableLayoutPanel12.Controls.Add(Me.Check_PlannedDiveSerie)
        Me.TableLayoutPanel12.Controls.Add(Me.Check_AnnotationSerie)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.B_DiveAxis.Text = "Chart axes"
        Me.B_SaveChart.Text = "Save chart"
        Me.B_ZoomRealDive.AutoSize = True
        Me.B_ZoomRealDive.Text = "Zoom real dive"
        Me.Check_RealDiveSerie.Text = "Real dive"
        Me.B_ZoomPlannedDive.AutoSize = True
        Me.B_ZoomPlannedDive.Text = "Zoom planned dive"
        Me.Check_PlannedDiveSerie.Text = "Planned dive"
        Me.Check_AnnotationSerie.Text = "Time points"
        '
        'DGV_Deco
        '
        Me.DGV_Deco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_Deco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column6, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DGV_Deco.Name = "DGV_Deco"
        Me.Column1.Name = "Column1"
        Me.Column6.Name = "Column6"
        Me.Column2.Name = "Column2"
        Me.Column3.Name = "Column3"
        Me.Column4.Name = "Column4"
        Me.Column5.Name = "Column5"
        '
        'DepthChart
        '
        Me.DepthChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DepthChart.BackColor = System.Drawing.Color.DarkSlateGray
        Me.DepthChart.Name = "DepthChart"
        '
        'UC_DivePage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitMain)
        Me.Name = "UC_DivePage"
        Me.Size = New System.Drawing.Size(1024, 600)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lbl_TypeSchedule As Label
    Friend WithEvents Lb_DataMDunit As Label
    Friend WithEvents Lb_StrMD1 As Label
    Friend WithEvents Lb_StrBT2 As Label
    Friend WithEvents TcDive As TabControl
    Friend WithEvents TabPageDeco As TabPage
    Friend WithEvents TabPageDive As TabPage
    Friend WithEvents Panel_DeboBTsetting As Panel
    Friend WithEvents B_DecoBT_Default As Button
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Lb_DecoDefaultBT As Label
    Friend WithEvents Lb_StrDefaultBT As Label
    Friend WithEvents Lb_StrBT0 As Label
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Lb_StrCustomBT As Label
    Friend WithEvents B_DecoBT_Custom As Button
    Friend WithEvents Panel_DecoMDsetting As Panel
    Friend WithEvents B_DecoMD_Default As Button
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Lb_DecoDefaultMD As Label
    Friend WithEvents Lb_StrDefaultMD As Label
    Friend WithEvents Lb_StrMD0 As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Lb_StrCustomMD As Label
    Friend WithEvents B_DecoMD_Custom As Button
    Friend WithEvents DepthChart As DataVisualization.Charting.Chart
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Panel34 As Panel
    Friend WithEvents Panel38 As Panel
    Friend WithEvents Panel29 As Panel
    Friend WithEvents Panel37 As Panel
    Friend WithEvents Panel30 As Panel
    Friend WithEvents Panel36 As Panel
    Friend WithEvents MainPanel As Panel
    Friend WithEvents NUD_DecoCustomMD As NumericUpDown
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DGV_Deco As DataGridView
    Friend WithEvents SplitMain As SplitContainer
    Friend WithEvents Lb_StrEBT1 As Label
    Friend WithEvents B_EditBT As Button
    Friend WithEvents B_EditMD As Button
    Friend WithEvents Panel_DeboEBTsetting As Panel
    Friend WithEvents Panel28 As Panel
    Friend WithEvents B_DecoEBT_Default As Button
    Friend WithEvents Panel31 As Panel
    Friend WithEvents Panel32 As Panel
    Friend WithEvents Lb_DecoDefaultEBT As Label
    Friend WithEvents Lb_StrDefaultEBT As Label
    Friend WithEvents Panel50 As Panel
    Friend WithEvents Lb_StrEBT0 As Label
    Friend WithEvents Pn_SettingsEBT As Panel
    Friend WithEvents B_DecoEBT_Custom As Button
    Friend WithEvents Panel39 As Panel
    Friend WithEvents Panel15 As Panel
End Class
