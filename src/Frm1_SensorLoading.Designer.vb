<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm1_SensorLoading
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm1_SensorLoading))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Finish = New System.Windows.Forms.Button()
        Me.GroupBox0 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ButtonAutoConfigure = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lb_DepthStatus = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lb_HD3 = New System.Windows.Forms.Label()
        Me.Lb_HD2 = New System.Windows.Forms.Label()
        Me.Lb_HD1 = New System.Windows.Forms.Label()
        Me.Lb_HD0 = New System.Windows.Forms.Label()
        Me.TB_HD3 = New System.Windows.Forms.TextBox()
        Me.TB_HD2 = New System.Windows.Forms.TextBox()
        Me.TB_HD1 = New System.Windows.Forms.TextBox()
        Me.TB_HD0 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lb_CamStatus = New System.Windows.Forms.Label()
        Me.B_Next = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.B_CameraConnect = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_AddGasAnalyser = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.B_Finish2 = New System.Windows.Forms.Button()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.B_InitGasAnalyser = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(ajd.alo.aC, 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = ajd.alo.aI
        Me.Label1.Size = New System.Drawing.Size(226, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ajd.alo.BC
        '
        'B_Finish
        '
        Me.B_Finish.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Finish.ForeColor = System.Drawing.Color.Black
        Me.B_Finish.Location = New System.Drawing.Point(408, 190)
        Me.B_Finish.MinimumSize = New System.Drawing.Size(70, 45)
        Me.B_Finish.Name = ajd.alo.Bc
        Me.B_Finish.Size = New System.Drawing.Size(86, 57)
        Me.B_Finish.TabIndex = 17
        Me.B_Finish.TabStop = False
        Me.B_Finish.Text = ajd.alo.BD
        Me.B_Finish.UseVisualStyleBackColor = True
        '
        'GroupBox0
        '
        Me.GroupBox0.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox0.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox0.Location = New System.Drawing.Point(7, 23)
        Me.GroupBox0.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox0.Name = ajd.alo.Bd
        Me.GroupBox0.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox0.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox0.TabIndex = 8
        Me.GroupBox0.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox1.Location = New System.Drawing.Point(99, 23)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = ajd.alo.BE
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox2.Location = New System.Drawing.Point(191, 23)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = ajd.alo.Be
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox3.Location = New System.Drawing.Point(283, 23)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = ajd.alo.BF
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox7.Location = New System.Drawing.Point(283, 111)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = ajd.alo.Bf
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox7.TabIndex = 15
        Me.GroupBox7.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox6.Location = New System.Drawing.Point(191, 111)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = ajd.alo.BG
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox5.Location = New System.Drawing.Point(99, 111)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = ajd.alo.Bg
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox4.Location = New System.Drawing.Point(7, 111)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = ajd.alo.BH
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(84, 80)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(375, 82)
        Me.ProgressBar1.Maximum = 101
        Me.ProgressBar1.Name = ajd.alo.ad
        Me.ProgressBar1.Size = New System.Drawing.Size(119, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 96
        Me.ProgressBar1.Visible = False
        '
        'ButtonAutoConfigure
        '
        Me.ButtonAutoConfigure.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAutoConfigure.ForeColor = System.Drawing.Color.Black
        Me.ButtonAutoConfigure.Location = New System.Drawing.Point(375, 30)
        Me.ButtonAutoConfigure.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAutoConfigure.Name = ajd.alo.Bh
        Me.ButtonAutoConfigure.Size = New System.Drawing.Size(119, 49)
        Me.ButtonAutoConfigure.TabIndex = 16
        Me.ButtonAutoConfigure.Text = ajd.alo.BI
        Me.ButtonAutoConfigure.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(11, 207)
        Me.Label2.Name = ajd.alo.aK
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = ajd.alo.Bi
        '
        'Lb_DepthStatus
        '
        Me.Lb_DepthStatus.AutoSize = True
        Me.Lb_DepthStatus.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_DepthStatus.ForeColor = System.Drawing.Color.White
        Me.Lb_DepthStatus.Location = New System.Drawing.Point(11, 225)
        Me.Lb_DepthStatus.Name = ajd.alo.BJ
        Me.Lb_DepthStatus.Size = New System.Drawing.Size(117, 16)
        Me.Lb_DepthStatus.TabIndex = 98
        Me.Lb_DepthStatus.Text = ajd.alo.BB
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Lb_DepthStatus)
        Me.Panel1.Controls.Add(Me.B_Finish)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.GroupBox0)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.ButtonAutoConfigure)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Location = New System.Drawing.Point(310, 3)
        Me.Panel1.Name = ajd.alo.aE
        Me.Panel1.Size = New System.Drawing.Size(500, 250)
        Me.Panel1.TabIndex = 7
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Lb_HD3)
        Me.Panel2.Controls.Add(Me.Lb_HD2)
        Me.Panel2.Controls.Add(Me.Lb_HD1)
        Me.Panel2.Controls.Add(Me.Lb_HD0)
        Me.Panel2.Controls.Add(Me.TB_HD3)
        Me.Panel2.Controls.Add(Me.TB_HD2)
        Me.Panel2.Controls.Add(Me.TB_HD1)
        Me.Panel2.Controls.Add(Me.TB_HD0)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Lb_CamStatus)
        Me.Panel2.Controls.Add(Me.B_Next)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.ProgressBar2)
        Me.Panel2.Controls.Add(Me.B_CameraConnect)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = ajd.alo.aH
        Me.Panel2.Size = New System.Drawing.Size(301, 250)
        Me.Panel2.TabIndex = 0
        '
        'Lb_HD3
        '
        Me.Lb_HD3.AutoSize = True
        Me.Lb_HD3.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_HD3.ForeColor = System.Drawing.Color.White
        Me.Lb_HD3.Location = New System.Drawing.Point(80, 85)
        Me.Lb_HD3.Name = ajd.alo.Bj
        Me.Lb_HD3.Size = New System.Drawing.Size(65, 16)
        Me.Lb_HD3.TabIndex = 106
        Me.Lb_HD3.Text = ajd.alo.BK
        Me.Lb_HD3.Visible = False
        '
        'Lb_HD2
        '
        Me.Lb_HD2.AutoSize = True
        Me.Lb_HD2.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_HD2.ForeColor = System.Drawing.Color.White
        Me.Lb_HD2.Location = New System.Drawing.Point(9, 85)
        Me.Lb_HD2.Name = ajd.alo.Bk
        Me.Lb_HD2.Size = New System.Drawing.Size(65, 16)
        Me.Lb_HD2.TabIndex = 105
        Me.Lb_HD2.Text = ajd.alo.BL
        Me.Lb_HD2.Visible = False
        '
        'Lb_HD1
        '
        Me.Lb_HD1.AutoSize = True
        Me.Lb_HD1.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_HD1.ForeColor = System.Drawing.Color.White
        Me.Lb_HD1.Location = New System.Drawing.Point(80, 30)
        Me.Lb_HD1.Name = ajd.alo.Bl
        Me.Lb_HD1.Size = New System.Drawing.Size(65, 16)
        Me.Lb_HD1.TabIndex = 104
        Me.Lb_HD1.Text = ajd.alo.BM
        Me.Lb_HD1.Visible = False
        '
        'Lb_HD0
        '
        Me.Lb_HD0.AutoSize = True
        Me.Lb_HD0.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_HD0.ForeColor = System.Drawing.Color.White
        Me.Lb_HD0.Location = New System.Drawing.Point(9, 30)
        Me.Lb_HD0.Name = ajd.alo.Bm
        Me.Lb_HD0.Size = New System.Drawing.Size(65, 16)
        Me.Lb_HD0.TabIndex = 103
        Me.Lb_HD0.Text = ajd.alo.BN
        Me.Lb_HD0.Visible = False
        '
        'TB_HD3
        '
        Me.TB_HD3.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_HD3.Location = New System.Drawing.Point(83, 108)
        Me.TB_HD3.Name = ajd.alo.Bn
        Me.TB_HD3.Size = New System.Drawing.Size(50, 22)
        Me.TB_HD3.TabIndex = 4
        Me.TB_HD3.Text = ajd.alo.BO
        Me.TB_HD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_HD3.Visible = False
        '
        'TB_HD2
        '
        Me.TB_HD2.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_HD2.Location = New System.Drawing.Point(12, 108)
        Me.TB_HD2.Name = ajd.alo.Bo
        Me.TB_HD2.Size = New System.Drawing.Size(50, 22)
        Me.TB_HD2.TabIndex = 3
        Me.TB_HD2.Text = ajd.alo.BP
        Me.TB_HD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_HD2.Visible = False
        '
        'TB_HD1
        '
        Me.TB_HD1.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_HD1.Location = New System.Drawing.Point(83, 53)
        Me.TB_HD1.Name = ajd.alo.Bp
        Me.TB_HD1.Size = New System.Drawing.Size(50, 22)
        Me.TB_HD1.TabIndex = 2
        Me.TB_HD1.Text = ajd.alo.BQ
        Me.TB_HD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_HD1.Visible = False
        '
        'TB_HD0
        '
        Me.TB_HD0.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_HD0.Location = New System.Drawing.Point(12, 53)
        Me.TB_HD0.Name = ajd.alo.Bq
        Me.TB_HD0.Size = New System.Drawing.Size(50, 22)
        Me.TB_HD0.TabIndex = 1
        Me.TB_HD0.Text = ajd.alo.BR
        Me.TB_HD0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_HD0.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(ajd.alo.aC, 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = ajd.alo.al
        Me.Label3.Size = New System.Drawing.Size(222, 22)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = ajd.alo.Br
        '
        'Lb_CamStatus
        '
        Me.Lb_CamStatus.AutoSize = True
        Me.Lb_CamStatus.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CamStatus.ForeColor = System.Drawing.Color.White
        Me.Lb_CamStatus.Location = New System.Drawing.Point(9, 156)
        Me.Lb_CamStatus.Name = ajd.alo.BS
        Me.Lb_CamStatus.Size = New System.Drawing.Size(117, 16)
        Me.Lb_CamStatus.TabIndex = 98
        Me.Lb_CamStatus.Text = ajd.alo.BB
        '
        'B_Next
        '
        Me.B_Next.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Next.ForeColor = System.Drawing.Color.Black
        Me.B_Next.Location = New System.Drawing.Point(210, 190)
        Me.B_Next.MinimumSize = New System.Drawing.Size(70, 45)
        Me.B_Next.Name = ajd.alo.Bs
        Me.B_Next.Size = New System.Drawing.Size(86, 57)
        Me.B_Next.TabIndex = 6
        Me.B_Next.TabStop = False
        Me.B_Next.Text = ajd.alo.BT
        Me.B_Next.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(9, 138)
        Me.Label5.Name = ajd.alo.Bt
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = ajd.alo.Bi
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(177, 86)
        Me.ProgressBar2.Name = ajd.alo.BU
        Me.ProgressBar2.Size = New System.Drawing.Size(119, 23)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 96
        Me.ProgressBar2.Visible = False
        '
        'B_CameraConnect
        '
        Me.B_CameraConnect.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CameraConnect.ForeColor = System.Drawing.Color.Black
        Me.B_CameraConnect.Location = New System.Drawing.Point(177, 34)
        Me.B_CameraConnect.Margin = New System.Windows.Forms.Padding(4)
        Me.B_CameraConnect.Name = ajd.alo.Bu
        Me.B_CameraConnect.Size = New System.Drawing.Size(119, 49)
        Me.B_CameraConnect.TabIndex = 5
        Me.B_CameraConnect.Text = ajd.alo.BI
        Me.B_CameraConnect.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = ajd.alo.BV
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1626, 256)
        Me.FlowLayoutPanel1.TabIndex = 101
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.B_AddGasAnalyser)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.B_Finish2)
        Me.Panel3.Controls.Add(Me.ProgressBar3)
        Me.Panel3.Controls.Add(Me.B_InitGasAnalyser)
        Me.Panel3.Location = New System.Drawing.Point(816, 3)
        Me.Panel3.Name = ajd.alo.Bv
        Me.Panel3.Size = New System.Drawing.Size(807, 250)
        Me.Panel3.TabIndex = 101
        Me.Panel3.Visible = False
        '
        'B_AddGasAnalyser
        '
        Me.B_AddGasAnalyser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_AddGasAnalyser.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_AddGasAnalyser.ForeColor = System.Drawing.Color.Black
        Me.B_AddGasAnalyser.Location = New System.Drawing.Point(682, 4)
        Me.B_AddGasAnalyser.Margin = New System.Windows.Forms.Padding(4)
        Me.B_AddGasAnalyser.Name = ajd.alo.BW
        Me.B_AddGasAnalyser.Size = New System.Drawing.Size(119, 49)
        Me.B_AddGasAnalyser.TabIndex = 100
        Me.B_AddGasAnalyser.Text = ajd.alo.Bw
        Me.B_AddGasAnalyser.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.AutoScroll = True
        Me.Panel4.Location = New System.Drawing.Point(3, 25)
        Me.Panel4.Name = ajd.alo.BX
        Me.Panel4.Size = New System.Drawing.Size(673, 222)
        Me.Panel4.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(ajd.alo.aC, 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = ajd.alo.Bx
        Me.Label4.Size = New System.Drawing.Size(230, 22)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = ajd.alo.BY
        '
        'B_Finish2
        '
        Me.B_Finish2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_Finish2.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Finish2.ForeColor = System.Drawing.Color.Black
        Me.B_Finish2.Location = New System.Drawing.Point(715, 190)
        Me.B_Finish2.MinimumSize = New System.Drawing.Size(70, 45)
        Me.B_Finish2.Name = ajd.alo.By
        Me.B_Finish2.Size = New System.Drawing.Size(86, 57)
        Me.B_Finish2.TabIndex = 88
        Me.B_Finish2.TabStop = False
        Me.B_Finish2.Text = ajd.alo.BD
        Me.B_Finish2.UseVisualStyleBackColor = True
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar3.Location = New System.Drawing.Point(682, 108)
        Me.ProgressBar3.Maximum = 101
        Me.ProgressBar3.Name = ajd.alo.BZ
        Me.ProgressBar3.Size = New System.Drawing.Size(119, 23)
        Me.ProgressBar3.Step = 1
        Me.ProgressBar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar3.TabIndex = 96
        Me.ProgressBar3.Visible = False
        '
        'B_InitGasAnalyser
        '
        Me.B_InitGasAnalyser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_InitGasAnalyser.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_InitGasAnalyser.ForeColor = System.Drawing.Color.Black
        Me.B_InitGasAnalyser.Location = New System.Drawing.Point(682, 56)
        Me.B_InitGasAnalyser.Margin = New System.Windows.Forms.Padding(4)
        Me.B_InitGasAnalyser.Name = ajd.alo.Bz
        Me.B_InitGasAnalyser.Size = New System.Drawing.Size(119, 49)
        Me.B_InitGasAnalyser.TabIndex = 95
        Me.B_InitGasAnalyser.Text = ajd.alo.BI
        Me.B_InitGasAnalyser.UseVisualStyleBackColor = True
        '
        'Frm1_SensorLoading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1634, 272)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(ajd.alo.bA), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ajd.alo.ba
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents B_Finish As Button
    Friend WithEvents GroupBox0 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ButtonAutoConfigure As Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As Label
    Friend WithEvents Lb_DepthStatus As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Lb_CamStatus As Label
    Friend WithEvents B_Next As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents B_CameraConnect As Button
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents TB_HD3 As TextBox
    Friend WithEvents TB_HD2 As TextBox
    Friend WithEvents TB_HD1 As TextBox
    Friend WithEvents TB_HD0 As TextBox
    Friend WithEvents Lb_HD3 As Label
    Friend WithEvents Lb_HD2 As Label
    Friend WithEvents Lb_HD1 As Label
    Friend WithEvents Lb_HD0 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents B_Finish2 As Button
    Friend WithEvents ProgressBar3 As ProgressBar
    Friend WithEvents B_InitGasAnalyser As Button
    Friend WithEvents B_AddGasAnalyser As Button
End Class
