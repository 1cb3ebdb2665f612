Partial Class UC_ReportPage0
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbAnalyerList = New System.Windows.Forms.ComboBox()
        Me.btnGetInfo = New System.Windows.Forms.Button()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btnFull = New System.Windows.Forms.Button()
        Me.btnNormal = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.btn_SetHomPos = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.CheckBox282 = New System.Windows.Forms.CheckBox()
        Me.CheckBox283 = New System.Windows.Forms.CheckBox()
        Me.CheckBox284 = New System.Windows.Forms.CheckBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox208 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox207 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBox206 = New System.Windows.Forms.TextBox()
        Me.TextBox205 = New System.Windows.Forms.TextBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.CheckBox285 = New System.Windows.Forms.CheckBox()
        Me.CheckBox286 = New System.Windows.Forms.CheckBox()
        Me.CheckBox287 = New System.Windows.Forms.CheckBox()
        Me.CheckBox288 = New System.Windows.Forms.CheckBox()
        Me.CheckBox289 = New System.Windows.Forms.CheckBox()
        Me.CheckBox290 = New System.Windows.Forms.CheckBox()
        Me.CheckBox291 = New System.Windows.Forms.CheckBox()
        Me.CheckBox292 = New System.Windows.Forms.CheckBox()
        Me.CheckBox293 = New System.Windows.Forms.CheckBox()
        Me.CheckBox294 = New System.Windows.Forms.CheckBox()
        Me.CheckBox295 = New System.Windows.Forms.CheckBox()
        Me.CheckBox296 = New System.Windows.Forms.CheckBox()
        Me.CheckBox297 = New System.Windows.Forms.CheckBox()
        Me.CheckBox298 = New System.Windows.Forms.CheckBox()
        Me.CheckBox299 = New System.Windows.Forms.CheckBox()
        Me.CheckBox300 = New System.Windows.Forms.CheckBox()
        Me.TextBox204 = New System.Windows.Forms.TextBox()
        Me.TextBox203 = New System.Windows.Forms.TextBox()
        Me.TextBox202 = New System.Windows.Forms.TextBox()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.TextBox200 = New System.Windows.Forms.TextBox()
        Me.TextBox199 = New System.Windows.Forms.TextBox()
        Me.TextBox198 = New System.Windows.Forms.TextBox()
        Me.TextBox197 = New System.Windows.Forms.TextBox()
        Me.TextBox196 = New System.Windows.Forms.TextBox()
        Me.TextBox195 = New System.Windows.Forms.TextBox()
        Me.TextBox194 = New System.Windows.Forms.TextBox()
        Me.TextBox193 = New System.Windows.Forms.TextBox()
        Me.TextBox192 = New System.Windows.Forms.TextBox()
        Me.TextBox191 = New System.Windows.Forms.TextBox()
        Me.TextBox190 = New System.Windows.Forms.TextBox()
        Me.TextBox189 = New System.Windows.Forms.TextBox()
        Me.TextBox188 = New System.Windows.Forms.TextBox()
        Me.TextBox187 = New System.Windows.Forms.TextBox()
        Me.TextBox186 = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.btnFull2 = New System.Windows.Forms.Button()
        Me.btnNormal2 = New System.Windows.Forms.Button()
        Me.TextBox185 = New System.Windows.Forms.TextBox()
        Me.TextBox184 = New System.Windows.Forms.TextBox()
        Me.TextBox183 = New System.Windows.Forms.TextBox()
        Me.TextBox182 = New System.Windows.Forms.TextBox()
        Me.TextBox181 = New System.Windows.Forms.TextBox()
        Me.TextBox180 = New System.Windows.Forms.TextBox()
        Me.TextBox179 = New System.Windows.Forms.TextBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.btnDisconnectAll = New System.Windows.Forms.Button()
        Me.btnConnectionAll = New System.Windows.Forms.Button()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.AutoSize = True
        Me.GroupBox6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.cmbAnalyerList)
        Me.GroupBox6.Controls.Add(Me.btnGetInfo)
        Me.GroupBox6.Controls.Add(Me.Label137)
        Me.GroupBox6.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(3, 158)
        Me.GroupBox6.Name = mdl_Language.lan.aDF
        Me.GroupBox6.Size = New System.Drawing.Size(478, 85)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = mdl_Language.lan.aDf
        '
        'cmbAnalyerList
        '
        Me.cmbAnalyerList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnalyerList.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAnalyerList.FormattingEnabled = True
        Me.cmbAnalyerList.Location = New System.Drawing.Point(142, 31)
        Me.cmbAnalyerList.Name = mdl_Language.lan.aDG
        Me.cmbAnalyerList.Size = New System.Drawing.Size(190, 24)
        Me.cmbAnalyerList.Sorted = True
        Me.cmbAnalyerList.TabIndex = 6
        '
        'btnGetInfo
        '
        Me.btnGetInfo.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetInfo.ForeColor = System.Drawing.Color.Black
        Me.btnGetInfo.Location = New System.Drawing.Point(347, 20)
        Me.btnGetInfo.Name = mdl_Language.lan.aDg
        Me.btnGetInfo.Size = New System.Drawing.Size(125, 44)
        Me.btnGetInfo.TabIndex = 7
        Me.btnGetInfo.Text = mdl_Language.lan.aDH
        Me.btnGetInfo.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Location = New System.Drawing.Point(2, 34)
        Me.Label137.Name = mdl_Language.lan.aDh
        Me.Label137.Size = New System.Drawing.Size(91, 16)
        Me.Label137.TabIndex = 5
        Me.Label137.Text = mdl_Language.lan.jL
        '
        'GroupBox7
        '
        Me.GroupBox7.AutoSize = True
        Me.GroupBox7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.btnFull)
        Me.GroupBox7.Controls.Add(Me.btnNormal)
        Me.GroupBox7.Controls.Add(Me.TextBox2)
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label82)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.White
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = mdl_Language.lan.aDI
        Me.GroupBox7.Size = New System.Drawing.Size(479, 149)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = mdl_Language.lan.lY
        '
        'btnFull
        '
        Me.btnFull.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFull.ForeColor = System.Drawing.Color.Black
        Me.btnFull.Location = New System.Drawing.Point(368, 44)
        Me.btnFull.Name = mdl_Language.lan.aDi
        Me.btnFull.Size = New System.Drawing.Size(105, 27)
        Me.btnFull.TabIndex = 3
        Me.btnFull.Text = mdl_Language.lan.iu
        Me.btnFull.UseVisualStyleBackColor = True
        '
        'btnNormal
        '
        Me.btnNormal.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNormal.ForeColor = System.Drawing.Color.Black
        Me.btnNormal.Location = New System.Drawing.Point(257, 44)
        Me.btnNormal.Name = mdl_Language.lan.aDJ
        Me.btnNormal.Size = New System.Drawing.Size(105, 27)
        Me.btnNormal.TabIndex = 2
        Me.btnNormal.Text = mdl_Language.lan.cr
        Me.btnNormal.UseVisualStyleBackColor = True
        Me.btnNormal.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(105, 106)
        Me.TextBox2.MaxLength = 25
        Me.TextBox2.Name = mdl_Language.lan.aDj
        Me.TextBox2.Size = New System.Drawing.Size(368, 22)
        Me.TextBox2.TabIndex = 5
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(105, 75)
        Me.TextBox1.MaxLength = 25
        Me.TextBox1.Name = mdl_Language.lan.aDK
        Me.TextBox1.Size = New System.Drawing.Size(368, 22)
        Me.TextBox1.TabIndex = 4
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(105, 45)
        Me.TextBox3.Name = mdl_Language.lan.aDk
        Me.TextBox3.Size = New System.Drawing.Size(105, 22)
        Me.TextBox3.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(15, 109)
        Me.Label8.Name = mdl_Language.lan.aDL
        Me.Label8.Size = New System.Drawing.Size(63, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = mdl_Language.lan.aDl
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(15, 79)
        Me.Label55.Name = mdl_Language.lan.aDM
        Me.Label55.Size = New System.Drawing.Size(48, 16)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = mdl_Language.lan.aDm
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(15, 48)
        Me.Label54.Name = mdl_Language.lan.aDN
        Me.Label54.Size = New System.Drawing.Size(61, 16)
        Me.Label54.TabIndex = 7
        Me.Label54.Text = mdl_Language.lan.CW
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(407, 27)
        Me.Label11.Name = mdl_Language.lan.aDn
        Me.Label11.Size = New System.Drawing.Size(43, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = mdl_Language.lan.aDO
        Me.Label11.Visible = False
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(106, 19)
        Me.Label82.Name = mdl_Language.lan.aDo
        Me.Label82.Size = New System.Drawing.Size(72, 16)
        Me.Label82.TabIndex = 9
        Me.Label82.Text = mdl_Language.lan.aDP
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 19)
        Me.Label1.Name = mdl_Language.lan.aDp
        Me.Label1.Size = New System.Drawing.Size(37, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = mdl_Language.lan.CV
        '
        'GroupBox18
        '
        Me.GroupBox18.AutoSize = True
        Me.GroupBox18.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox18.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox18.Controls.Add(Me.btn_SetHomPos)
        Me.GroupBox18.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.White
        Me.GroupBox18.Location = New System.Drawing.Point(3, 249)
        Me.GroupBox18.Name = mdl_Language.lan.aDQ
        Me.GroupBox18.Size = New System.Drawing.Size(478, 86)
        Me.GroupBox18.TabIndex = 14
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = mdl_Language.lan.cj
        '
        'btn_SetHomPos
        '
        Me.btn_SetHomPos.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SetHomPos.ForeColor = System.Drawing.Color.Black
        Me.btn_SetHomPos.Location = New System.Drawing.Point(280, 21)
        Me.btn_SetHomPos.Name = mdl_Language.lan.aDq
        Me.btn_SetHomPos.Size = New System.Drawing.Size(192, 44)
        Me.btn_SetHomPos.TabIndex = 8
        Me.btn_SetHomPos.Text = mdl_Language.lan.cq
        Me.btn_SetHomPos.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupBox15)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox20)
        Me.Panel1.Controls.Add(Me.GroupBox14)
        Me.Panel1.Enabled = False
        Me.Panel1.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.LightGray
        Me.Panel1.Location = New System.Drawing.Point(3, 347)
        Me.Panel1.Name = mdl_Language.lan.aDR
        Me.Panel1.Size = New System.Drawing.Size(676, 858)
        Me.Panel1.TabIndex = 23
        Me.Panel1.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label94)
        Me.GroupBox15.Controls.Add(Me.Label95)
        Me.GroupBox15.Controls.Add(Me.Label98)
        Me.GroupBox15.Controls.Add(Me.CheckBox282)
        Me.GroupBox15.Controls.Add(Me.CheckBox283)
        Me.GroupBox15.Controls.Add(Me.CheckBox284)
        Me.GroupBox15.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.White
        Me.GroupBox15.Location = New System.Drawing.Point(3, 790)
        Me.GroupBox15.Name = mdl_Language.lan.aDr
        Me.GroupBox15.Size = New System.Drawing.Size(670, 65)
        Me.GroupBox15.TabIndex = 52
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = mdl_Language.lan.OG
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(479, 32)
        Me.Label94.Name = mdl_Language.lan.aDS
        Me.Label94.Size = New System.Drawing.Size(88, 16)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = mdl_Language.lan.aDs
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(39, 32)
        Me.Label95.Name = mdl_Language.lan.aDT
        Me.Label95.Size = New System.Drawing.Size(81, 16)
        Me.Label95.TabIndex = 0
        Me.Label95.Text = mdl_Language.lan.Og
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(251, 32)
        Me.Label98.Name = mdl_Language.lan.aDt
        Me.Label98.Size = New System.Drawing.Size(100, 16)
        Me.Label98.TabIndex = 0
        Me.Label98.Text = mdl_Language.lan.OH
        '
        'CheckBox282
        '
        Me.CheckBox282.AutoSize = True
        Me.CheckBox282.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox282.Location = New System.Drawing.Point(166, 34)
        Me.CheckBox282.Name = mdl_Language.lan.aDU
        Me.CheckBox282.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox282.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox282.TabIndex = 57
        Me.CheckBox282.UseVisualStyleBackColor = True
        '
        'CheckBox283
        '
        Me.CheckBox283.AutoSize = True
        Me.CheckBox283.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox283.Location = New System.Drawing.Point(394, 34)
        Me.CheckBox283.Name = mdl_Language.lan.aDu
        Me.CheckBox283.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox283.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox283.TabIndex = 58
        Me.CheckBox283.UseVisualStyleBackColor = True
        '
        'CheckBox284
        '
        Me.CheckBox284.AutoSize = True
        Me.CheckBox284.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox284.Location = New System.Drawing.Point(608, 34)
        Me.CheckBox284.Name = mdl_Language.lan.aDV
        Me.CheckBox284.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox284.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox284.TabIndex = 59
        Me.CheckBox284.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label104)
        Me.GroupBox19.Controls.Add(Me.TextBox208)
        Me.GroupBox19.Controls.Add(Me.Label105)
        Me.GroupBox19.Controls.Add(Me.Label106)
        Me.GroupBox19.Controls.Add(Me.TextBox207)
        Me.GroupBox19.Controls.Add(Me.Label107)
        Me.GroupBox19.Controls.Add(Me.TextBox206)
        Me.GroupBox19.Controls.Add(Me.TextBox205)
        Me.GroupBox19.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.ForeColor = System.Drawing.Color.White
        Me.GroupBox19.Location = New System.Drawing.Point(3, 155)
        Me.GroupBox19.Name = mdl_Language.lan.aDv
        Me.GroupBox19.Size = New System.Drawing.Size(387, 151)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = mdl_Language.lan.nh
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Location = New System.Drawing.Point(6, 26)
        Me.Label104.Name = mdl_Language.lan.aDW
        Me.Label104.Size = New System.Drawing.Size(81, 16)
        Me.Label104.TabIndex = 0
        Me.Label104.Text = mdl_Language.lan.nM
        '
        'TextBox208
        '
        Me.TextBox208.BackColor = System.Drawing.Color.White
        Me.TextBox208.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox208.ForeColor = System.Drawing.Color.Black
        Me.TextBox208.Location = New System.Drawing.Point(239, 113)
        Me.TextBox208.MaxLength = 25
        Me.TextBox208.Name = mdl_Language.lan.aDw
        Me.TextBox208.Size = New System.Drawing.Size(140, 22)
        Me.TextBox208.TabIndex = 21
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Location = New System.Drawing.Point(6, 56)
        Me.Label105.Name = mdl_Language.lan.aDX
        Me.Label105.Size = New System.Drawing.Size(77, 16)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = mdl_Language.lan.nm
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Location = New System.Drawing.Point(6, 86)
        Me.Label106.Name = mdl_Language.lan.aDx
        Me.Label106.Size = New System.Drawing.Size(62, 16)
        Me.Label106.TabIndex = 0
        Me.Label106.Text = mdl_Language.lan.aDY
        '
        'TextBox207
        '
        Me.TextBox207.BackColor = System.Drawing.Color.White
        Me.TextBox207.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox207.ForeColor = System.Drawing.Color.Black
        Me.TextBox207.Location = New System.Drawing.Point(120, 83)
        Me.TextBox207.MaxLength = 25
        Me.TextBox207.Name = mdl_Language.lan.aDy
        Me.TextBox207.Size = New System.Drawing.Size(145, 22)
        Me.TextBox207.TabIndex = 20
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Location = New System.Drawing.Point(6, 116)
        Me.Label107.Name = mdl_Language.lan.aDZ
        Me.Label107.Size = New System.Drawing.Size(216, 16)
        Me.Label107.TabIndex = 0
        Me.Label107.Text = mdl_Language.lan.nn
        '
        'TextBox206
        '
        Me.TextBox206.BackColor = System.Drawing.Color.White
        Me.TextBox206.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox206.ForeColor = System.Drawing.Color.Black
        Me.TextBox206.Location = New System.Drawing.Point(120, 23)
        Me.TextBox206.MaxLength = 25
        Me.TextBox206.Name = mdl_Language.lan.aDz
        Me.TextBox206.Size = New System.Drawing.Size(145, 22)
        Me.TextBox206.TabIndex = 18
        '
        'TextBox205
        '
        Me.TextBox205.BackColor = System.Drawing.Color.White
        Me.TextBox205.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox205.ForeColor = System.Drawing.Color.Black
        Me.TextBox205.Location = New System.Drawing.Point(120, 53)
        Me.TextBox205.MaxLength = 25
        Me.TextBox205.Name = mdl_Language.lan.adA
        Me.TextBox205.Size = New System.Drawing.Size(145, 22)
        Me.TextBox205.TabIndex = 19
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox285)
        Me.GroupBox20.Controls.Add(Me.CheckBox286)
        Me.GroupBox20.Controls.Add(Me.CheckBox287)
        Me.GroupBox20.Controls.Add(Me.CheckBox288)
        Me.GroupBox20.Controls.Add(Me.CheckBox289)
        Me.GroupBox20.Controls.Add(Me.CheckBox290)
        Me.GroupBox20.Controls.Add(Me.CheckBox291)
        Me.GroupBox20.Controls.Add(Me.CheckBox292)
        Me.GroupBox20.Controls.Add(Me.CheckBox293)
        Me.GroupBox20.Controls.Add(Me.CheckBox294)
        Me.GroupBox20.Controls.Add(Me.CheckBox295)
        Me.GroupBox20.Controls.Add(Me.CheckBox296)
        Me.GroupBox20.Controls.Add(Me.CheckBox297)
        Me.GroupBox20.Controls.Add(Me.CheckBox298)
        Me.GroupBox20.Controls.Add(Me.CheckBox299)
        Me.GroupBox20.Controls.Add(Me.CheckBox300)
        Me.GroupBox20.Controls.Add(Me.TextBox204)
        Me.GroupBox20.Controls.Add(Me.TextBox203)
        Me.GroupBox20.Controls.Add(Me.TextBox202)
        Me.GroupBox20.Controls.Add(Me.TextBox201)
        Me.GroupBox20.Controls.Add(Me.TextBox200)
        Me.GroupBox20.Controls.Add(Me.TextBox199)
        Me.GroupBox20.Controls.Add(Me.TextBox198)
        Me.GroupBox20.Controls.Add(Me.TextBox197)
        Me.GroupBox20.Controls.Add(Me.TextBox196)
        Me.GroupBox20.Controls.Add(Me.TextBox195)
        Me.GroupBox20.Controls.Add(Me.TextBox194)
        Me.GroupBox20.Controls.Add(Me.TextBox193)
        Me.GroupBox20.Controls.Add(Me.TextBox192)
        Me.GroupBox20.Controls.Add(Me.TextBox191)
        Me.GroupBox20.Controls.Add(Me.TextBox190)
        Me.GroupBox20.Controls.Add(Me.TextBox189)
        Me.GroupBox20.Controls.Add(Me.TextBox188)
        Me.GroupBox20.Controls.Add(Me.TextBox187)
        Me.GroupBox20.Controls.Add(Me.TextBox186)
        Me.GroupBox20.Controls.Add(Me.Label132)
        Me.GroupBox20.Controls.Add(Me.Label133)
        Me.GroupBox20.Controls.Add(Me.Label134)
        Me.GroupBox20.Controls.Add(Me.Label135)
        Me.GroupBox20.Controls.Add(Me.Label136)
        Me.GroupBox20.Controls.Add(Me.Label138)
        Me.GroupBox20.Controls.Add(Me.Label139)
        Me.GroupBox20.Controls.Add(Me.Label140)
        Me.GroupBox20.Controls.Add(Me.Label141)
        Me.GroupBox20.Controls.Add(Me.Label142)
        Me.GroupBox20.Controls.Add(Me.Label143)
        Me.GroupBox20.Controls.Add(Me.Label144)
        Me.GroupBox20.Controls.Add(Me.Label145)
        Me.GroupBox20.Controls.Add(Me.Label146)
        Me.GroupBox20.Controls.Add(Me.Label147)
        Me.GroupBox20.Controls.Add(Me.Label148)
        Me.GroupBox20.Controls.Add(Me.Label149)
        Me.GroupBox20.Controls.Add(Me.Label150)
        Me.GroupBox20.Controls.Add(Me.Label151)
        Me.GroupBox20.Controls.Add(Me.Label152)
        Me.GroupBox20.Controls.Add(Me.Label153)
        Me.GroupBox20.Controls.Add(Me.Label154)
        Me.GroupBox20.Controls.Add(Me.Label155)
        Me.GroupBox20.Controls.Add(Me.Label156)
        Me.GroupBox20.Controls.Add(Me.Label157)
        Me.GroupBox20.Controls.Add(Me.Label158)
        Me.GroupBox20.Controls.Add(Me.Label159)
        Me.GroupBox20.Controls.Add(Me.Label160)
        Me.GroupBox20.Controls.Add(Me.Label161)
        Me.GroupBox20.Controls.Add(Me.Label162)
        Me.GroupBox20.Controls.Add(Me.Label163)
        Me.GroupBox20.Controls.Add(Me.Label164)
        Me.GroupBox20.Controls.Add(Me.Label165)
        Me.GroupBox20.Controls.Add(Me.Label166)
        Me.GroupBox20.Controls.Add(Me.Label167)
        Me.GroupBox20.Controls.Add(Me.Label168)
        Me.GroupBox20.Controls.Add(Me.Label169)
        Me.GroupBox20.Controls.Add(Me.Label170)
        Me.GroupBox20.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.White
        Me.GroupBox20.Location = New System.Drawing.Point(3, 315)
        Me.GroupBox20.Name = mdl_Language.lan.ada
        Me.GroupBox20.Size = New System.Drawing.Size(670, 463)
        Me.GroupBox20.TabIndex = 16
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = mdl_Language.lan.nP
        '
        'CheckBox285
        '
        Me.CheckBox285.AutoSize = True
        Me.CheckBox285.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox285.Location = New System.Drawing.Point(620, 340)
        Me.CheckBox285.Name = mdl_Language.lan.adB
        Me.CheckBox285.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox285.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox285.TabIndex = 52
        Me.CheckBox285.UseVisualStyleBackColor = True
        '
        'CheckBox286
        '
        Me.CheckBox286.AutoSize = True
        Me.CheckBox286.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox286.Location = New System.Drawing.Point(435, 341)
        Me.CheckBox286.Name = mdl_Language.lan.adb
        Me.CheckBox286.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox286.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox286.TabIndex = 51
        Me.CheckBox286.UseVisualStyleBackColor = True
        '
        'CheckBox287
        '
        Me.CheckBox287.AutoSize = True
        Me.CheckBox287.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox287.Location = New System.Drawing.Point(253, 341)
        Me.CheckBox287.Name = mdl_Language.lan.adC
        Me.CheckBox287.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox287.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox287.TabIndex = 50
        Me.CheckBox287.UseVisualStyleBackColor = True
        '
        'CheckBox288
        '
        Me.CheckBox288.AutoSize = True
        Me.CheckBox288.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox288.Location = New System.Drawing.Point(105, 341)
        Me.CheckBox288.Name = mdl_Language.lan.adc
        Me.CheckBox288.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox288.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox288.TabIndex = 49
        Me.CheckBox288.UseVisualStyleBackColor = True
        '
        'CheckBox289
        '
        Me.CheckBox289.AutoSize = True
        Me.CheckBox289.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox289.Location = New System.Drawing.Point(620, 308)
        Me.CheckBox289.Name = mdl_Language.lan.adD
        Me.CheckBox289.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox289.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox289.TabIndex = 48
        Me.CheckBox289.UseVisualStyleBackColor = True
        '
        'CheckBox290
        '
        Me.CheckBox290.AutoSize = True
        Me.CheckBox290.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox290.Location = New System.Drawing.Point(435, 309)
        Me.CheckBox290.Name = mdl_Language.lan.add
        Me.CheckBox290.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox290.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox290.TabIndex = 47
        Me.CheckBox290.UseVisualStyleBackColor = True
        '
        'CheckBox291
        '
        Me.CheckBox291.AutoSize = True
        Me.CheckBox291.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox291.Location = New System.Drawing.Point(253, 309)
        Me.CheckBox291.Name = mdl_Language.lan.adE
        Me.CheckBox291.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox291.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox291.TabIndex = 46
        Me.CheckBox291.UseVisualStyleBackColor = True
        '
        'CheckBox292
        '
        Me.CheckBox292.AutoSize = True
        Me.CheckBox292.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox292.Location = New System.Drawing.Point(105, 309)
        Me.CheckBox292.Name = mdl_Language.lan.ade
        Me.CheckBox292.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox292.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox292.TabIndex = 45
        Me.CheckBox292.UseVisualStyleBackColor = True
        '
        'CheckBox293
        '
        Me.CheckBox293.AutoSize = True
        Me.CheckBox293.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox293.Location = New System.Drawing.Point(620, 276)
        Me.CheckBox293.Name = mdl_Language.lan.adF
        Me.CheckBox293.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox293.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox293.TabIndex = 44
        Me.CheckBox293.UseVisualStyleBackColor = True
        '
        'CheckBox294
        '
        Me.CheckBox294.AutoSize = True
        Me.CheckBox294.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox294.Location = New System.Drawing.Point(435, 277)
        Me.CheckBox294.Name = mdl_Language.lan.adf
        Me.CheckBox294.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox294.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox294.TabIndex = 43
        Me.CheckBox294.UseVisualStyleBackColor = True
        '
        'CheckBox295
        '
        Me.CheckBox295.AutoSize = True
        Me.CheckBox295.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox295.Location = New System.Drawing.Point(253, 277)
        Me.CheckBox295.Name = mdl_Language.lan.adG
        Me.CheckBox295.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox295.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox295.TabIndex = 42
        Me.CheckBox295.UseVisualStyleBackColor = True
        '
        'CheckBox296
        '
        Me.CheckBox296.AutoSize = True
        Me.CheckBox296.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox296.Location = New System.Drawing.Point(105, 277)
        Me.CheckBox296.Name = mdl_Language.lan.adg
        Me.CheckBox296.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox296.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox296.TabIndex = 41
        Me.CheckBox296.UseVisualStyleBackColor = True
        '
        'CheckBox297
        '
        Me.CheckBox297.AutoSize = True
        Me.CheckBox297.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox297.Location = New System.Drawing.Point(620, 243)
        Me.CheckBox297.Name = mdl_Language.lan.adH
        Me.CheckBox297.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox297.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox297.TabIndex = 40
        Me.CheckBox297.UseVisualStyleBackColor = True
        '
        'CheckBox298
        '
        Me.CheckBox298.AutoSize = True
        Me.CheckBox298.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox298.Location = New System.Drawing.Point(435, 244)
        Me.CheckBox298.Name = mdl_Language.lan.adh
        Me.CheckBox298.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox298.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox298.TabIndex = 39
        Me.CheckBox298.UseVisualStyleBackColor = True
        '
        'CheckBox299
        '
        Me.CheckBox299.AutoSize = True
        Me.CheckBox299.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox299.Location = New System.Drawing.Point(253, 244)
        Me.CheckBox299.Name = mdl_Language.lan.adI
        Me.CheckBox299.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox299.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox299.TabIndex = 38
        Me.CheckBox299.UseVisualStyleBackColor = True
        '
        'CheckBox300
        '
        Me.CheckBox300.AutoSize = True
        Me.CheckBox300.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox300.Location = New System.Drawing.Point(105, 244)
        Me.CheckBox300.Name = mdl_Language.lan.adi
        Me.CheckBox300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox300.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox300.TabIndex = 37
        Me.CheckBox300.UseVisualStyleBackColor = True
        '
        'TextBox204
        '
        Me.TextBox204.BackColor = System.Drawing.Color.White
        Me.TextBox204.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox204.ForeColor = System.Drawing.Color.Black
        Me.TextBox204.Location = New System.Drawing.Point(570, 185)
        Me.TextBox204.MaxLength = 25
        Me.TextBox204.Name = mdl_Language.lan.adJ
        Me.TextBox204.Size = New System.Drawing.Size(80, 22)
        Me.TextBox204.TabIndex = 36
        '
        'TextBox203
        '
        Me.TextBox203.BackColor = System.Drawing.Color.White
        Me.TextBox203.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox203.ForeColor = System.Drawing.Color.Black
        Me.TextBox203.Location = New System.Drawing.Point(400, 185)
        Me.TextBox203.MaxLength = 25
        Me.TextBox203.Name = mdl_Language.lan.adj
        Me.TextBox203.Size = New System.Drawing.Size(80, 22)
        Me.TextBox203.TabIndex = 35
        '
        'TextBox202
        '
        Me.TextBox202.BackColor = System.Drawing.Color.White
        Me.TextBox202.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox202.ForeColor = System.Drawing.Color.Black
        Me.TextBox202.Location = New System.Drawing.Point(261, 185)
        Me.TextBox202.MaxLength = 25
        Me.TextBox202.Name = mdl_Language.lan.adK
        Me.TextBox202.Size = New System.Drawing.Size(80, 22)
        Me.TextBox202.TabIndex = 34
        '
        'TextBox201
        '
        Me.TextBox201.BackColor = System.Drawing.Color.White
        Me.TextBox201.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox201.ForeColor = System.Drawing.Color.Black
        Me.TextBox201.Location = New System.Drawing.Point(123, 185)
        Me.TextBox201.MaxLength = 25
        Me.TextBox201.Name = mdl_Language.lan.adk
        Me.TextBox201.Size = New System.Drawing.Size(80, 22)
        Me.TextBox201.TabIndex = 33
        '
        'TextBox200
        '
        Me.TextBox200.BackColor = System.Drawing.Color.White
        Me.TextBox200.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox200.ForeColor = System.Drawing.Color.Black
        Me.TextBox200.Location = New System.Drawing.Point(96, 84)
        Me.TextBox200.MaxLength = 25
        Me.TextBox200.Name = mdl_Language.lan.adL
        Me.TextBox200.Size = New System.Drawing.Size(291, 22)
        Me.TextBox200.TabIndex = 24
        '
        'TextBox199
        '
        Me.TextBox199.BackColor = System.Drawing.Color.White
        Me.TextBox199.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox199.ForeColor = System.Drawing.Color.Black
        Me.TextBox199.Location = New System.Drawing.Point(570, 155)
        Me.TextBox199.MaxLength = 25
        Me.TextBox199.Name = mdl_Language.lan.adl
        Me.TextBox199.Size = New System.Drawing.Size(80, 22)
        Me.TextBox199.TabIndex = 32
        '
        'TextBox198
        '
        Me.TextBox198.BackColor = System.Drawing.Color.White
        Me.TextBox198.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox198.ForeColor = System.Drawing.Color.Black
        Me.TextBox198.Location = New System.Drawing.Point(400, 155)
        Me.TextBox198.MaxLength = 25
        Me.TextBox198.Name = mdl_Language.lan.adM
        Me.TextBox198.Size = New System.Drawing.Size(80, 22)
        Me.TextBox198.TabIndex = 31
        '
        'TextBox197
        '
        Me.TextBox197.BackColor = System.Drawing.Color.White
        Me.TextBox197.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox197.ForeColor = System.Drawing.Color.Black
        Me.TextBox197.Location = New System.Drawing.Point(261, 155)
        Me.TextBox197.MaxLength = 25
        Me.TextBox197.Name = mdl_Language.lan.adm
        Me.TextBox197.Size = New System.Drawing.Size(80, 22)
        Me.TextBox197.TabIndex = 30
        '
        'TextBox196
        '
        Me.TextBox196.BackColor = System.Drawing.Color.White
        Me.TextBox196.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox196.ForeColor = System.Drawing.Color.Black
        Me.TextBox196.Location = New System.Drawing.Point(123, 155)
        Me.TextBox196.MaxLength = 25
        Me.TextBox196.Name = mdl_Language.lan.adN
        Me.TextBox196.Size = New System.Drawing.Size(80, 22)
        Me.TextBox196.TabIndex = 29
        '
        'TextBox195
        '
        Me.TextBox195.BackColor = System.Drawing.Color.White
        Me.TextBox195.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox195.ForeColor = System.Drawing.Color.Black
        Me.TextBox195.Location = New System.Drawing.Point(96, 54)
        Me.TextBox195.MaxLength = 25
        Me.TextBox195.Name = mdl_Language.lan.adn
        Me.TextBox195.Size = New System.Drawing.Size(291, 22)
        Me.TextBox195.TabIndex = 23
        '
        'TextBox194
        '
        Me.TextBox194.BackColor = System.Drawing.Color.White
        Me.TextBox194.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox194.ForeColor = System.Drawing.Color.Black
        Me.TextBox194.Location = New System.Drawing.Point(570, 125)
        Me.TextBox194.MaxLength = 25
        Me.TextBox194.Name = mdl_Language.lan.adO
        Me.TextBox194.Size = New System.Drawing.Size(80, 22)
        Me.TextBox194.TabIndex = 28
        '
        'TextBox193
        '
        Me.TextBox193.BackColor = System.Drawing.Color.White
        Me.TextBox193.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox193.ForeColor = System.Drawing.Color.Black
        Me.TextBox193.Location = New System.Drawing.Point(400, 125)
        Me.TextBox193.MaxLength = 25
        Me.TextBox193.Name = mdl_Language.lan.ado
        Me.TextBox193.Size = New System.Drawing.Size(80, 22)
        Me.TextBox193.TabIndex = 27
        '
        'TextBox192
        '
        Me.TextBox192.BackColor = System.Drawing.Color.White
        Me.TextBox192.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox192.ForeColor = System.Drawing.Color.Black
        Me.TextBox192.Location = New System.Drawing.Point(261, 125)
        Me.TextBox192.MaxLength = 25
        Me.TextBox192.Name = mdl_Language.lan.adP
        Me.TextBox192.Size = New System.Drawing.Size(80, 22)
        Me.TextBox192.TabIndex = 26
        '
        'TextBox191
        '
        Me.TextBox191.BackColor = System.Drawing.Color.White
        Me.TextBox191.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox191.ForeColor = System.Drawing.Color.Black
        Me.TextBox191.Location = New System.Drawing.Point(476, 418)
        Me.TextBox191.MaxLength = 25
        Me.TextBox191.Name = mdl_Language.lan.adp
        Me.TextBox191.Size = New System.Drawing.Size(180, 22)
        Me.TextBox191.TabIndex = 56
        '
        'TextBox190
        '
        Me.TextBox190.BackColor = System.Drawing.Color.White
        Me.TextBox190.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox190.ForeColor = System.Drawing.Color.Black
        Me.TextBox190.Location = New System.Drawing.Point(476, 381)
        Me.TextBox190.MaxLength = 25
        Me.TextBox190.Name = mdl_Language.lan.adQ
        Me.TextBox190.Size = New System.Drawing.Size(180, 22)
        Me.TextBox190.TabIndex = 54
        '
        'TextBox189
        '
        Me.TextBox189.BackColor = System.Drawing.Color.White
        Me.TextBox189.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox189.ForeColor = System.Drawing.Color.Black
        Me.TextBox189.Location = New System.Drawing.Point(142, 418)
        Me.TextBox189.MaxLength = 25
        Me.TextBox189.Name = mdl_Language.lan.adq
        Me.TextBox189.Size = New System.Drawing.Size(180, 22)
        Me.TextBox189.TabIndex = 55
        '
        'TextBox188
        '
        Me.TextBox188.BackColor = System.Drawing.Color.White
        Me.TextBox188.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox188.ForeColor = System.Drawing.Color.Black
        Me.TextBox188.Location = New System.Drawing.Point(142, 381)
        Me.TextBox188.MaxLength = 25
        Me.TextBox188.Name = mdl_Language.lan.adR
        Me.TextBox188.Size = New System.Drawing.Size(180, 22)
        Me.TextBox188.TabIndex = 53
        '
        'TextBox187
        '
        Me.TextBox187.BackColor = System.Drawing.Color.White
        Me.TextBox187.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox187.ForeColor = System.Drawing.Color.Black
        Me.TextBox187.Location = New System.Drawing.Point(123, 125)
        Me.TextBox187.MaxLength = 25
        Me.TextBox187.Name = mdl_Language.lan.adr
        Me.TextBox187.Size = New System.Drawing.Size(80, 22)
        Me.TextBox187.TabIndex = 25
        '
        'TextBox186
        '
        Me.TextBox186.BackColor = System.Drawing.Color.White
        Me.TextBox186.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox186.ForeColor = System.Drawing.Color.Black
        Me.TextBox186.Location = New System.Drawing.Point(96, 24)
        Me.TextBox186.MaxLength = 25
        Me.TextBox186.Name = mdl_Language.lan.adS
        Me.TextBox186.Size = New System.Drawing.Size(291, 22)
        Me.TextBox186.TabIndex = 22
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Location = New System.Drawing.Point(487, 188)
        Me.Label132.Name = mdl_Language.lan.ads
        Me.Label132.Size = New System.Drawing.Size(73, 16)
        Me.Label132.TabIndex = 0
        Me.Label132.Text = mdl_Language.lan.nr
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Location = New System.Drawing.Point(347, 188)
        Me.Label133.Name = mdl_Language.lan.adT
        Me.Label133.Size = New System.Drawing.Size(47, 16)
        Me.Label133.TabIndex = 0
        Me.Label133.Text = mdl_Language.lan.nR
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Location = New System.Drawing.Point(208, 188)
        Me.Label134.Name = mdl_Language.lan.adt
        Me.Label134.Size = New System.Drawing.Size(47, 16)
        Me.Label134.TabIndex = 0
        Me.Label134.Text = mdl_Language.lan.Kn
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Location = New System.Drawing.Point(487, 159)
        Me.Label135.Name = mdl_Language.lan.adU
        Me.Label135.Size = New System.Drawing.Size(73, 16)
        Me.Label135.TabIndex = 0
        Me.Label135.Text = mdl_Language.lan.nr
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Location = New System.Drawing.Point(70, 188)
        Me.Label136.Name = mdl_Language.lan.adu
        Me.Label136.Size = New System.Drawing.Size(47, 16)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = mdl_Language.lan.Ko
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Location = New System.Drawing.Point(347, 159)
        Me.Label138.Name = mdl_Language.lan.adV
        Me.Label138.Size = New System.Drawing.Size(47, 16)
        Me.Label138.TabIndex = 0
        Me.Label138.Text = mdl_Language.lan.nR
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Location = New System.Drawing.Point(208, 159)
        Me.Label139.Name = mdl_Language.lan.adv
        Me.Label139.Size = New System.Drawing.Size(47, 16)
        Me.Label139.TabIndex = 0
        Me.Label139.Text = mdl_Language.lan.Kn
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Location = New System.Drawing.Point(70, 159)
        Me.Label140.Name = mdl_Language.lan.adW
        Me.Label140.Size = New System.Drawing.Size(47, 16)
        Me.Label140.TabIndex = 0
        Me.Label140.Text = mdl_Language.lan.Ko
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Location = New System.Drawing.Point(487, 128)
        Me.Label141.Name = mdl_Language.lan.adw
        Me.Label141.Size = New System.Drawing.Size(73, 16)
        Me.Label141.TabIndex = 0
        Me.Label141.Text = mdl_Language.lan.nr
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Location = New System.Drawing.Point(494, 338)
        Me.Label142.Name = mdl_Language.lan.adX
        Me.Label142.Size = New System.Drawing.Size(51, 16)
        Me.Label142.TabIndex = 0
        Me.Label142.Text = mdl_Language.lan.nZ
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Location = New System.Drawing.Point(494, 306)
        Me.Label143.Name = mdl_Language.lan.adx
        Me.Label143.Size = New System.Drawing.Size(56, 16)
        Me.Label143.TabIndex = 0
        Me.Label143.Text = mdl_Language.lan.ny
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Location = New System.Drawing.Point(308, 339)
        Me.Label144.Name = mdl_Language.lan.adY
        Me.Label144.Size = New System.Drawing.Size(71, 16)
        Me.Label144.TabIndex = 0
        Me.Label144.Text = mdl_Language.lan.nX
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.White
        Me.Label145.Location = New System.Drawing.Point(308, 307)
        Me.Label145.Name = mdl_Language.lan.ady
        Me.Label145.Size = New System.Drawing.Size(66, 16)
        Me.Label145.TabIndex = 0
        Me.Label145.Text = mdl_Language.lan.nw
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Location = New System.Drawing.Point(139, 339)
        Me.Label146.Name = mdl_Language.lan.adZ
        Me.Label146.Size = New System.Drawing.Size(57, 16)
        Me.Label146.TabIndex = 0
        Me.Label146.Text = mdl_Language.lan.nV
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Location = New System.Drawing.Point(494, 274)
        Me.Label147.Name = mdl_Language.lan.adz
        Me.Label147.Size = New System.Drawing.Size(91, 16)
        Me.Label147.TabIndex = 0
        Me.Label147.Text = mdl_Language.lan.nY
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Location = New System.Drawing.Point(139, 307)
        Me.Label148.Name = mdl_Language.lan.aEA
        Me.Label148.Size = New System.Drawing.Size(66, 16)
        Me.Label148.TabIndex = 0
        Me.Label148.Text = mdl_Language.lan.nu
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Location = New System.Drawing.Point(308, 275)
        Me.Label149.Name = mdl_Language.lan.aEa
        Me.Label149.Size = New System.Drawing.Size(70, 16)
        Me.Label149.TabIndex = 0
        Me.Label149.Text = mdl_Language.lan.nW
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Location = New System.Drawing.Point(6, 339)
        Me.Label150.Name = mdl_Language.lan.aEB
        Me.Label150.Size = New System.Drawing.Size(39, 16)
        Me.Label150.TabIndex = 0
        Me.Label150.Text = mdl_Language.lan.nT
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Location = New System.Drawing.Point(494, 241)
        Me.Label151.Name = mdl_Language.lan.aEb
        Me.Label151.Size = New System.Drawing.Size(77, 16)
        Me.Label151.TabIndex = 0
        Me.Label151.Text = mdl_Language.lan.nx
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Location = New System.Drawing.Point(139, 275)
        Me.Label152.Name = mdl_Language.lan.aEC
        Me.Label152.Size = New System.Drawing.Size(81, 16)
        Me.Label152.TabIndex = 0
        Me.Label152.Text = mdl_Language.lan.nU
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Location = New System.Drawing.Point(308, 242)
        Me.Label153.Name = mdl_Language.lan.aEc
        Me.Label153.Size = New System.Drawing.Size(41, 16)
        Me.Label153.TabIndex = 0
        Me.Label153.Text = mdl_Language.lan.nv
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Location = New System.Drawing.Point(6, 307)
        Me.Label154.Name = mdl_Language.lan.aED
        Me.Label154.Size = New System.Drawing.Size(79, 16)
        Me.Label154.TabIndex = 0
        Me.Label154.Text = mdl_Language.lan.ns
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Location = New System.Drawing.Point(139, 242)
        Me.Label155.Name = mdl_Language.lan.aEd
        Me.Label155.Size = New System.Drawing.Size(92, 16)
        Me.Label155.TabIndex = 0
        Me.Label155.Text = mdl_Language.lan.nt
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Location = New System.Drawing.Point(6, 275)
        Me.Label156.Name = mdl_Language.lan.aEE
        Me.Label156.Size = New System.Drawing.Size(50, 16)
        Me.Label156.TabIndex = 0
        Me.Label156.Text = mdl_Language.lan.Gv
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Location = New System.Drawing.Point(6, 242)
        Me.Label157.Name = mdl_Language.lan.aEe
        Me.Label157.Size = New System.Drawing.Size(62, 16)
        Me.Label157.TabIndex = 0
        Me.Label157.Text = mdl_Language.lan.nS
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Location = New System.Drawing.Point(4, 188)
        Me.Label158.Name = mdl_Language.lan.aEF
        Me.Label158.Size = New System.Drawing.Size(52, 16)
        Me.Label158.TabIndex = 0
        Me.Label158.Text = mdl_Language.lan.aEf
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Location = New System.Drawing.Point(6, 87)
        Me.Label159.Name = mdl_Language.lan.aEG
        Me.Label159.Size = New System.Drawing.Size(52, 16)
        Me.Label159.TabIndex = 0
        Me.Label159.Text = mdl_Language.lan.aEf
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Location = New System.Drawing.Point(347, 128)
        Me.Label160.Name = mdl_Language.lan.aEg
        Me.Label160.Size = New System.Drawing.Size(47, 16)
        Me.Label160.TabIndex = 0
        Me.Label160.Text = mdl_Language.lan.nR
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.White
        Me.Label161.Location = New System.Drawing.Point(208, 128)
        Me.Label161.Name = mdl_Language.lan.aEH
        Me.Label161.Size = New System.Drawing.Size(47, 16)
        Me.Label161.TabIndex = 0
        Me.Label161.Text = mdl_Language.lan.Kn
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Location = New System.Drawing.Point(4, 158)
        Me.Label162.Name = mdl_Language.lan.aEh
        Me.Label162.Size = New System.Drawing.Size(64, 16)
        Me.Label162.TabIndex = 0
        Me.Label162.Text = mdl_Language.lan.nQ
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Location = New System.Drawing.Point(334, 421)
        Me.Label163.Name = mdl_Language.lan.aEI
        Me.Label163.Size = New System.Drawing.Size(133, 16)
        Me.Label163.TabIndex = 0
        Me.Label163.Text = mdl_Language.lan.OB
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.White
        Me.Label164.Location = New System.Drawing.Point(334, 384)
        Me.Label164.Name = mdl_Language.lan.aEi
        Me.Label164.Size = New System.Drawing.Size(133, 16)
        Me.Label164.TabIndex = 0
        Me.Label164.Text = mdl_Language.lan.OA
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.White
        Me.Label165.Location = New System.Drawing.Point(6, 421)
        Me.Label165.Name = mdl_Language.lan.aEJ
        Me.Label165.Size = New System.Drawing.Size(133, 16)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = mdl_Language.lan.Oa
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.White
        Me.Label166.Location = New System.Drawing.Point(6, 384)
        Me.Label166.Name = mdl_Language.lan.aEj
        Me.Label166.Size = New System.Drawing.Size(133, 16)
        Me.Label166.TabIndex = 0
        Me.Label166.Text = mdl_Language.lan.nz
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Location = New System.Drawing.Point(70, 128)
        Me.Label167.Name = mdl_Language.lan.aEK
        Me.Label167.Size = New System.Drawing.Size(47, 16)
        Me.Label167.TabIndex = 0
        Me.Label167.Text = mdl_Language.lan.Ko
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Location = New System.Drawing.Point(4, 128)
        Me.Label168.Name = mdl_Language.lan.aEk
        Me.Label168.Size = New System.Drawing.Size(52, 16)
        Me.Label168.TabIndex = 0
        Me.Label168.Text = mdl_Language.lan.aEL
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.White
        Me.Label169.Location = New System.Drawing.Point(6, 57)
        Me.Label169.Name = mdl_Language.lan.aEl
        Me.Label169.Size = New System.Drawing.Size(64, 16)
        Me.Label169.TabIndex = 0
        Me.Label169.Text = mdl_Language.lan.nQ
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Location = New System.Drawing.Point(6, 27)
        Me.Label170.Name = mdl_Language.lan.aEM
        Me.Label170.Size = New System.Drawing.Size(52, 16)
        Me.Label170.TabIndex = 0
        Me.Label170.Text = mdl_Language.lan.aEL
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.btnFull2)
        Me.GroupBox14.Controls.Add(Me.btnNormal2)
        Me.GroupBox14.Controls.Add(Me.TextBox185)
        Me.GroupBox14.Controls.Add(Me.TextBox184)
        Me.GroupBox14.Controls.Add(Me.TextBox183)
        Me.GroupBox14.Controls.Add(Me.TextBox182)
        Me.GroupBox14.Controls.Add(Me.TextBox181)
        Me.GroupBox14.Controls.Add(Me.TextBox180)
        Me.GroupBox14.Controls.Add(Me.TextBox179)
        Me.GroupBox14.Controls.Add(Me.Label171)
        Me.GroupBox14.Controls.Add(Me.Label172)
        Me.GroupBox14.Controls.Add(Me.Label173)
        Me.GroupBox14.Controls.Add(Me.Label174)
        Me.GroupBox14.Controls.Add(Me.Label175)
        Me.GroupBox14.Controls.Add(Me.Label176)
        Me.GroupBox14.Controls.Add(Me.Label177)
        Me.GroupBox14.Controls.Add(Me.Label178)
        Me.GroupBox14.Controls.Add(Me.Label179)
        Me.GroupBox14.Controls.Add(Me.Label180)
        Me.GroupBox14.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.White
        Me.GroupBox14.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox14.Name = mdl_Language.lan.aEm
        Me.GroupBox14.Size = New System.Drawing.Size(670, 145)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = mdl_Language.lan.nH
        '
        'btnFull2
        '
        Me.btnFull2.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFull2.ForeColor = System.Drawing.Color.Black
        Me.btnFull2.Location = New System.Drawing.Point(280, 53)
        Me.btnFull2.Name = mdl_Language.lan.aEN
        Me.btnFull2.Size = New System.Drawing.Size(75, 27)
        Me.btnFull2.TabIndex = 11
        Me.btnFull2.Text = mdl_Language.lan.iu
        Me.btnFull2.UseVisualStyleBackColor = True
        '
        'btnNormal2
        '
        Me.btnNormal2.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNormal2.ForeColor = System.Drawing.Color.Black
        Me.btnNormal2.Location = New System.Drawing.Point(189, 53)
        Me.btnNormal2.Name = mdl_Language.lan.aEn
        Me.btnNormal2.Size = New System.Drawing.Size(84, 27)
        Me.btnNormal2.TabIndex = 10
        Me.btnNormal2.Text = mdl_Language.lan.cr
        Me.btnNormal2.UseVisualStyleBackColor = True
        Me.btnNormal2.Visible = False
        '
        'TextBox185
        '
        Me.TextBox185.BackColor = System.Drawing.Color.White
        Me.TextBox185.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox185.ForeColor = System.Drawing.Color.Black
        Me.TextBox185.Location = New System.Drawing.Point(454, 113)
        Me.TextBox185.MaxLength = 25
        Me.TextBox185.Name = mdl_Language.lan.aEO
        Me.TextBox185.Size = New System.Drawing.Size(209, 22)
        Me.TextBox185.TabIndex = 17
        '
        'TextBox184
        '
        Me.TextBox184.BackColor = System.Drawing.Color.White
        Me.TextBox184.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox184.ForeColor = System.Drawing.Color.Black
        Me.TextBox184.Location = New System.Drawing.Point(96, 114)
        Me.TextBox184.MaxLength = 25
        Me.TextBox184.Name = mdl_Language.lan.aEo
        Me.TextBox184.Size = New System.Drawing.Size(259, 22)
        Me.TextBox184.TabIndex = 13
        '
        'TextBox183
        '
        Me.TextBox183.BackColor = System.Drawing.Color.White
        Me.TextBox183.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox183.ForeColor = System.Drawing.Color.Black
        Me.TextBox183.Location = New System.Drawing.Point(454, 83)
        Me.TextBox183.MaxLength = 25
        Me.TextBox183.Name = mdl_Language.lan.aEP
        Me.TextBox183.Size = New System.Drawing.Size(209, 22)
        Me.TextBox183.TabIndex = 16
        '
        'TextBox182
        '
        Me.TextBox182.BackColor = System.Drawing.Color.White
        Me.TextBox182.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox182.ForeColor = System.Drawing.Color.Black
        Me.TextBox182.Location = New System.Drawing.Point(96, 84)
        Me.TextBox182.MaxLength = 25
        Me.TextBox182.Name = mdl_Language.lan.aEp
        Me.TextBox182.Size = New System.Drawing.Size(259, 22)
        Me.TextBox182.TabIndex = 12
        '
        'TextBox181
        '
        Me.TextBox181.BackColor = System.Drawing.Color.White
        Me.TextBox181.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox181.ForeColor = System.Drawing.Color.Black
        Me.TextBox181.Location = New System.Drawing.Point(454, 53)
        Me.TextBox181.MaxLength = 25
        Me.TextBox181.Name = mdl_Language.lan.aEQ
        Me.TextBox181.Size = New System.Drawing.Size(209, 22)
        Me.TextBox181.TabIndex = 15
        '
        'TextBox180
        '
        Me.TextBox180.BackColor = System.Drawing.Color.White
        Me.TextBox180.Enabled = False
        Me.TextBox180.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox180.ForeColor = System.Drawing.Color.Black
        Me.TextBox180.Location = New System.Drawing.Point(96, 54)
        Me.TextBox180.Name = mdl_Language.lan.aEq
        Me.TextBox180.Size = New System.Drawing.Size(83, 22)
        Me.TextBox180.TabIndex = 9
        '
        'TextBox179
        '
        Me.TextBox179.BackColor = System.Drawing.Color.White
        Me.TextBox179.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox179.ForeColor = System.Drawing.Color.Black
        Me.TextBox179.Location = New System.Drawing.Point(454, 23)
        Me.TextBox179.MaxLength = 25
        Me.TextBox179.Name = mdl_Language.lan.aER
        Me.TextBox179.Size = New System.Drawing.Size(209, 22)
        Me.TextBox179.TabIndex = 14
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Location = New System.Drawing.Point(363, 117)
        Me.Label171.Name = mdl_Language.lan.aEr
        Me.Label171.Size = New System.Drawing.Size(80, 16)
        Me.Label171.TabIndex = 0
        Me.Label171.Text = mdl_Language.lan.nl
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Location = New System.Drawing.Point(363, 87)
        Me.Label172.Name = mdl_Language.lan.aES
        Me.Label172.Size = New System.Drawing.Size(42, 16)
        Me.Label172.TabIndex = 0
        Me.Label172.Text = mdl_Language.lan.nL
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.White
        Me.Label173.Location = New System.Drawing.Point(6, 117)
        Me.Label173.Name = mdl_Language.lan.aEs
        Me.Label173.Size = New System.Drawing.Size(67, 16)
        Me.Label173.TabIndex = 0
        Me.Label173.Text = mdl_Language.lan.nj
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.White
        Me.Label174.Location = New System.Drawing.Point(363, 58)
        Me.Label174.Name = mdl_Language.lan.aET
        Me.Label174.Size = New System.Drawing.Size(60, 16)
        Me.Label174.TabIndex = 0
        Me.Label174.Text = mdl_Language.lan.nk
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.White
        Me.Label175.Location = New System.Drawing.Point(6, 87)
        Me.Label175.Name = mdl_Language.lan.aEt
        Me.Label175.Size = New System.Drawing.Size(52, 16)
        Me.Label175.TabIndex = 0
        Me.Label175.Text = mdl_Language.lan.nJ
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.White
        Me.Label176.Location = New System.Drawing.Point(363, 27)
        Me.Label176.Name = mdl_Language.lan.aEU
        Me.Label176.Size = New System.Drawing.Size(49, 16)
        Me.Label176.TabIndex = 0
        Me.Label176.Text = mdl_Language.lan.nK
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.White
        Me.Label177.Location = New System.Drawing.Point(6, 57)
        Me.Label177.Name = mdl_Language.lan.aEu
        Me.Label177.Size = New System.Drawing.Size(65, 16)
        Me.Label177.TabIndex = 0
        Me.Label177.Text = mdl_Language.lan.ni
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Location = New System.Drawing.Point(288, 38)
        Me.Label178.Name = mdl_Language.lan.aEV
        Me.Label178.Size = New System.Drawing.Size(43, 16)
        Me.Label178.TabIndex = 0
        Me.Label178.Text = mdl_Language.lan.aDO
        Me.Label178.Visible = False
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Location = New System.Drawing.Point(97, 27)
        Me.Label179.Name = mdl_Language.lan.aEv
        Me.Label179.Size = New System.Drawing.Size(72, 16)
        Me.Label179.TabIndex = 0
        Me.Label179.Text = mdl_Language.lan.aDP
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Location = New System.Drawing.Point(6, 27)
        Me.Label180.Name = mdl_Language.lan.aEW
        Me.Label180.Size = New System.Drawing.Size(41, 16)
        Me.Label180.TabIndex = 0
        Me.Label180.Text = mdl_Language.lan.nI
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Silver
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanel1.Controls.Add(Me.TableLayoutPanel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font(mdl_Language.lan.Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 40)
        Me.FlowLayoutPanel1.Name = mdl_Language.lan.BV
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1086, 721)
        Me.FlowLayoutPanel1.TabIndex = 40
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox7, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox6, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox18, 0, 2)
        Me.TableLayoutPanel3.Enabled = False
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = mdl_Language.lan.aEw
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(485, 338)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.Label65)
        Me.Panel3.Controls.Add(Me.btnClear)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = mdl_Language.lan.Bv
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel3.Size = New System.Drawing.Size(1086, 40)
        Me.Panel3.TabIndex = 11
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label66.Font = New System.Drawing.Font(mdl_Language.lan.Font, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(148, 3)
        Me.Label66.Name = mdl_Language.lan.aEX
        Me.Label66.Size = New System.Drawing.Size(62, 22)
        Me.Label66.TabIndex = 40
        Me.Label66.Text = mdl_Language.lan.Fl
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label65.Font = New System.Drawing.Font(mdl_Language.lan.Font, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(3, 3)
        Me.Label65.Name = mdl_Language.lan.aEx
        Me.Label65.Size = New System.Drawing.Size(145, 22)
        Me.Label65.TabIndex = 39
        Me.Label65.Text = mdl_Language.lan.aEY
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear
        '
        Me.btnClear.AutoSize = True
        Me.btnClear.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Font = New System.Drawing.Font(mdl_Language.lan.Font, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(940, 3)
        Me.btnClear.Name = mdl_Language.lan.aEy
        Me.btnClear.Size = New System.Drawing.Size(143, 34)
        Me.btnClear.TabIndex = 0
        Me.btnClear.Text = mdl_Language.lan.aEZ
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ComboBox5)
        Me.Panel4.Controls.Add(Me.Label64)
        Me.Panel4.Controls.Add(Me.btnDisconnectAll)
        Me.Panel4.Controls.Add(Me.btnConnectionAll)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 761)
        Me.Panel4.Name = mdl_Language.lan.kN
        Me.Panel4.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel4.Size = New System.Drawing.Size(1086, 40)
        Me.Panel4.TabIndex = 41
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.Color.White
        Me.ComboBox5.Dock = System.Windows.Forms.DockStyle.Left
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font(mdl_Language.lan.Font, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {mdl_Language.lan.HG})
        Me.ComboBox5.Location = New System.Drawing.Point(126, 3)
        Me.ComboBox5.Name = mdl_Language.lan.aEz
        Me.ComboBox5.Size = New System.Drawing.Size(200, 27)
        Me.ComboBox5.TabIndex = 60
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label64.Font = New System.Drawing.Font(mdl_Language.lan.Font, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(3, 3)
        Me.Label64.Name = mdl_Language.lan.aeA
        Me.Label64.Size = New System.Drawing.Size(123, 19)
        Me.Label64.TabIndex = 42
        Me.Label64.Text = mdl_Language.lan.aea
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDisconnectAll
        '
        Me.btnDisconnectAll.AutoSize = True
        Me.btnDisconnectAll.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDisconnectAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDisconnectAll.Font = New System.Drawing.Font(mdl_Language.lan.Font, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnectAll.ForeColor = System.Drawing.Color.Black
        Me.btnDisconnectAll.Location = New System.Drawing.Point(835, 3)
        Me.btnDisconnectAll.Name = mdl_Language.lan.aeB
        Me.btnDisconnectAll.Size = New System.Drawing.Size(127, 34)
        Me.btnDisconnectAll.TabIndex = 61
        Me.btnDisconnectAll.Text = mdl_Language.lan.aeb
        Me.btnDisconnectAll.UseVisualStyleBackColor = True
        Me.btnDisconnectAll.Visible = False
        '
        'btnConnectionAll
        '
        Me.btnConnectionAll.AutoSize = True
        Me.btnConnectionAll.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnConnectionAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnConnectionAll.Font = New System.Drawing.Font(mdl_Language.lan.Font, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnectionAll.ForeColor = System.Drawing.Color.Black
        Me.btnConnectionAll.Location = New System.Drawing.Point(962, 3)
        Me.btnConnectionAll.Name = mdl_Language.lan.aeC
        Me.btnConnectionAll.Size = New System.Drawing.Size(121, 34)
        Me.btnConnectionAll.TabIndex = 62
        Me.btnConnectionAll.Text = mdl_Language.lan.aec
        Me.btnConnectionAll.UseVisualStyleBackColor = True
        Me.btnConnectionAll.Visible = False
        '
        'UC_ReportPage0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font(mdl_Language.lan.Font, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = mdl_Language.lan.aeD
        Me.Size = New System.Drawing.Size(1086, 801)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
