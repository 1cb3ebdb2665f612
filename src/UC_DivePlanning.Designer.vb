<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_DivePlanning
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_PlannedBTMinus = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.NUD_PlannedBT = New System.Windows.Forms.NumericUpDown()
        Me.B_PlannedBTPlus = New System.Windows.Forms.Button()
        Me.Lb_StrDepth0 = New System.Windows.Forms.Label()
        Me.Lb_StrBT1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.NUD_PlannedDepth = New System.Windows.Forms.NumericUpDown()
        Me.B_PlannedDepthPlus = New System.Windows.Forms.Button()
        Me.B_PlannedDepthMinus = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Tb_HeadChest = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cb_DecoTables = New System.Windows.Forms.ComboBox()
        Me.Lb_StrTable0 = New System.Windows.Forms.Label()
        Me.Lb_StrDeco0 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_Deco = New System.Windows.Forms.Button()
        Me.Pl_DecoND_Limit = New System.Windows.Forms.Panel()
        Me.NUD_DecoND_Limit = New System.Windows.Forms.NumericUpDown()
        Me.B_DecoPBT_minus = New System.Windows.Forms.Button()
        Me.Pl_DecoPBT = New System.Windows.Forms.Panel()
        Me.NUD_DecoPBT = New System.Windows.Forms.NumericUpDown()
        Me.B_DecoSI_minus = New System.Windows.Forms.Button()
        Me.Pl_DecoSI = New System.Windows.Forms.Panel()
        Me.NUD_DecoSI = New System.Windows.Forms.NumericUpDown()
        Me.CB_DecoGroup = New System.Windows.Forms.ComboBox()
        Me.Lb_StrGroup0 = New System.Windows.Forms.Label()
        Me.Pl_DecoRepetButton = New System.Windows.Forms.Panel()
        Me.B_DecoRepetitive = New System.Windows.Forms.Button()
        Me.Lb_StrRepet = New System.Windows.Forms.Label()
        Me.Lb_StrNoD0 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Pl_DecoRF_Unit = New System.Windows.Forms.Panel()
        Me.NUD_DecoRF_Unit = New System.Windows.Forms.NumericUpDown()
        Me.Pl_DecoRF_Decim = New System.Windows.Forms.Panel()
        Me.NUD_DecoRF_Decim = New System.Windows.Forms.NumericUpDown()
        Me.Lb_StrRF0 = New System.Windows.Forms.Label()
        Me.B_DecoPBT_plus = New System.Windows.Forms.Button()
        Me.Lb_StrPBT0 = New System.Windows.Forms.Label()
        Me.B_DecoSI_plus = New System.Windows.Forms.Button()
        Me.Lb_StrSI0 = New System.Windows.Forms.Label()
        Me.Tb_PlannedPRT = New System.Windows.Forms.TextBox()
        Me.Tb_PlannedPPO2 = New System.Windows.Forms.TextBox()
        Me.Tb_PlannedEAD = New System.Windows.Forms.TextBox()
        Me.Ll_PlannedEAD = New System.Windows.Forms.Label()
        Me.Lb_PlannedPPO2 = New System.Windows.Forms.Label()
        Me.Lb_PlannedPRT = New System.Windows.Forms.Label()
        Me.TB_Oxygen = New System.Windows.Forms.TextBox()
        Me.Lb_Oxy = New System.Windows.Forms.Label()
        Me.Pl_DecoNitroxButton = New System.Windows.Forms.Panel()
        Me.B_Nitrox = New System.Windows.Forms.Button()
        Me.Lb_StrNitrox = New System.Windows.Forms.Label()
        Me.Lb_StrAjustedGroup = New System.Windows.Forms.Label()
        Me.Tb_AjustedGroup = New System.Windows.Forms.TextBox()
        Me.Lb_StrTimePenality = New System.Windows.Forms.Label()
        Me.Tb_TimePenality = New System.Windows.Forms.TextBox()
        Me.Lb_StrPlanning = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.NUD_PlannedBT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NUD_PlannedDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Pl_DecoND_Limit.SuspendLayout()
        CType(Me.NUD_DecoND_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pl_DecoPBT.SuspendLayout()
        CType(Me.NUD_DecoPBT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pl_DecoSI.SuspendLayout()
        CType(Me.NUD_DecoSI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pl_DecoRepetButton.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Pl_DecoRF_Unit.SuspendLayout()
        CType(Me.NUD_DecoRF_Unit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pl_DecoRF_Decim.SuspendLayout()
        CType(Me.NUD_DecoRF_Decim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pl_DecoNitroxButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrDepth0, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrBT1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel10, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cb_DecoTables, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrTable0, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrDeco0, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Pl_DecoND_Limit, 4, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.B_DecoPBT_minus, 3, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Pl_DecoPBT, 3, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.B_DecoSI_minus, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Pl_DecoSI, 2, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.CB_DecoGroup, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrGroup0, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Pl_DecoRepetButton, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrRepet, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrNoD0, 4, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel27, 4, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrRF0, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.B_DecoPBT_plus, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrPBT0, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.B_DecoSI_plus, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrSI0, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_PlannedPRT, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_PlannedPPO2, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_PlannedEAD, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Ll_PlannedEAD, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_PlannedPPO2, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_PlannedPRT, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TB_Oxygen, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Oxy, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Pl_DecoNitroxButton, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrNitrox, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrAjustedGroup, 5, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_AjustedGroup, 5, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StrTimePenality, 5, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_TimePenality, 5, 14)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 37)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 16
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(731, 609)
        Me.TableLayoutPanel1.TabIndex = 111
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.B_PlannedBTMinus, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel6, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.B_PlannedBTPlus, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(187, 54)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(142, 45)
        Me.TableLayoutPanel2.TabIndex = 113
        '
        'B_PlannedBTMinus
        '
        Me.B_PlannedBTMinus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_PlannedBTMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PlannedBTMinus.ForeColor = System.Drawing.Color.Black
        Me.B_PlannedBTMinus.Location = New System.Drawing.Point(97, 0)
        Me.B_PlannedBTMinus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_PlannedBTMinus.Name = "B_PlannedBTMinus"
        Me.B_PlannedBTMinus.Size = New System.Drawing.Size(45, 45)
        Me.B_PlannedBTMinus.TabIndex = 23
        Me.B_PlannedBTMinus.Text = "-"
        Me.B_PlannedBTMinus.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.NUD_PlannedBT)
        Me.Panel6.Location = New System.Drawing.Point(48, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(46, 35)
        Me.Panel6.TabIndex = 92
        '
        'NUD_PlannedBT
        '
        Me.NUD_PlannedBT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_PlannedBT.Location = New System.Drawing.Point(0, 0)
        Me.NUD_PlannedBT.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_PlannedBT.Name = "NUD_PlannedBT"
        Me.NUD_PlannedBT.Size = New System.Drawing.Size(58, 32)
        Me.NUD_PlannedBT.TabIndex = 22
        Me.NUD_PlannedBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_PlannedBTPlus
        '
        Me.B_PlannedBTPlus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_PlannedBTPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PlannedBTPlus.ForeColor = System.Drawing.Color.Black
        Me.B_PlannedBTPlus.Location = New System.Drawing.Point(0, 0)
        Me.B_PlannedBTPlus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_PlannedBTPlus.Name = "B_PlannedBTPlus"
        Me.B_PlannedBTPlus.Size = New System.Drawing.Size(45, 45)
        Me.B_PlannedBTPlus.TabIndex = 21
        Me.B_PlannedBTPlus.Text = "+"
        Me.B_PlannedBTPlus.UseVisualStyleBackColor = True
        '
        'Lb_StrDepth0
        '
        Me.Lb_StrDepth0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_StrDepth0.AutoSize = True
        Me.Lb_StrDepth0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrDepth0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrDepth0.Location = New System.Drawing.Point(4, 13)
        Me.Lb_StrDepth0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrDepth0.Name = "Lb_StrDepth0"
        Me.Lb_StrDepth0.Size = New System.Drawing.Size(131, 24)
        Me.Lb_StrDepth0.TabIndex = 8
        Me.Lb_StrDepth0.Text = "Planned Depth"
        Me.Lb_StrDepth0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_StrBT1
        '
        Me.Lb_StrBT1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_StrBT1.AutoSize = True
        Me.Lb_StrBT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrBT1.ForeColor = System.Drawing.Color.White
        Me.Lb_StrBT1.Location = New System.Drawing.Point(4, 64)
        Me.Lb_StrBT1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrBT1.Name = "Lb_StrBT1"
        Me.Lb_StrBT1.Size = New System.Drawing.Size(146, 24)
        Me.Lb_StrBT1.TabIndex = 7
        Me.Lb_StrBT1.Text = "Planned Bottom"
        Me.Lb_StrBT1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.AutoSize = True
        Me.TableLayoutPanel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel10, 2)
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.Controls.Add(Me.Panel7, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.B_PlannedDepthPlus, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.B_PlannedDepthMinus, 2, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(187, 3)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(142, 45)
        Me.TableLayoutPanel10.TabIndex = 112
        '
        'Panel7
        '
        Me.Panel7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.NUD_PlannedDepth)
        Me.Panel7.Location = New System.Drawing.Point(48, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(46, 35)
        Me.Panel7.TabIndex = 96
        '
        'NUD_PlannedDepth
        '
        Me.NUD_PlannedDepth.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_PlannedDepth.Location = New System.Drawing.Point(0, 0)
        Me.NUD_PlannedDepth.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_PlannedDepth.Name = "NUD_PlannedDepth"
        Me.NUD_PlannedDepth.Size = New System.Drawing.Size(58, 32)
        Me.NUD_PlannedDepth.TabIndex = 19
        Me.NUD_PlannedDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_PlannedDepthPlus
        '
        Me.B_PlannedDepthPlus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_PlannedDepthPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PlannedDepthPlus.ForeColor = System.Drawing.Color.Black
        Me.B_PlannedDepthPlus.Location = New System.Drawing.Point(0, 0)
        Me.B_PlannedDepthPlus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_PlannedDepthPlus.Name = "B_PlannedDepthPlus"
        Me.B_PlannedDepthPlus.Size = New System.Drawing.Size(45, 45)
        Me.B_PlannedDepthPlus.TabIndex = 18
        Me.B_PlannedDepthPlus.Text = "+"
        Me.B_PlannedDepthPlus.UseVisualStyleBackColor = True
        '
        'B_PlannedDepthMinus
        '
        Me.B_PlannedDepthMinus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_PlannedDepthMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PlannedDepthMinus.ForeColor = System.Drawing.Color.Black
        Me.B_PlannedDepthMinus.Location = New System.Drawing.Point(97, 0)
        Me.B_PlannedDepthMinus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_PlannedDepthMinus.Name = "B_PlannedDepthMinus"
        Me.B_PlannedDepthMinus.Size = New System.Drawing.Size(45, 45)
        Me.B_PlannedDepthMinus.TabIndex = 20
        Me.B_PlannedDepthMinus.Text = "-"
        Me.B_PlannedDepthMinus.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Tb_HeadChest, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(360, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel3, 2)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(135, 96)
        Me.TableLayoutPanel3.TabIndex = 127
        '
        'Tb_HeadChest
        '
        Me.Tb_HeadChest.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_HeadChest.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_HeadChest.Location = New System.Drawing.Point(37, 56)
        Me.Tb_HeadChest.Name = "Tb_HeadChest"
        Me.Tb_HeadChest.Size = New System.Drawing.Size(60, 32)
        Me.Tb_HeadChest.TabIndex = 115
        Me.Tb_HeadChest.Text = "0"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 48)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Table Group"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cb_DecoTables
        '
        Me.Cb_DecoTables.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.Cb_DecoTables, 4)
        Me.Cb_DecoTables.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_DecoTables.Enabled = False
        Me.Cb_DecoTables.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cb_DecoTables.ForeColor = System.Drawing.Color.Black
        Me.Cb_DecoTables.FormattingEnabled = True
        Me.Cb_DecoTables.Items.AddRange(New Object() {"No Decompression"})
        Me.Cb_DecoTables.Location = New System.Drawing.Point(187, 173)
        Me.Cb_DecoTables.Name = "Cb_DecoTables"
        Me.Cb_DecoTables.Size = New System.Drawing.Size(365, 32)
        Me.Cb_DecoTables.TabIndex = 25
        '
        'Lb_StrTable0
        '
        Me.Lb_StrTable0.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Lb_StrTable0.AutoSize = True
        Me.Lb_StrTable0.Enabled = False
        Me.Lb_StrTable0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrTable0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrTable0.Location = New System.Drawing.Point(110, 177)
        Me.Lb_StrTable0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrTable0.Name = "Lb_StrTable0"
        Me.Lb_StrTable0.Size = New System.Drawing.Size(70, 24)
        Me.Lb_StrTable0.TabIndex = 86
        Me.Lb_StrTable0.Text = "Group 0"
        Me.Lb_StrTable0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_StrDeco0
        '
        Me.Lb_StrDeco0.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Lb_StrDeco0.AutoSize = True
        Me.Lb_StrDeco0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrDeco0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrDeco0.Location = New System.Drawing.Point(4, 134)
        Me.Lb_StrDeco0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrDeco0.Name = "Lb_StrDeco0"
        Me.Lb_StrDeco0.Size = New System.Drawing.Size(176, 24)
        Me.Lb_StrDeco0.TabIndex = 42
        Me.Lb_StrDeco0.Text = "Repetitive Dive"
        Me.Lb_StrDeco0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel3.AutoSize = True
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.B_Deco)
        Me.Panel3.Location = New System.Drawing.Point(186, 124)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(44, 44)
        Me.Panel3.TabIndex = 41
        '
        'B_Deco
        '
        Me.B_Deco.BackColor = System.Drawing.SystemColors.Control
        Me.B_Deco.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Deco.ForeColor = System.Drawing.Color.Black
        Me.B_Deco.Location = New System.Drawing.Point(0, 0)
        Me.B_Deco.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Deco.Name = "B_Deco"
        Me.B_Deco.Size = New System.Drawing.Size(40, 40)
        Me.B_Deco.TabIndex = 24
        Me.B_Deco.UseVisualStyleBackColor = False
        '
        'Pl_DecoND_Limit
        '
        Me.Pl_DecoND_Limit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pl_DecoND_Limit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pl_DecoND_Limit.Controls.Add(Me.NUD_DecoND_Limit)
        Me.Pl_DecoND_Limit.Location = New System.Drawing.Point(537, 569)
        Me.Pl_DecoND_Limit.Name = "Pl_DecoND_Limit"
        Me.Pl_DecoND_Limit.Size = New System.Drawing.Size(68, 34)
        Me.Pl_DecoND_Limit.TabIndex = 110
        Me.Pl_DecoND_Limit.Visible = False
        '
        'NUD_DecoND_Limit
        '
        Me.NUD_DecoND_Limit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_DecoND_Limit.Location = New System.Drawing.Point(0, 0)
        Me.NUD_DecoND_Limit.Maximum = New Decimal(New Integer() {272, 0, 0, 0})
        Me.NUD_DecoND_Limit.Name = "NUD_DecoND_Limit"
        Me.NUD_DecoND_Limit.Size = New System.Drawing.Size(79, 32)
        Me.NUD_DecoND_Limit.TabIndex = 36
        Me.NUD_DecoND_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_DecoPBT_minus
        '
        Me.B_DecoPBT_minus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_DecoPBT_minus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DecoPBT_minus.ForeColor = System.Drawing.Color.Black
        Me.B_DecoPBT_minus.Location = New System.Drawing.Point(411, 564)
        Me.B_DecoPBT_minus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_DecoPBT_minus.Name = "B_DecoPBT_minus"
        Me.B_DecoPBT_minus.Size = New System.Drawing.Size(45, 45)
        Me.B_DecoPBT_minus.TabIndex = 33
        Me.B_DecoPBT_minus.Text = "-"
        Me.B_DecoPBT_minus.UseVisualStyleBackColor = True
        Me.B_DecoPBT_minus.Visible = False
        '
        'Pl_DecoPBT
        '
        Me.Pl_DecoPBT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pl_DecoPBT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pl_DecoPBT.Controls.Add(Me.NUD_DecoPBT)
        Me.Pl_DecoPBT.Location = New System.Drawing.Point(411, 522)
        Me.Pl_DecoPBT.Name = "Pl_DecoPBT"
        Me.Pl_DecoPBT.Size = New System.Drawing.Size(46, 35)
        Me.Pl_DecoPBT.TabIndex = 105
        Me.Pl_DecoPBT.Visible = False
        '
        'NUD_DecoPBT
        '
        Me.NUD_DecoPBT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_DecoPBT.Location = New System.Drawing.Point(0, 0)
        Me.NUD_DecoPBT.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_DecoPBT.Name = "NUD_DecoPBT"
        Me.NUD_DecoPBT.Size = New System.Drawing.Size(58, 32)
        Me.NUD_DecoPBT.TabIndex = 32
        Me.NUD_DecoPBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_DecoSI_minus
        '
        Me.B_DecoSI_minus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_DecoSI_minus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DecoSI_minus.ForeColor = System.Drawing.Color.Black
        Me.B_DecoSI_minus.Location = New System.Drawing.Point(272, 564)
        Me.B_DecoSI_minus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_DecoSI_minus.Name = "B_DecoSI_minus"
        Me.B_DecoSI_minus.Size = New System.Drawing.Size(45, 45)
        Me.B_DecoSI_minus.TabIndex = 30
        Me.B_DecoSI_minus.Text = "-"
        Me.B_DecoSI_minus.UseVisualStyleBackColor = True
        Me.B_DecoSI_minus.Visible = False
        '
        'Pl_DecoSI
        '
        Me.Pl_DecoSI.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pl_DecoSI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pl_DecoSI.Controls.Add(Me.NUD_DecoSI)
        Me.Pl_DecoSI.Location = New System.Drawing.Point(258, 522)
        Me.Pl_DecoSI.Name = "Pl_DecoSI"
        Me.Pl_DecoSI.Size = New System.Drawing.Size(72, 35)
        Me.Pl_DecoSI.TabIndex = 101
        Me.Pl_DecoSI.Visible = False
        '
        'NUD_DecoSI
        '
        Me.NUD_DecoSI.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_DecoSI.Location = New System.Drawing.Point(0, 0)
        Me.NUD_DecoSI.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NUD_DecoSI.Name = "NUD_DecoSI"
        Me.NUD_DecoSI.Size = New System.Drawing.Size(86, 32)
        Me.NUD_DecoSI.TabIndex = 29
        Me.NUD_DecoSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_DecoSI.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'CB_DecoGroup
        '
        Me.CB_DecoGroup.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.CB_DecoGroup.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.CB_DecoGroup, 2)
        Me.CB_DecoGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DecoGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_DecoGroup.ForeColor = System.Drawing.Color.Black
        Me.CB_DecoGroup.FormattingEnabled = True
        Me.CB_DecoGroup.Items.AddRange(New Object() {"30" & Global.Microsoft.VisualBasic.ChrW(161) & "C", "50" & Global.Microsoft.VisualBasic.ChrW(161) & "C", "Calculator", "30" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "31" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "32" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "33" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "34" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "35" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "36" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "37" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "38" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "39" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "40" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "41" & Global.Microsoft.VisualBasic.ChrW(167) & "C", "42" & Global.Microsoft.VisualBasic.ChrW(167) & "C"})
        Me.CB_DecoGroup.Location = New System.Drawing.Point(123, 524)
        Me.CB_DecoGroup.Name = "CB_DecoGroup"
        Me.CB_DecoGroup.Size = New System.Drawing.Size(106, 32)
        Me.CB_DecoGroup.TabIndex = 27
        Me.CB_DecoGroup.Visible = False
        '
        'Lb_StrGroup0
        '
        Me.Lb_StrGroup0.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Lb_StrGroup0.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Lb_StrGroup0, 2)
        Me.Lb_StrGroup0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrGroup0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrGroup0.Location = New System.Drawing.Point(116, 468)
        Me.Lb_StrGroup0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrGroup0.Name = "Lb_StrGroup0"
        Me.Lb_StrGroup0.Size = New System.Drawing.Size(112, 48)
        Me.Lb_StrGroup0.TabIndex = 109
        Me.Lb_StrGroup0.Text = "Repetitive Factors"
        Me.Lb_StrGroup0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_StrGroup0.Visible = False
        '
        'Pl_DecoRepetButton
        '
        Me.Pl_DecoRepetButton.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Pl_DecoRepetButton.AutoSize = True
        Me.Pl_DecoRepetButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Pl_DecoRepetButton.BackColor = System.Drawing.Color.DarkGray
        Me.Pl_DecoRepetButton.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pl_DecoRepetButton.Controls.Add(Me.B_DecoRepetitive)
        Me.Pl_DecoRepetButton.Location = New System.Drawing.Point(186, 422)
        Me.Pl_DecoRepetButton.Margin = New System.Windows.Forms.Padding(2)
        Me.Pl_DecoRepetButton.Name = "Pl_DecoRepetButton"
        Me.Pl_DecoRepetButton.Size = New System.Drawing.Size(44, 44)
        Me.Pl_DecoRepetButton.TabIndex = 88
        '
        'B_DecoRepetitive
        '
        Me.B_DecoRepetitive.BackColor = System.Drawing.SystemColors.Control
        Me.B_DecoRepetitive.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DecoRepetitive.ForeColor = System.Drawing.Color.Black
        Me.B_DecoRepetitive.Location = New System.Drawing.Point(0, 0)
        Me.B_DecoRepetitive.Margin = New System.Windows.Forms.Padding(0)
        Me.B_DecoRepetitive.Name = "B_DecoRepetitive"
        Me.B_DecoRepetitive.Size = New System.Drawing.Size(40, 40)
        Me.B_DecoRepetitive.TabIndex = 26
        Me.B_DecoRepetitive.UseVisualStyleBackColor = False
        '
        'Lb_StrRepet
        '
        Me.Lb_StrRepet.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Lb_StrRepet.AutoSize = True
        Me.Lb_StrRepet.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrRepet.ForeColor = System.Drawing.Color.White
        Me.Lb_StrRepet.Location = New System.Drawing.Point(62, 432)
        Me.Lb_StrRepet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrRepet.Name = "Lb_StrRepet"
        Me.Lb_StrRepet.Size = New System.Drawing.Size(118, 24)
        Me.Lb_StrRepet.TabIndex = 44
        Me.Lb_StrRepet.Text = "Repet. Factor"
        Me.Lb_StrRepet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_StrNoD0
        '
        Me.Lb_StrNoD0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_StrNoD0.AutoSize = True
        Me.Lb_StrNoD0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrNoD0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrNoD0.Location = New System.Drawing.Point(527, 516)
        Me.Lb_StrNoD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrNoD0.Name = "Lb_StrNoD0"
        Me.Lb_StrNoD0.Size = New System.Drawing.Size(88, 48)
        Me.Lb_StrNoD0.TabIndex = 106
        Me.Lb_StrNoD0.Text = "Dive Interv"
        Me.Lb_StrNoD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_StrNoD0.Visible = False
        '
        'Panel27
        '
        Me.Panel27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel27.AutoSize = True
        Me.Panel27.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel27.Controls.Add(Me.Pl_DecoRF_Unit)
        Me.Panel27.Controls.Add(Me.Pl_DecoRF_Decim)
        Me.Panel27.Location = New System.Drawing.Point(534, 472)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(74, 40)
        Me.Panel27.TabIndex = 112
        '
        'Pl_DecoRF_Unit
        '
        Me.Pl_DecoRF_Unit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pl_DecoRF_Unit.Controls.Add(Me.NUD_DecoRF_Unit)
        Me.Pl_DecoRF_Unit.Location = New System.Drawing.Point(3, 2)
        Me.Pl_DecoRF_Unit.Name = "Pl_DecoRF_Unit"
        Me.Pl_DecoRF_Unit.Size = New System.Drawing.Size(34, 35)
        Me.Pl_DecoRF_Unit.TabIndex = 92
        Me.Pl_DecoRF_Unit.Visible = False
        '
        'NUD_DecoRF_Unit
        '
        Me.NUD_DecoRF_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_DecoRF_Unit.Location = New System.Drawing.Point(0, 0)
        Me.NUD_DecoRF_Unit.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUD_DecoRF_Unit.Name = "NUD_DecoRF_Unit"
        Me.NUD_DecoRF_Unit.Size = New System.Drawing.Size(45, 32)
        Me.NUD_DecoRF_Unit.TabIndex = 34
        Me.NUD_DecoRF_Unit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_DecoRF_Unit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Pl_DecoRF_Decim
        '
        Me.Pl_DecoRF_Decim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pl_DecoRF_Decim.Controls.Add(Me.NUD_DecoRF_Decim)
        Me.Pl_DecoRF_Decim.Location = New System.Drawing.Point(37, 2)
        Me.Pl_DecoRF_Decim.Name = "Pl_DecoRF_Decim"
        Me.Pl_DecoRF_Decim.Size = New System.Drawing.Size(34, 35)
        Me.Pl_DecoRF_Decim.TabIndex = 93
        Me.Pl_DecoRF_Decim.Visible = False
        '
        'NUD_DecoRF_Decim
        '
        Me.NUD_DecoRF_Decim.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_DecoRF_Decim.Location = New System.Drawing.Point(0, 0)
        Me.NUD_DecoRF_Decim.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUD_DecoRF_Decim.Name = "NUD_DecoRF_Decim"
        Me.NUD_DecoRF_Decim.Size = New System.Drawing.Size(45, 32)
        Me.NUD_DecoRF_Decim.TabIndex = 35
        Me.NUD_DecoRF_Decim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_StrRF0
        '
        Me.Lb_StrRF0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_StrRF0.AutoSize = True
        Me.Lb_StrRF0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrRF0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrRF0.Location = New System.Drawing.Point(515, 420)
        Me.Lb_StrRF0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrRF0.Name = "Lb_StrRF0"
        Me.Lb_StrRF0.Size = New System.Drawing.Size(112, 48)
        Me.Lb_StrRF0.TabIndex = 51
        Me.Lb_StrRF0.Text = "Prev. Bottom"
        Me.Lb_StrRF0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_StrRF0.Visible = False
        '
        'B_DecoPBT_plus
        '
        Me.B_DecoPBT_plus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_DecoPBT_plus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DecoPBT_plus.ForeColor = System.Drawing.Color.Black
        Me.B_DecoPBT_plus.Location = New System.Drawing.Point(411, 469)
        Me.B_DecoPBT_plus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_DecoPBT_plus.Name = "B_DecoPBT_plus"
        Me.B_DecoPBT_plus.Size = New System.Drawing.Size(45, 45)
        Me.B_DecoPBT_plus.TabIndex = 31
        Me.B_DecoPBT_plus.Text = "+"
        Me.B_DecoPBT_plus.UseVisualStyleBackColor = True
        Me.B_DecoPBT_plus.Visible = False
        '
        'Lb_StrPBT0
        '
        Me.Lb_StrPBT0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_StrPBT0.AutoSize = True
        Me.Lb_StrPBT0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrPBT0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrPBT0.Location = New System.Drawing.Point(384, 420)
        Me.Lb_StrPBT0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrPBT0.Name = "Lb_StrPBT0"
        Me.Lb_StrPBT0.Size = New System.Drawing.Size(100, 48)
        Me.Lb_StrPBT0.TabIndex = 102
        Me.Lb_StrPBT0.Text = "Surface Interval"
        Me.Lb_StrPBT0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_StrPBT0.Visible = False
        '
        'B_DecoSI_plus
        '
        Me.B_DecoSI_plus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_DecoSI_plus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DecoSI_plus.ForeColor = System.Drawing.Color.Black
        Me.B_DecoSI_plus.Location = New System.Drawing.Point(272, 469)
        Me.B_DecoSI_plus.Margin = New System.Windows.Forms.Padding(0)
        Me.B_DecoSI_plus.Name = "B_DecoSI_plus"
        Me.B_DecoSI_plus.Size = New System.Drawing.Size(45, 45)
        Me.B_DecoSI_plus.TabIndex = 28
        Me.B_DecoSI_plus.Text = "+"
        Me.B_DecoSI_plus.UseVisualStyleBackColor = True
        Me.B_DecoSI_plus.Visible = False
        '
        'Lb_StrSI0
        '
        Me.Lb_StrSI0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_StrSI0.AutoSize = True
        Me.Lb_StrSI0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrSI0.ForeColor = System.Drawing.Color.White
        Me.Lb_StrSI0.Location = New System.Drawing.Point(250, 420)
        Me.Lb_StrSI0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrSI0.Name = "Lb_StrSI0"
        Me.Lb_StrSI0.Size = New System.Drawing.Size(88, 48)
        Me.Lb_StrSI0.TabIndex = 97
        Me.Lb_StrSI0.Text = "Surf. Interval"
        Me.Lb_StrSI0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_StrSI0.Visible = False
        '
        'Tb_PlannedPRT
        '
        Me.Tb_PlannedPRT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_PlannedPRT.Enabled = False
        Me.Tb_PlannedPRT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_PlannedPRT.Location = New System.Drawing.Point(533, 365)
        Me.Tb_PlannedPRT.Name = "Tb_PlannedPRT"
        Me.Tb_PlannedPRT.ReadOnly = True
        Me.Tb_PlannedPRT.Size = New System.Drawing.Size(75, 32)
        Me.Tb_PlannedPRT.TabIndex = 122
        Me.Tb_PlannedPRT.Text = "-"
        Me.Tb_PlannedPRT.Visible = False
        '
        'Tb_PlannedPPO2
        '
        Me.Tb_PlannedPPO2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_PlannedPPO2.Enabled = False
        Me.Tb_PlannedPPO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_PlannedPPO2.Location = New System.Drawing.Point(396, 365)
        Me.Tb_PlannedPPO2.Name = "Tb_PlannedPPO2"
        Me.Tb_PlannedPPO2.ReadOnly = True
        Me.Tb_PlannedPPO2.Size = New System.Drawing.Size(75, 32)
        Me.Tb_PlannedPPO2.TabIndex = 125
        Me.Tb_PlannedPPO2.Text = "-"
        Me.Tb_PlannedPPO2.Visible = False
        '
        'Tb_PlannedEAD
        '
        Me.Tb_PlannedEAD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_PlannedEAD.Enabled = False
        Me.Tb_PlannedEAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_PlannedEAD.Location = New System.Drawing.Point(257, 365)
        Me.Tb_PlannedEAD.Name = "Tb_PlannedEAD"
        Me.Tb_PlannedEAD.ReadOnly = True
        Me.Tb_PlannedEAD.Size = New System.Drawing.Size(75, 32)
        Me.Tb_PlannedEAD.TabIndex = 126
        Me.Tb_PlannedEAD.Text = "-"
        Me.Tb_PlannedEAD.Visible = False
        '
        'Ll_PlannedEAD
        '
        Me.Ll_PlannedEAD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Ll_PlannedEAD.AutoSize = True
        Me.Ll_PlannedEAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ll_PlannedEAD.ForeColor = System.Drawing.Color.White
        Me.Ll_PlannedEAD.Location = New System.Drawing.Point(236, 314)
        Me.Ll_PlannedEAD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Ll_PlannedEAD.Name = "Ll_PlannedEAD"
        Me.Ll_PlannedEAD.Size = New System.Drawing.Size(117, 48)
        Me.Ll_PlannedEAD.TabIndex = 124
        Me.Ll_PlannedEAD.Text = "EAD"
        Me.Ll_PlannedEAD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ll_PlannedEAD.Visible = False
        '
        'Lb_PlannedPPO2
        '
        Me.Lb_PlannedPPO2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PlannedPPO2.AutoSize = True
        Me.Lb_PlannedPPO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PlannedPPO2.ForeColor = System.Drawing.Color.White
        Me.Lb_PlannedPPO2.Location = New System.Drawing.Point(361, 314)
        Me.Lb_PlannedPPO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_PlannedPPO2.Name = "Lb_PlannedPPO2"
        Me.Lb_PlannedPPO2.Size = New System.Drawing.Size(146, 48)
        Me.Lb_PlannedPPO2.TabIndex = 123
        Me.Lb_PlannedPPO2.Text = "PPO2"
        Me.Lb_PlannedPPO2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_PlannedPPO2.Visible = False
        '
        'Lb_PlannedPRT
        '
        Me.Lb_PlannedPRT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PlannedPRT.AutoSize = True
        Me.Lb_PlannedPRT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PlannedPRT.ForeColor = System.Drawing.Color.White
        Me.Lb_PlannedPRT.Location = New System.Drawing.Point(517, 314)
        Me.Lb_PlannedPRT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_PlannedPRT.Name = "Lb_PlannedPRT"
        Me.Lb_PlannedPRT.Size = New System.Drawing.Size(108, 48)
        Me.Lb_PlannedPRT.TabIndex = 121
        Me.Lb_PlannedPRT.Text = "PRT"
        Me.Lb_PlannedPRT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_PlannedPRT.Visible = False
        '
        'TB_Oxygen
        '
        Me.TB_Oxygen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TB_Oxygen.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Oxygen.Location = New System.Drawing.Point(257, 279)
        Me.TB_Oxygen.Name = "TB_Oxygen"
        Me.TB_Oxygen.Size = New System.Drawing.Size(75, 32)
        Me.TB_Oxygen.TabIndex = 119
        Me.TB_Oxygen.Text = "-"
        Me.TB_Oxygen.Visible = False
        '
        'Lb_Oxy
        '
        Me.Lb_Oxy.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Oxy.AutoSize = True
        Me.Lb_Oxy.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Oxy.ForeColor = System.Drawing.Color.White
        Me.Lb_Oxy.Location = New System.Drawing.Point(251, 228)
        Me.Lb_Oxy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Oxy.Name = "Lb_Oxy"
        Me.Lb_Oxy.Size = New System.Drawing.Size(87, 48)
        Me.Lb_Oxy.TabIndex = 118
        Me.Lb_Oxy.Text = "Oxygen"
        Me.Lb_Oxy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_Oxy.Visible = False
        '
        'Pl_DecoNitroxButton
        '
        Me.Pl_DecoNitroxButton.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Pl_DecoNitroxButton.AutoSize = True
        Me.Pl_DecoNitroxButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Pl_DecoNitroxButton.BackColor = System.Drawing.Color.DarkGray
        Me.Pl_DecoNitroxButton.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pl_DecoNitroxButton.Controls.Add(Me.B_Nitrox)
        Me.Pl_DecoNitroxButton.Location = New System.Drawing.Point(186, 230)
        Me.Pl_DecoNitroxButton.Margin = New System.Windows.Forms.Padding(2)
        Me.Pl_DecoNitroxButton.Name = "Pl_DecoNitroxButton"
        Me.Pl_DecoNitroxButton.Size = New System.Drawing.Size(44, 44)
        Me.Pl_DecoNitroxButton.TabIndex = 116
        '
        'B_Nitrox
        '
        Me.B_Nitrox.BackColor = System.Drawing.SystemColors.Control
        Me.B_Nitrox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Nitrox.ForeColor = System.Drawing.Color.Black
        Me.B_Nitrox.Location = New System.Drawing.Point(0, 0)
        Me.B_Nitrox.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Nitrox.Name = "B_Nitrox"
        Me.B_Nitrox.Size = New System.Drawing.Size(40, 40)
        Me.B_Nitrox.TabIndex = 24
        Me.B_Nitrox.UseVisualStyleBackColor = False
        '
        'Lb_StrNitrox
        '
        Me.Lb_StrNitrox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Lb_StrNitrox.AutoSize = True
        Me.Lb_StrNitrox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrNitrox.ForeColor = System.Drawing.Color.White
        Me.Lb_StrNitrox.Location = New System.Drawing.Point(104, 240)
        Me.Lb_StrNitrox.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrNitrox.Name = "Lb_StrNitrox"
        Me.Lb_StrNitrox.Size = New System.Drawing.Size(76, 24)
        Me.Lb_StrNitrox.TabIndex = 117
        Me.Lb_StrNitrox.Text = "Tables"
        Me.Lb_StrNitrox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_StrAjustedGroup
        '
        Me.Lb_StrAjustedGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_StrAjustedGroup.AutoSize = True
        Me.Lb_StrAjustedGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrAjustedGroup.ForeColor = System.Drawing.Color.White
        Me.Lb_StrAjustedGroup.Location = New System.Drawing.Point(637, 420)
        Me.Lb_StrAjustedGroup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrAjustedGroup.Name = "Lb_StrAjustedGroup"
        Me.Lb_StrAjustedGroup.Size = New System.Drawing.Size(87, 48)
        Me.Lb_StrAjustedGroup.TabIndex = 128
        Me.Lb_StrAjustedGroup.Text = "Save Table"
        Me.Lb_StrAjustedGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_StrAjustedGroup.Visible = False
        '
        'Tb_AjustedGroup
        '
        Me.Tb_AjustedGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_AjustedGroup.Enabled = False
        Me.Tb_AjustedGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_AjustedGroup.Location = New System.Drawing.Point(651, 476)
        Me.Tb_AjustedGroup.Name = "Tb_AjustedGroup"
        Me.Tb_AjustedGroup.ReadOnly = True
        Me.Tb_AjustedGroup.Size = New System.Drawing.Size(60, 32)
        Me.Tb_AjustedGroup.TabIndex = 129
        Me.Tb_AjustedGroup.Text = "-"
        Me.Tb_AjustedGroup.Visible = False
        '
        'Lb_StrTimePenality
        '
        Me.Lb_StrTimePenality.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_StrTimePenality.AutoSize = True
        Me.Lb_StrTimePenality.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrTimePenality.ForeColor = System.Drawing.Color.White
        Me.Lb_StrTimePenality.Location = New System.Drawing.Point(636, 516)
        Me.Lb_StrTimePenality.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrTimePenality.Name = "Lb_StrTimePenality"
        Me.Lb_StrTimePenality.Size = New System.Drawing.Size(89, 48)
        Me.Lb_StrTimePenality.TabIndex = 130
        Me.Lb_StrTimePenality.Text = "Deco Config"
        Me.Lb_StrTimePenality.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_StrTimePenality.Visible = False
        '
        'Tb_TimePenality
        '
        Me.Tb_TimePenality.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_TimePenality.Enabled = False
        Me.Tb_TimePenality.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_TimePenality.Location = New System.Drawing.Point(651, 570)
        Me.Tb_TimePenality.Name = "Tb_TimePenality"
        Me.Tb_TimePenality.ReadOnly = True
        Me.Tb_TimePenality.Size = New System.Drawing.Size(60, 32)
        Me.Tb_TimePenality.TabIndex = 131
        Me.Tb_TimePenality.Text = "-"
        Me.Tb_TimePenality.Visible = False
        '
        'Lb_StrPlanning
        '
        Me.Lb_StrPlanning.AutoSize = True
        Me.Lb_StrPlanning.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StrPlanning.ForeColor = System.Drawing.Color.White
        Me.Lb_StrPlanning.Location = New System.Drawing.Point(0, 0)
        Me.Lb_StrPlanning.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StrPlanning.Name = "Lb_StrPlanning"
        Me.Lb_StrPlanning.Size = New System.Drawing.Size(207, 34)
        Me.Lb_StrPlanning.TabIndex = 115
        Me.Lb_StrPlanning.Text = "Compartiment Number"
        Me.Lb_StrPlanning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UC_DivePlanning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Lb_StrPlanning)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "UC_DivePlanning"
        Me.Size = New System.Drawing.Size(734, 649)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.NUD_PlannedBT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.NUD_PlannedDepth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Pl_DecoND_Limit.ResumeLayout(False)
        CType(Me.NUD_DecoND_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pl_DecoPBT.ResumeLayout(False)
        CType(Me.NUD_DecoPBT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pl_DecoSI.ResumeLayout(False)
        CType(Me.NUD_DecoSI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pl_DecoRepetButton.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Pl_DecoRF_Unit.ResumeLayout(False)
        CType(Me.NUD_DecoRF_Unit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pl_DecoRF_Decim.ResumeLayout(False)
        CType(Me.NUD_DecoRF_Decim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pl_DecoNitroxButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents B_PlannedBTMinus As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents NUD_PlannedBT As NumericUpDown
    Friend WithEvents B_PlannedBTPlus As Button
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents NUD_PlannedDepth As NumericUpDown
    Friend WithEvents B_PlannedDepthPlus As Button
    Friend WithEvents B_PlannedDepthMinus As Button
    Friend WithEvents Lb_StrDepth0 As Label
    Friend WithEvents Lb_StrBT1 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Tb_HeadChest As TextBox
    Friend WithEvents Pl_DecoNitroxButton As Panel
    Friend WithEvents B_Nitrox As Button
    Friend WithEvents Lb_StrNitrox As Label
    Friend WithEvents Lb_Oxy As Label
    Friend WithEvents TB_Oxygen As TextBox
    Friend WithEvents B_DecoSI_minus As Button
    Friend WithEvents B_DecoPBT_minus As Button
    Friend WithEvents Pl_DecoND_Limit As Panel
    Friend WithEvents NUD_DecoND_Limit As NumericUpDown
    Friend WithEvents Lb_StrNoD0 As Label
    Friend WithEvents Panel27 As Panel
    Friend WithEvents Pl_DecoRF_Unit As Panel
    Friend WithEvents NUD_DecoRF_Unit As NumericUpDown
    Friend WithEvents Pl_DecoRF_Decim As Panel
    Friend WithEvents NUD_DecoRF_Decim As NumericUpDown
    Friend WithEvents Lb_StrRF0 As Label
    Friend WithEvents Pl_DecoSI As Panel
    Friend WithEvents NUD_DecoSI As NumericUpDown
    Friend WithEvents Pl_DecoPBT As Panel
    Friend WithEvents NUD_DecoPBT As NumericUpDown
    Friend WithEvents B_DecoPBT_plus As Button
    Friend WithEvents B_DecoSI_plus As Button
    Friend WithEvents Lb_StrSI0 As Label
    Friend WithEvents Lb_StrPBT0 As Label
    Friend WithEvents CB_DecoGroup As ComboBox
    Friend WithEvents Lb_StrGroup0 As Label
    Friend WithEvents Pl_DecoRepetButton As Panel
    Friend WithEvents B_DecoRepetitive As Button
    Friend WithEvents Lb_StrRepet As Label
    Friend WithEvents Cb_DecoTables As ComboBox
    Friend WithEvents Lb_StrTable0 As Label
    Friend WithEvents Lb_StrDeco0 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents B_Deco As Button
    Friend WithEvents Tb_PlannedPRT As TextBox
    Friend WithEvents Lb_PlannedPRT As Label
    Friend WithEvents Lb_PlannedPPO2 As Label
    Friend WithEvents Ll_PlannedEAD As Label
    Friend WithEvents Tb_PlannedPPO2 As TextBox
    Friend WithEvents Tb_PlannedEAD As TextBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Lb_StrPlanning As Label
    Friend WithEvents Lb_StrAjustedGroup As Label
    Friend WithEvents Tb_AjustedGroup As TextBox
    Friend WithEvents Lb_StrTimePenality As Label
    Friend WithEvents Tb_TimePenality As TextBox
End Class
