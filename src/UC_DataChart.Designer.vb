<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_DataChart
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Gb_ChartAlarm = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_EnableAlarms = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_Check = New System.Windows.Forms.Button()
        Me.Lb_AlarmScale = New System.Windows.Forms.Label()
        Me.Lb_HighDanger = New System.Windows.Forms.Label()
        Me.Lb_HighCaution = New System.Windows.Forms.Label()
        Me.Lb_LowCaution = New System.Windows.Forms.Label()
        Me.Tb_Alarm_HR = New System.Windows.Forms.TextBox()
        Me.Tb_Alarm_HY = New System.Windows.Forms.TextBox()
        Me.Lb_LowDanger = New System.Windows.Forms.Label()
        Me.Tb_Alarm_LY = New System.Windows.Forms.TextBox()
        Me.Tb_Alarm_LR = New System.Windows.Forms.TextBox()
        Me.Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.B_MuteRed = New System.Windows.Forms.Button()
        Me.B_MuteYellow = New System.Windows.Forms.Button()
        Me.Gb_ChartAxis = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_ApplyAxisX = New System.Windows.Forms.Button()
        Me.B_ApplyAxisY = New System.Windows.Forms.Button()
        Me.B_AutoscaleX = New System.Windows.Forms.Button()
        Me.Lb_Yaxis = New System.Windows.Forms.Label()
        Me.Tb_AxisMaxX = New System.Windows.Forms.TextBox()
        Me.Tb_AxisMinY = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.B_AutoscaleY = New System.Windows.Forms.Button()
        Me.Tb_AxisMaxY = New System.Windows.Forms.TextBox()
        Me.Lb_Yaxis_min = New System.Windows.Forms.Label()
        Me.Lb_Yaxis_max = New System.Windows.Forms.Label()
        Me.Tb_AxisMinX = New System.Windows.Forms.TextBox()
        Me.Lb_Xaxis_min = New System.Windows.Forms.Label()
        Me.Lb_Xaxis_max = New System.Windows.Forms.Label()
        Me.Gb_ChartTitle = New System.Windows.Forms.GroupBox()
        Me.Tb_Title = New System.Windows.Forms.TextBox()
        Me.Pl_Yellow = New System.Windows.Forms.Panel()
        Me.Pl_Red = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_DeleteChart = New System.Windows.Forms.Button()
        Me.TLP1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Gb_ChartAlarm.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gb_ChartAxis.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Gb_ChartTitle.SuspendLayout()
        Me.TLP1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gb_ChartAlarm
        '
        Me.Gb_ChartAlarm.AutoSize = True
        Me.Gb_ChartAlarm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Gb_ChartAlarm.Controls.Add(Me.TableLayoutPanel3)
        Me.Gb_ChartAlarm.Dock = System.Windows.Forms.DockStyle.Top
        Me.Gb_ChartAlarm.Font = New System.Drawing.Font(ajd.alo.DD(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb_ChartAlarm.ForeColor = System.Drawing.Color.White
        Me.Gb_ChartAlarm.Location = New System.Drawing.Point(3, 64)
        Me.Gb_ChartAlarm.Name = ajd.alo.afA()
        Me.Gb_ChartAlarm.Size = New System.Drawing.Size(202, 198)
        Me.Gb_ChartAlarm.TabIndex = 3
        Me.Gb_ChartAlarm.TabStop = False
        Me.Gb_ChartAlarm.Text = ajd.alo.afa()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.B_EnableAlarms, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel3, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_AlarmScale, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_HighDanger, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_HighCaution, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_LowCaution, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Tb_Alarm_HR, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Tb_Alarm_HY, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_LowDanger, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Tb_Alarm_LY, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Tb_Alarm_LR, 1, 4)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel3.Name = ajd.alo.af()
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(196, 173)
        Me.TableLayoutPanel3.TabIndex = 39
        '
        'B_EnableAlarms
        '
        Me.B_EnableAlarms.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.B_EnableAlarms.AutoSize = True
        Me.B_EnableAlarms.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_EnableAlarms.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_EnableAlarms.ForeColor = System.Drawing.Color.Black
        Me.B_EnableAlarms.Location = New System.Drawing.Point(3, 3)
        Me.B_EnableAlarms.Name = ajd.alo.afB()
        Me.B_EnableAlarms.Size = New System.Drawing.Size(62, 26)
        Me.B_EnableAlarms.TabIndex = 4
        Me.B_EnableAlarms.Text = ajd.alo.afb()
        Me.B_EnableAlarms.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel3.AutoSize = True
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.B_Check)
        Me.Panel3.Location = New System.Drawing.Point(132, 142)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = ajd.alo.Bv()
        Me.Panel3.Size = New System.Drawing.Size(29, 29)
        Me.Panel3.TabIndex = 43
        '
        'B_Check
        '
        Me.B_Check.BackColor = System.Drawing.SystemColors.Control
        Me.B_Check.Font = New System.Drawing.Font(ajd.alo.aC(), 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check.ForeColor = System.Drawing.Color.Black
        Me.B_Check.Location = New System.Drawing.Point(0, 0)
        Me.B_Check.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Check.Name = ajd.alo.FV()
        Me.B_Check.Size = New System.Drawing.Size(25, 25)
        Me.B_Check.TabIndex = 24
        Me.B_Check.UseVisualStyleBackColor = False
        '
        'Lb_AlarmScale
        '
        Me.Lb_AlarmScale.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_AlarmScale.AutoSize = True
        Me.Lb_AlarmScale.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_AlarmScale.ForeColor = System.Drawing.Color.White
        Me.Lb_AlarmScale.Location = New System.Drawing.Point(4, 140)
        Me.Lb_AlarmScale.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_AlarmScale.Name = ajd.alo.afC()
        Me.Lb_AlarmScale.Size = New System.Drawing.Size(86, 32)
        Me.Lb_AlarmScale.TabIndex = 44
        Me.Lb_AlarmScale.Text = ajd.alo.afc()
        '
        'Lb_HighDanger
        '
        Me.Lb_HighDanger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_HighDanger.AutoSize = True
        Me.Lb_HighDanger.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_HighDanger.ForeColor = System.Drawing.Color.White
        Me.Lb_HighDanger.Location = New System.Drawing.Point(4, 37)
        Me.Lb_HighDanger.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_HighDanger.Name = ajd.alo.afD()
        Me.Lb_HighDanger.Size = New System.Drawing.Size(87, 16)
        Me.Lb_HighDanger.TabIndex = 17
        Me.Lb_HighDanger.Text = ajd.alo.afd()
        '
        'Lb_HighCaution
        '
        Me.Lb_HighCaution.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_HighCaution.AutoSize = True
        Me.Lb_HighCaution.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_HighCaution.ForeColor = System.Drawing.Color.White
        Me.Lb_HighCaution.Location = New System.Drawing.Point(4, 64)
        Me.Lb_HighCaution.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_HighCaution.Name = ajd.alo.afE()
        Me.Lb_HighCaution.Size = New System.Drawing.Size(90, 16)
        Me.Lb_HighCaution.TabIndex = 18
        Me.Lb_HighCaution.Text = ajd.alo.afe()
        '
        'Lb_LowCaution
        '
        Me.Lb_LowCaution.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_LowCaution.AutoSize = True
        Me.Lb_LowCaution.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_LowCaution.ForeColor = System.Drawing.Color.White
        Me.Lb_LowCaution.Location = New System.Drawing.Point(4, 91)
        Me.Lb_LowCaution.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_LowCaution.Name = ajd.alo.afF()
        Me.Lb_LowCaution.Size = New System.Drawing.Size(88, 16)
        Me.Lb_LowCaution.TabIndex = 19
        Me.Lb_LowCaution.Text = ajd.alo.aff()
        '
        'Tb_Alarm_HR
        '
        Me.Tb_Alarm_HR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_Alarm_HR.BackColor = System.Drawing.Color.White
        Me.Tb_Alarm_HR.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Alarm_HR.ForeColor = System.Drawing.Color.Black
        Me.Tb_Alarm_HR.Location = New System.Drawing.Point(123, 35)
        Me.Tb_Alarm_HR.MaxLength = 8
        Me.Tb_Alarm_HR.Name = ajd.alo.afG()
        Me.Tb_Alarm_HR.Size = New System.Drawing.Size(48, 21)
        Me.Tb_Alarm_HR.TabIndex = 5
        Me.Tb_Alarm_HR.Text = ajd.alo.EM()
        Me.Tb_Alarm_HR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tb_Alarm_HY
        '
        Me.Tb_Alarm_HY.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_Alarm_HY.BackColor = System.Drawing.Color.White
        Me.Tb_Alarm_HY.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Alarm_HY.ForeColor = System.Drawing.Color.Black
        Me.Tb_Alarm_HY.Location = New System.Drawing.Point(123, 62)
        Me.Tb_Alarm_HY.MaxLength = 8
        Me.Tb_Alarm_HY.Name = ajd.alo.afg()
        Me.Tb_Alarm_HY.Size = New System.Drawing.Size(48, 21)
        Me.Tb_Alarm_HY.TabIndex = 6
        Me.Tb_Alarm_HY.Text = ajd.alo.EM()
        Me.Tb_Alarm_HY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_LowDanger
        '
        Me.Lb_LowDanger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_LowDanger.AutoSize = True
        Me.Lb_LowDanger.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_LowDanger.ForeColor = System.Drawing.Color.White
        Me.Lb_LowDanger.Location = New System.Drawing.Point(4, 118)
        Me.Lb_LowDanger.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_LowDanger.Name = ajd.alo.afH()
        Me.Lb_LowDanger.Size = New System.Drawing.Size(85, 16)
        Me.Lb_LowDanger.TabIndex = 20
        Me.Lb_LowDanger.Text = ajd.alo.afh()
        '
        'Tb_Alarm_LY
        '
        Me.Tb_Alarm_LY.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_Alarm_LY.BackColor = System.Drawing.Color.White
        Me.Tb_Alarm_LY.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Alarm_LY.ForeColor = System.Drawing.Color.Black
        Me.Tb_Alarm_LY.Location = New System.Drawing.Point(123, 89)
        Me.Tb_Alarm_LY.MaxLength = 8
        Me.Tb_Alarm_LY.Name = ajd.alo.afI()
        Me.Tb_Alarm_LY.Size = New System.Drawing.Size(48, 21)
        Me.Tb_Alarm_LY.TabIndex = 7
        Me.Tb_Alarm_LY.Text = ajd.alo.EM()
        Me.Tb_Alarm_LY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tb_Alarm_LR
        '
        Me.Tb_Alarm_LR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_Alarm_LR.BackColor = System.Drawing.Color.White
        Me.Tb_Alarm_LR.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Alarm_LR.ForeColor = System.Drawing.Color.Black
        Me.Tb_Alarm_LR.Location = New System.Drawing.Point(123, 116)
        Me.Tb_Alarm_LR.MaxLength = 8
        Me.Tb_Alarm_LR.Name = ajd.alo.afi()
        Me.Tb_Alarm_LR.Size = New System.Drawing.Size(48, 21)
        Me.Tb_Alarm_LR.TabIndex = 8
        Me.Tb_Alarm_LR.Text = ajd.alo.EM()
        Me.Tb_Alarm_LR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chart
        '
        Me.Chart.BackColor = System.Drawing.Color.Transparent
        ChartArea1.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisX.LineWidth = 2
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MajorGrid.LineWidth = 2
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisX2.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisY.LineWidth = 2
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineWidth = 2
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisY2.TitleForeColor = System.Drawing.Color.White
        ChartArea1.Name = ajd.alo.dK()
        Me.Chart.ChartAreas.Add(ChartArea1)
        Me.Chart.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Enabled = False
        Legend1.Name = ajd.alo.dk()
        Me.Chart.Legends.Add(Legend1)
        Me.Chart.Location = New System.Drawing.Point(0, 0)
        Me.Chart.Name = ajd.alo.afJ()
        Me.Chart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Berry
        Series1.ChartArea = ajd.alo.dK()
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = ajd.alo.dk()
        Series1.Name = ajd.alo.dl()
        Me.Chart.Series.Add(Series1)
        Me.Chart.Size = New System.Drawing.Size(626, 590)
        Me.Chart.TabIndex = 24
        Me.Chart.TabStop = False
        Me.Chart.Text = ajd.alo.dM()
        Title1.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.ForeColor = System.Drawing.Color.White
        Title1.Name = ajd.alo.dm()
        Me.Chart.Titles.Add(Title1)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'B_MuteRed
        '
        Me.B_MuteRed.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_MuteRed.AutoSize = True
        Me.B_MuteRed.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_MuteRed.BackColor = System.Drawing.Color.Transparent
        Me.B_MuteRed.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_MuteRed.ForeColor = System.Drawing.Color.Black
        Me.B_MuteRed.Location = New System.Drawing.Point(24, 264)
        Me.B_MuteRed.Name = ajd.alo.afj()
        Me.B_MuteRed.Size = New System.Drawing.Size(54, 28)
        Me.B_MuteRed.TabIndex = 10
        Me.B_MuteRed.Text = ajd.alo.afK()
        Me.B_MuteRed.UseVisualStyleBackColor = False
        Me.B_MuteRed.Visible = False
        '
        'B_MuteYellow
        '
        Me.B_MuteYellow.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_MuteYellow.AutoSize = True
        Me.B_MuteYellow.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_MuteYellow.BackColor = System.Drawing.Color.Transparent
        Me.B_MuteYellow.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_MuteYellow.ForeColor = System.Drawing.Color.Black
        Me.B_MuteYellow.Location = New System.Drawing.Point(24, 298)
        Me.B_MuteYellow.Name = ajd.alo.afk()
        Me.B_MuteYellow.Size = New System.Drawing.Size(54, 28)
        Me.B_MuteYellow.TabIndex = 11
        Me.B_MuteYellow.Text = ajd.alo.afK()
        Me.B_MuteYellow.UseVisualStyleBackColor = False
        Me.B_MuteYellow.Visible = False
        '
        'Gb_ChartAxis
        '
        Me.Gb_ChartAxis.AutoSize = True
        Me.Gb_ChartAxis.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Gb_ChartAxis.Controls.Add(Me.TableLayoutPanel4)
        Me.Gb_ChartAxis.Dock = System.Windows.Forms.DockStyle.Top
        Me.Gb_ChartAxis.Font = New System.Drawing.Font(ajd.alo.DD(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb_ChartAxis.ForeColor = System.Drawing.Color.White
        Me.Gb_ChartAxis.Location = New System.Drawing.Point(3, 262)
        Me.Gb_ChartAxis.Name = ajd.alo.afL()
        Me.Gb_ChartAxis.Size = New System.Drawing.Size(202, 265)
        Me.Gb_ChartAxis.TabIndex = 41
        Me.Gb_ChartAxis.TabStop = False
        Me.Gb_ChartAxis.Text = ajd.alo.afl()
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.B_ApplyAxisX, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.B_ApplyAxisY, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.B_AutoscaleX, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_Yaxis, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Tb_AxisMaxX, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Tb_AxisMinY, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.B_AutoscaleY, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Tb_AxisMaxY, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_Yaxis_min, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_Yaxis_max, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Tb_AxisMinX, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_Xaxis_min, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_Xaxis_max, 0, 5)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel4.Name = ajd.alo.aF()
        Me.TableLayoutPanel4.RowCount = 8
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(196, 240)
        Me.TableLayoutPanel4.TabIndex = 39
        '
        'B_ApplyAxisX
        '
        Me.B_ApplyAxisX.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_ApplyAxisX.AutoSize = True
        Me.B_ApplyAxisX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_ApplyAxisX.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ApplyAxisX.ForeColor = System.Drawing.Color.Black
        Me.B_ApplyAxisX.Location = New System.Drawing.Point(104, 123)
        Me.B_ApplyAxisX.Name = ajd.alo.afM()
        Me.B_ApplyAxisX.Size = New System.Drawing.Size(67, 26)
        Me.B_ApplyAxisX.TabIndex = 40
        Me.B_ApplyAxisX.Text = ajd.alo.afm()
        Me.B_ApplyAxisX.UseVisualStyleBackColor = True
        '
        'B_ApplyAxisY
        '
        Me.B_ApplyAxisY.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_ApplyAxisY.AutoSize = True
        Me.B_ApplyAxisY.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_ApplyAxisY.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ApplyAxisY.ForeColor = System.Drawing.Color.Black
        Me.B_ApplyAxisY.Location = New System.Drawing.Point(104, 3)
        Me.B_ApplyAxisY.Name = ajd.alo.afN()
        Me.B_ApplyAxisY.Size = New System.Drawing.Size(66, 26)
        Me.B_ApplyAxisY.TabIndex = 39
        Me.B_ApplyAxisY.Text = ajd.alo.afn()
        Me.B_ApplyAxisY.UseVisualStyleBackColor = True
        '
        'B_AutoscaleX
        '
        Me.B_AutoscaleX.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.B_AutoscaleX.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.B_AutoscaleX, 2)
        Me.B_AutoscaleX.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_AutoscaleX.ForeColor = System.Drawing.Color.Black
        Me.B_AutoscaleX.Location = New System.Drawing.Point(3, 211)
        Me.B_AutoscaleX.Name = ajd.alo.afO()
        Me.B_AutoscaleX.Size = New System.Drawing.Size(116, 26)
        Me.B_AutoscaleX.TabIndex = 24
        Me.B_AutoscaleX.Text = ajd.alo.afo()
        Me.B_AutoscaleX.UseVisualStyleBackColor = True
        '
        'Lb_Yaxis
        '
        Me.Lb_Yaxis.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_Yaxis.AutoSize = True
        Me.Lb_Yaxis.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Yaxis.ForeColor = System.Drawing.Color.White
        Me.Lb_Yaxis.Location = New System.Drawing.Point(4, 3)
        Me.Lb_Yaxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 10)
        Me.Lb_Yaxis.Name = ajd.alo.afP()
        Me.Lb_Yaxis.Size = New System.Drawing.Size(47, 16)
        Me.Lb_Yaxis.TabIndex = 21
        Me.Lb_Yaxis.Text = ajd.alo.afp()
        '
        'Tb_AxisMaxX
        '
        Me.Tb_AxisMaxX.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_AxisMaxX.BackColor = System.Drawing.Color.White
        Me.Tb_AxisMaxX.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_AxisMaxX.ForeColor = System.Drawing.Color.Black
        Me.Tb_AxisMaxX.Location = New System.Drawing.Point(113, 157)
        Me.Tb_AxisMaxX.MaxLength = 8
        Me.Tb_AxisMaxX.Name = ajd.alo.afQ()
        Me.Tb_AxisMaxX.Size = New System.Drawing.Size(48, 21)
        Me.Tb_AxisMaxX.TabIndex = 8
        Me.Tb_AxisMaxX.Text = ajd.alo.EM()
        Me.Tb_AxisMaxX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tb_AxisMinY
        '
        Me.Tb_AxisMinY.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_AxisMinY.BackColor = System.Drawing.Color.White
        Me.Tb_AxisMinY.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_AxisMinY.ForeColor = System.Drawing.Color.Black
        Me.Tb_AxisMinY.Location = New System.Drawing.Point(113, 62)
        Me.Tb_AxisMinY.MaxLength = 8
        Me.Tb_AxisMinY.Name = ajd.alo.afq()
        Me.Tb_AxisMinY.Size = New System.Drawing.Size(48, 21)
        Me.Tb_AxisMinY.TabIndex = 5
        Me.Tb_AxisMinY.Text = ajd.alo.EM()
        Me.Tb_AxisMinY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(4, 128)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 10, 4, 10)
        Me.Label10.Name = ajd.alo.Cy()
        Me.Label10.Size = New System.Drawing.Size(71, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = ajd.alo.afR()
        '
        'B_AutoscaleY
        '
        Me.B_AutoscaleY.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.B_AutoscaleY.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.B_AutoscaleY, 2)
        Me.B_AutoscaleY.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_AutoscaleY.ForeColor = System.Drawing.Color.Black
        Me.B_AutoscaleY.Location = New System.Drawing.Point(3, 89)
        Me.B_AutoscaleY.Name = ajd.alo.afr()
        Me.B_AutoscaleY.Size = New System.Drawing.Size(92, 26)
        Me.B_AutoscaleY.TabIndex = 23
        Me.B_AutoscaleY.Text = ajd.alo.afS()
        Me.B_AutoscaleY.UseVisualStyleBackColor = True
        '
        'Tb_AxisMaxY
        '
        Me.Tb_AxisMaxY.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_AxisMaxY.BackColor = System.Drawing.Color.White
        Me.Tb_AxisMaxY.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_AxisMaxY.ForeColor = System.Drawing.Color.Black
        Me.Tb_AxisMaxY.Location = New System.Drawing.Point(113, 35)
        Me.Tb_AxisMaxY.MaxLength = 8
        Me.Tb_AxisMaxY.Name = ajd.alo.afs()
        Me.Tb_AxisMaxY.Size = New System.Drawing.Size(48, 21)
        Me.Tb_AxisMaxY.TabIndex = 6
        Me.Tb_AxisMaxY.Text = ajd.alo.EM()
        Me.Tb_AxisMaxY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_Yaxis_min
        '
        Me.Lb_Yaxis_min.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_Yaxis_min.AutoSize = True
        Me.Lb_Yaxis_min.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Yaxis_min.ForeColor = System.Drawing.Color.White
        Me.Lb_Yaxis_min.Location = New System.Drawing.Point(4, 64)
        Me.Lb_Yaxis_min.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Yaxis_min.Name = ajd.alo.afT()
        Me.Lb_Yaxis_min.Size = New System.Drawing.Size(43, 16)
        Me.Lb_Yaxis_min.TabIndex = 17
        Me.Lb_Yaxis_min.Text = ajd.alo.aft()
        '
        'Lb_Yaxis_max
        '
        Me.Lb_Yaxis_max.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_Yaxis_max.AutoSize = True
        Me.Lb_Yaxis_max.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Yaxis_max.ForeColor = System.Drawing.Color.White
        Me.Lb_Yaxis_max.Location = New System.Drawing.Point(4, 37)
        Me.Lb_Yaxis_max.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Yaxis_max.Name = ajd.alo.afU()
        Me.Lb_Yaxis_max.Size = New System.Drawing.Size(47, 16)
        Me.Lb_Yaxis_max.TabIndex = 18
        Me.Lb_Yaxis_max.Text = ajd.alo.afu()
        '
        'Tb_AxisMinX
        '
        Me.Tb_AxisMinX.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_AxisMinX.BackColor = System.Drawing.Color.White
        Me.Tb_AxisMinX.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_AxisMinX.ForeColor = System.Drawing.Color.Black
        Me.Tb_AxisMinX.Location = New System.Drawing.Point(113, 184)
        Me.Tb_AxisMinX.MaxLength = 8
        Me.Tb_AxisMinX.Name = ajd.alo.afV()
        Me.Tb_AxisMinX.Size = New System.Drawing.Size(48, 21)
        Me.Tb_AxisMinX.TabIndex = 7
        Me.Tb_AxisMinX.Text = ajd.alo.EM()
        Me.Tb_AxisMinX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_Xaxis_min
        '
        Me.Lb_Xaxis_min.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_Xaxis_min.AutoSize = True
        Me.Lb_Xaxis_min.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Xaxis_min.ForeColor = System.Drawing.Color.White
        Me.Lb_Xaxis_min.Location = New System.Drawing.Point(4, 186)
        Me.Lb_Xaxis_min.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Xaxis_min.Name = ajd.alo.afv()
        Me.Lb_Xaxis_min.Size = New System.Drawing.Size(67, 16)
        Me.Lb_Xaxis_min.TabIndex = 19
        Me.Lb_Xaxis_min.Text = ajd.alo.JB()
        '
        'Lb_Xaxis_max
        '
        Me.Lb_Xaxis_max.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_Xaxis_max.AutoSize = True
        Me.Lb_Xaxis_max.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Xaxis_max.ForeColor = System.Drawing.Color.White
        Me.Lb_Xaxis_max.Location = New System.Drawing.Point(4, 159)
        Me.Lb_Xaxis_max.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Xaxis_max.Name = ajd.alo.afW()
        Me.Lb_Xaxis_max.Size = New System.Drawing.Size(71, 16)
        Me.Lb_Xaxis_max.TabIndex = 20
        Me.Lb_Xaxis_max.Text = ajd.alo.JC()
        '
        'Gb_ChartTitle
        '
        Me.Gb_ChartTitle.Controls.Add(Me.Tb_Title)
        Me.Gb_ChartTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.Gb_ChartTitle.Font = New System.Drawing.Font(ajd.alo.DD(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb_ChartTitle.ForeColor = System.Drawing.Color.White
        Me.Gb_ChartTitle.Location = New System.Drawing.Point(3, 3)
        Me.Gb_ChartTitle.Name = ajd.alo.afw()
        Me.Gb_ChartTitle.Padding = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Gb_ChartTitle.Size = New System.Drawing.Size(202, 61)
        Me.Gb_ChartTitle.TabIndex = 39
        Me.Gb_ChartTitle.TabStop = False
        Me.Gb_ChartTitle.Text = ajd.alo.afX()
        '
        'Tb_Title
        '
        Me.Tb_Title.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tb_Title.Font = New System.Drawing.Font(ajd.alo.aC(), 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Title.Location = New System.Drawing.Point(10, 22)
        Me.Tb_Title.Name = ajd.alo.afx()
        Me.Tb_Title.Size = New System.Drawing.Size(182, 20)
        Me.Tb_Title.TabIndex = 1
        Me.Tb_Title.Text = ajd.alo.afY()
        Me.Tb_Title.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tb_Title.Visible = False
        '
        'Pl_Yellow
        '
        Me.Pl_Yellow.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pl_Yellow.BackColor = System.Drawing.Color.Yellow
        Me.Pl_Yellow.Location = New System.Drawing.Point(3, 304)
        Me.Pl_Yellow.Name = ajd.alo.afy()
        Me.Pl_Yellow.Size = New System.Drawing.Size(15, 15)
        Me.Pl_Yellow.TabIndex = 32
        Me.Pl_Yellow.Visible = False
        '
        'Pl_Red
        '
        Me.Pl_Red.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pl_Red.BackColor = System.Drawing.Color.Red
        Me.Pl_Red.Location = New System.Drawing.Point(3, 270)
        Me.Pl_Red.Name = ajd.alo.afZ()
        Me.Pl_Red.Size = New System.Drawing.Size(15, 15)
        Me.Pl_Red.TabIndex = 31
        Me.Pl_Red.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = ajd.alo.ae()
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(917, 0)
        Me.TableLayoutPanel1.TabIndex = 37
        '
        'B_DeleteChart
        '
        Me.B_DeleteChart.AutoSize = True
        Me.B_DeleteChart.BackColor = System.Drawing.Color.Red
        Me.B_DeleteChart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DeleteChart.Font = New System.Drawing.Font(ajd.alo.afz(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DeleteChart.ForeColor = System.Drawing.Color.White
        Me.B_DeleteChart.Location = New System.Drawing.Point(3, 3)
        Me.B_DeleteChart.Name = ajd.alo.FN()
        Me.B_DeleteChart.Size = New System.Drawing.Size(35, 36)
        Me.B_DeleteChart.TabIndex = 33
        Me.B_DeleteChart.Text = ajd.alo.eB()
        Me.B_DeleteChart.UseVisualStyleBackColor = False
        Me.B_DeleteChart.Visible = False
        '
        'TLP1
        '
        Me.TLP1.AutoSize = True
        Me.TLP1.ColumnCount = 2
        Me.TLP1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP1.Controls.Add(Me.Pl_Yellow, 0, 2)
        Me.TLP1.Controls.Add(Me.Pl_Red, 0, 1)
        Me.TLP1.Controls.Add(Me.B_MuteYellow, 1, 2)
        Me.TLP1.Controls.Add(Me.B_MuteRed, 1, 1)
        Me.TLP1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TLP1.Location = New System.Drawing.Point(836, 0)
        Me.TLP1.Name = ajd.alo.xQ()
        Me.TLP1.RowCount = 4
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLP1.Size = New System.Drawing.Size(81, 590)
        Me.TLP1.TabIndex = 38
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Gb_ChartAxis)
        Me.Panel2.Controls.Add(Me.Gb_ChartAlarm)
        Me.Panel2.Controls.Add(Me.Gb_ChartTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(626, 0)
        Me.Panel2.Name = ajd.alo.aH()
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.Size = New System.Drawing.Size(210, 590)
        Me.Panel2.TabIndex = 2
        Me.Panel2.Visible = False
        '
        'UC_DataChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.B_DeleteChart)
        Me.Controls.Add(Me.Chart)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TLP1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(0, 160)
        Me.Name = ajd.alo.aGA()
        Me.Size = New System.Drawing.Size(917, 590)
        Me.Gb_ChartAlarm.ResumeLayout(False)
        Me.Gb_ChartAlarm.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gb_ChartAxis.ResumeLayout(False)
        Me.Gb_ChartAxis.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Gb_ChartTitle.ResumeLayout(False)
        Me.Gb_ChartTitle.PerformLayout()
        Me.TLP1.ResumeLayout(False)
        Me.TLP1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Gb_ChartAlarm As System.Windows.Forms.GroupBox
    Friend WithEvents Lb_LowDanger As System.Windows.Forms.Label
    Friend WithEvents Lb_LowCaution As System.Windows.Forms.Label
    Friend WithEvents Lb_HighCaution As System.Windows.Forms.Label
    Friend WithEvents Lb_HighDanger As System.Windows.Forms.Label
    Friend WithEvents B_EnableAlarms As System.Windows.Forms.Button
    Friend WithEvents Tb_Alarm_HY As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Alarm_LY As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Alarm_HR As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Alarm_LR As System.Windows.Forms.TextBox
    Friend WithEvents Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents B_MuteRed As System.Windows.Forms.Button
    Friend WithEvents B_MuteYellow As System.Windows.Forms.Button
    Friend WithEvents Pl_Red As System.Windows.Forms.Panel
    Friend WithEvents Pl_Yellow As System.Windows.Forms.Panel
    Friend WithEvents Tb_Title As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents B_DeleteChart As System.Windows.Forms.Button
    Friend WithEvents TLP1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Gb_ChartTitle As System.Windows.Forms.GroupBox
    Friend WithEvents Gb_ChartAxis As System.Windows.Forms.GroupBox
    Friend WithEvents B_AutoscaleY As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Lb_Yaxis As System.Windows.Forms.Label
    Friend WithEvents Lb_Xaxis_max As System.Windows.Forms.Label
    Friend WithEvents Lb_Xaxis_min As System.Windows.Forms.Label
    Friend WithEvents Lb_Yaxis_max As System.Windows.Forms.Label
    Friend WithEvents Lb_Yaxis_min As System.Windows.Forms.Label
    Friend WithEvents Tb_AxisMaxY As System.Windows.Forms.TextBox
    Friend WithEvents Tb_AxisMinX As System.Windows.Forms.TextBox
    Friend WithEvents Tb_AxisMinY As System.Windows.Forms.TextBox
    Friend WithEvents Tb_AxisMaxX As System.Windows.Forms.TextBox
    Friend WithEvents Lb_AlarmScale As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents B_Check As System.Windows.Forms.Button
    Friend WithEvents B_AutoscaleX As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents B_ApplyAxisX As System.Windows.Forms.Button
    Friend WithEvents B_ApplyAxisY As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
