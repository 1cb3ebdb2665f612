<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm3_StartDeco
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
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lb_CMD_str = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_CS = New System.Windows.Forms.Label()
        Me.Lb_CS_str = New System.Windows.Forms.Label()
        Me.Lb_CEBT = New System.Windows.Forms.Label()
        Me.B_CurrentSched = New System.Windows.Forms.Button()
        Me.Lb_CBT = New System.Windows.Forms.Label()
        Me.Lb_CMEAD = New System.Windows.Forms.Label()
        Me.Lb_CMD = New System.Windows.Forms.Label()
        Me.Lb_CMEAD_str = New System.Windows.Forms.Label()
        Me.Lb_CEBT_str = New System.Windows.Forms.Label()
        Me.Lb_CBT_str = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_BT_Minus = New System.Windows.Forms.Button()
        Me.Lb_xDepth_str = New System.Windows.Forms.Label()
        Me.B_Depth_Minus = New System.Windows.Forms.Button()
        Me.Lb_xBT_str = New System.Windows.Forms.Label()
        Me.B_BT_Plus = New System.Windows.Forms.Button()
        Me.Lb_xSched_str = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.B_CustomSched = New System.Windows.Forms.Button()
        Me.Lb_xSched = New System.Windows.Forms.Label()
        Me.Lb_xBT = New System.Windows.Forms.Label()
        Me.Lb_xDepth = New System.Windows.Forms.Label()
        Me.B_Depth_Plus = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_PS = New System.Windows.Forms.Label()
        Me.Lb_PS_str = New System.Windows.Forms.Label()
        Me.Lb_PEBT = New System.Windows.Forms.Label()
        Me.B_PlannedSched = New System.Windows.Forms.Button()
        Me.Lb_PBT = New System.Windows.Forms.Label()
        Me.Lb_PMEAD = New System.Windows.Forms.Label()
        Me.Lb_PMD_str = New System.Windows.Forms.Label()
        Me.Lb_PMD = New System.Windows.Forms.Label()
        Me.Lb_PMEAD_str = New System.Windows.Forms.Label()
        Me.Lb_PEBT_str = New System.Windows.Forms.Label()
        Me.Lb_PBT_str = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_DecoTable = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.ForeColor = System.Drawing.Color.Black
        Me.ButtonCancel.Location = New System.Drawing.Point(437, 491)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(105, 45)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "UP"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 4)
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 22)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "THEORETICAL DECOMPRESSION SCHEDULE"
        '
        'Lb_CMD_str
        '
        Me.Lb_CMD_str.AutoSize = True
        Me.Lb_CMD_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CMD_str.ForeColor = System.Drawing.Color.White
        Me.Lb_CMD_str.Location = New System.Drawing.Point(23, 22)
        Me.Lb_CMD_str.Name = "Lb_CMD_str"
        Me.Lb_CMD_str.Size = New System.Drawing.Size(94, 19)
        Me.Lb_CMD_str.TabIndex = 7
        Me.Lb_CMD_str.Text = "Max Depth:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CS, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CS_str, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CEBT, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.B_CurrentSched, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CBT, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CMEAD, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CMD_str, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CMD, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CMEAD_str, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CEBT_str, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CBT_str, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(521, 118)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'Lb_CS
        '
        Me.Lb_CS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_CS.AutoSize = True
        Me.Lb_CS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CS.ForeColor = System.Drawing.Color.White
        Me.Lb_CS.Location = New System.Drawing.Point(285, 98)
        Me.Lb_CS.Name = "Lb_CS"
        Me.Lb_CS.Size = New System.Drawing.Size(68, 19)
        Me.Lb_CS.TabIndex = 20
        Me.Lb_CS.Text = "Interval"
        '
        'Lb_CS_str
        '
        Me.Lb_CS_str.AutoSize = True
        Me.Lb_CS_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CS_str.ForeColor = System.Drawing.Color.White
        Me.Lb_CS_str.Location = New System.Drawing.Point(23, 98)
        Me.Lb_CS_str.Name = "Lb_CS_str"
        Me.Lb_CS_str.Size = New System.Drawing.Size(81, 19)
        Me.Lb_CS_str.TabIndex = 16
        Me.Lb_CS_str.Text = "Schedule:"
        '
        'Lb_CEBT
        '
        Me.Lb_CEBT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_CEBT.AutoSize = True
        Me.Lb_CEBT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CEBT.ForeColor = System.Drawing.Color.White
        Me.Lb_CEBT.Location = New System.Drawing.Point(289, 79)
        Me.Lb_CEBT.Name = "Lb_CEBT"
        Me.Lb_CEBT.Size = New System.Drawing.Size(60, 19)
        Me.Lb_CEBT.TabIndex = 19
        Me.Lb_CEBT.Text = "EBT:"
        '
        'B_CurrentSched
        '
        Me.B_CurrentSched.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CurrentSched.ForeColor = System.Drawing.Color.Black
        Me.B_CurrentSched.Location = New System.Drawing.Point(413, 25)
        Me.B_CurrentSched.Name = "B_CurrentSched"
        Me.TableLayoutPanel1.SetRowSpan(Me.B_CurrentSched, 5)
        Me.B_CurrentSched.Size = New System.Drawing.Size(105, 45)
        Me.B_CurrentSched.TabIndex = 13
        Me.B_CurrentSched.Text = "USE"
        Me.B_CurrentSched.UseVisualStyleBackColor = True
        '
        'Lb_CBT
        '
        Me.Lb_CBT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_CBT.AutoSize = True
        Me.Lb_CBT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CBT.ForeColor = System.Drawing.Color.White
        Me.Lb_CBT.Location = New System.Drawing.Point(289, 60)
        Me.Lb_CBT.Name = "Lb_CBT"
        Me.Lb_CBT.Size = New System.Drawing.Size(60, 19)
        Me.Lb_CBT.TabIndex = 18
        Me.Lb_CBT.Text = "BT: ="
        '
        'Lb_CMEAD
        '
        Me.Lb_CMEAD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_CMEAD.AutoSize = True
        Me.Lb_CMEAD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CMEAD.ForeColor = System.Drawing.Color.White
        Me.Lb_CMEAD.Location = New System.Drawing.Point(289, 41)
        Me.Lb_CMEAD.Name = "Lb_CMEAD"
        Me.Lb_CMEAD.Size = New System.Drawing.Size(60, 19)
        Me.Lb_CMEAD.TabIndex = 17
        Me.Lb_CMEAD.Text = "MEAD:"
        '
        'Lb_CMD
        '
        Me.Lb_CMD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_CMD.AutoSize = True
        Me.Lb_CMD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CMD.ForeColor = System.Drawing.Color.White
        Me.Lb_CMD.Location = New System.Drawing.Point(289, 22)
        Me.Lb_CMD.Name = "Lb_CMD"
        Me.Lb_CMD.Size = New System.Drawing.Size(60, 19)
        Me.Lb_CMD.TabIndex = 16
        Me.Lb_CMD.Text = "MD: ="
        '
        'Lb_CMEAD_str
        '
        Me.Lb_CMEAD_str.AutoSize = True
        Me.Lb_CMEAD_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CMEAD_str.ForeColor = System.Drawing.Color.White
        Me.Lb_CMEAD_str.Location = New System.Drawing.Point(23, 41)
        Me.Lb_CMEAD_str.Name = "Lb_CMEAD_str"
        Me.Lb_CMEAD_str.Size = New System.Drawing.Size(203, 19)
        Me.Lb_CMEAD_str.TabIndex = 13
        Me.Lb_CMEAD_str.Text = "Maximum Equivalent Air Depth:"
        '
        'Lb_CEBT_str
        '
        Me.Lb_CEBT_str.AutoSize = True
        Me.Lb_CEBT_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CEBT_str.ForeColor = System.Drawing.Color.White
        Me.Lb_CEBT_str.Location = New System.Drawing.Point(23, 79)
        Me.Lb_CEBT_str.Name = "Lb_CEBT_str"
        Me.Lb_CEBT_str.Size = New System.Drawing.Size(191, 19)
        Me.Lb_CEBT_str.TabIndex = 15
        Me.Lb_CEBT_str.Text = "Current Decompression Data"
        '
        'Lb_CBT_str
        '
        Me.Lb_CBT_str.AutoSize = True
        Me.Lb_CBT_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CBT_str.ForeColor = System.Drawing.Color.White
        Me.Lb_CBT_str.Location = New System.Drawing.Point(23, 60)
        Me.Lb_CBT_str.Name = "Lb_CBT_str"
        Me.Lb_CBT_str.Size = New System.Drawing.Size(106, 19)
        Me.Lb_CBT_str.TabIndex = 14
        Me.Lb_CBT_str.Text = "Bottom Time:"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(10, 38)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(525, 122)
        Me.Panel1.TabIndex = 13
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonCancel, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(545, 540)
        Me.TableLayoutPanel2.TabIndex = 14
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(10, 322)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(525, 155)
        Me.Panel3.TabIndex = 16
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 6
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.B_BT_Minus, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_xDepth_str, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.B_Depth_Minus, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_xBT_str, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.B_BT_Plus, 4, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_xSched_str, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label35, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.B_CustomSched, 5, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_xSched, 2, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_xBT, 3, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_xDepth, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.B_Depth_Plus, 4, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(521, 151)
        Me.TableLayoutPanel5.TabIndex = 12
        '
        'B_BT_Minus
        '
        Me.B_BT_Minus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.B_BT_Minus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_BT_Minus.ForeColor = System.Drawing.Color.Black
        Me.B_BT_Minus.Location = New System.Drawing.Point(179, 87)
        Me.B_BT_Minus.Margin = New System.Windows.Forms.Padding(10)
        Me.B_BT_Minus.Name = "B_BT_Minus"
        Me.B_BT_Minus.Size = New System.Drawing.Size(35, 35)
        Me.B_BT_Minus.TabIndex = 22
        Me.B_BT_Minus.Text = "-"
        Me.B_BT_Minus.UseVisualStyleBackColor = True
        '
        'Lb_xDepth_str
        '
        Me.Lb_xDepth_str.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_xDepth_str.AutoSize = True
        Me.Lb_xDepth_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_xDepth_str.ForeColor = System.Drawing.Color.White
        Me.Lb_xDepth_str.Location = New System.Drawing.Point(23, 40)
        Me.Lb_xDepth_str.Name = "Lb_xDepth_str"
        Me.Lb_xDepth_str.Size = New System.Drawing.Size(55, 19)
        Me.Lb_xDepth_str.TabIndex = 7
        Me.Lb_xDepth_str.Text = "Depth"
        '
        'B_Depth_Minus
        '
        Me.B_Depth_Minus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.B_Depth_Minus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Depth_Minus.ForeColor = System.Drawing.Color.Black
        Me.B_Depth_Minus.Location = New System.Drawing.Point(179, 32)
        Me.B_Depth_Minus.Margin = New System.Windows.Forms.Padding(10)
        Me.B_Depth_Minus.Name = "B_Depth_Minus"
        Me.B_Depth_Minus.Size = New System.Drawing.Size(35, 35)
        Me.B_Depth_Minus.TabIndex = 21
        Me.B_Depth_Minus.Text = "-"
        Me.B_Depth_Minus.UseVisualStyleBackColor = True
        '
        'Lb_xBT_str
        '
        Me.Lb_xBT_str.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_xBT_str.AutoSize = True
        Me.Lb_xBT_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_xBT_str.ForeColor = System.Drawing.Color.White
        Me.Lb_xBT_str.Location = New System.Drawing.Point(23, 95)
        Me.Lb_xBT_str.Name = "Lb_xBT_str"
        Me.Lb_xBT_str.Size = New System.Drawing.Size(106, 19)
        Me.Lb_xBT_str.TabIndex = 13
        Me.Lb_xBT_str.Text = "Bottom Time:"
        '
        'B_BT_Plus
        '
        Me.B_BT_Plus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.B_BT_Plus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_BT_Plus.ForeColor = System.Drawing.Color.Black
        Me.B_BT_Plus.Location = New System.Drawing.Point(320, 87)
        Me.B_BT_Plus.Margin = New System.Windows.Forms.Padding(4)
        Me.B_BT_Plus.Name = "B_BT_Plus"
        Me.B_BT_Plus.Size = New System.Drawing.Size(35, 35)
        Me.B_BT_Plus.TabIndex = 20
        Me.B_BT_Plus.Text = "+"
        Me.B_BT_Plus.UseVisualStyleBackColor = True
        '
        'Lb_xSched_str
        '
        Me.Lb_xSched_str.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_xSched_str.AutoSize = True
        Me.Lb_xSched_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_xSched_str.ForeColor = System.Drawing.Color.White
        Me.Lb_xSched_str.Location = New System.Drawing.Point(23, 132)
        Me.Lb_xSched_str.Name = "Lb_xSched_str"
        Me.Lb_xSched_str.Size = New System.Drawing.Size(81, 19)
        Me.Lb_xSched_str.TabIndex = 14
        Me.Lb_xSched_str.Text = "Schedule:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.Label35, 4)
        Me.Label35.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(3, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(174, 22)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "ADJUSTED DECOMPRESSION"
        '
        'B_CustomSched
        '
        Me.B_CustomSched.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CustomSched.ForeColor = System.Drawing.Color.Black
        Me.B_CustomSched.Location = New System.Drawing.Point(411, 25)
        Me.B_CustomSched.Name = "B_CustomSched"
        Me.TableLayoutPanel5.SetRowSpan(Me.B_CustomSched, 3)
        Me.B_CustomSched.Size = New System.Drawing.Size(105, 45)
        Me.B_CustomSched.TabIndex = 13
        Me.B_CustomSched.Text = "USE"
        Me.B_CustomSched.UseVisualStyleBackColor = True
        '
        'Lb_xSched
        '
        Me.Lb_xSched.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_xSched.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.Lb_xSched, 3)
        Me.Lb_xSched.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_xSched.ForeColor = System.Drawing.Color.White
        Me.Lb_xSched.Location = New System.Drawing.Point(235, 132)
        Me.Lb_xSched.Name = "Lb_xSched"
        Me.Lb_xSched.Size = New System.Drawing.Size(69, 19)
        Me.Lb_xSched.TabIndex = 18
        Me.Lb_xSched.Text = "Interval"
        '
        'Lb_xBT
        '
        Me.Lb_xBT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_xBT.AutoSize = True
        Me.Lb_xBT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_xBT.ForeColor = System.Drawing.Color.White
        Me.Lb_xBT.Location = New System.Drawing.Point(235, 95)
        Me.Lb_xBT.Name = "Lb_xBT"
        Me.Lb_xBT.Size = New System.Drawing.Size(69, 19)
        Me.Lb_xBT.TabIndex = 17
        Me.Lb_xBT.Text = "Schedule"
        '
        'Lb_xDepth
        '
        Me.Lb_xDepth.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_xDepth.AutoSize = True
        Me.Lb_xDepth.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_xDepth.ForeColor = System.Drawing.Color.White
        Me.Lb_xDepth.Location = New System.Drawing.Point(235, 40)
        Me.Lb_xDepth.Name = "Lb_xDepth"
        Me.Lb_xDepth.Size = New System.Drawing.Size(69, 19)
        Me.Lb_xDepth.TabIndex = 16
        Me.Lb_xDepth.Text = "Interval"
        '
        'B_Depth_Plus
        '
        Me.B_Depth_Plus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.B_Depth_Plus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Depth_Plus.ForeColor = System.Drawing.Color.Black
        Me.B_Depth_Plus.Location = New System.Drawing.Point(320, 32)
        Me.B_Depth_Plus.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Depth_Plus.Name = "B_Depth_Plus"
        Me.B_Depth_Plus.Size = New System.Drawing.Size(35, 35)
        Me.B_Depth_Plus.TabIndex = 19
        Me.B_Depth_Plus.Text = "+"
        Me.B_Depth_Plus.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(10, 180)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(525, 122)
        Me.Panel2.TabIndex = 14
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PS, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PS_str, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PEBT, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.B_PlannedSched, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PBT, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PMEAD, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PMD_str, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PMD, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PMEAD_str, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PEBT_str, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_PBT_str, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(521, 118)
        Me.TableLayoutPanel3.TabIndex = 12
        '
        'Lb_PS
        '
        Me.Lb_PS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PS.AutoSize = True
        Me.Lb_PS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PS.ForeColor = System.Drawing.Color.White
        Me.Lb_PS.Location = New System.Drawing.Point(285, 98)
        Me.Lb_PS.Name = "Lb_PS"
        Me.Lb_PS.Size = New System.Drawing.Size(69, 19)
        Me.Lb_PS.TabIndex = 20
        Me.Lb_PS.Text = "Interval"
        '
        'Lb_PS_str
        '
        Me.Lb_PS_str.AutoSize = True
        Me.Lb_PS_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PS_str.ForeColor = System.Drawing.Color.White
        Me.Lb_PS_str.Location = New System.Drawing.Point(23, 98)
        Me.Lb_PS_str.Name = "Lb_PS_str"
        Me.Lb_PS_str.Size = New System.Drawing.Size(81, 19)
        Me.Lb_PS_str.TabIndex = 16
        Me.Lb_PS_str.Text = "Schedule:"
        '
        'Lb_PEBT
        '
        Me.Lb_PEBT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PEBT.AutoSize = True
        Me.Lb_PEBT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PEBT.ForeColor = System.Drawing.Color.White
        Me.Lb_PEBT.Location = New System.Drawing.Point(285, 79)
        Me.Lb_PEBT.Name = "Lb_PEBT"
        Me.Lb_PEBT.Size = New System.Drawing.Size(69, 19)
        Me.Lb_PEBT.TabIndex = 19
        Me.Lb_PEBT.Text = "Depth:"
        '
        'B_PlannedSched
        '
        Me.B_PlannedSched.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PlannedSched.ForeColor = System.Drawing.Color.Black
        Me.B_PlannedSched.Location = New System.Drawing.Point(413, 25)
        Me.B_PlannedSched.Name = "B_PlannedSched"
        Me.TableLayoutPanel3.SetRowSpan(Me.B_PlannedSched, 5)
        Me.B_PlannedSched.Size = New System.Drawing.Size(105, 45)
        Me.B_PlannedSched.TabIndex = 13
        Me.B_PlannedSched.Text = "USE"
        Me.B_PlannedSched.UseVisualStyleBackColor = True
        '
        'Lb_PBT
        '
        Me.Lb_PBT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PBT.AutoSize = True
        Me.Lb_PBT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PBT.ForeColor = System.Drawing.Color.White
        Me.Lb_PBT.Location = New System.Drawing.Point(285, 60)
        Me.Lb_PBT.Name = "Lb_PBT"
        Me.Lb_PBT.Size = New System.Drawing.Size(69, 19)
        Me.Lb_PBT.TabIndex = 18
        Me.Lb_PBT.Text = "BT Limit"
        '
        'Lb_PMEAD
        '
        Me.Lb_PMEAD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PMEAD.AutoSize = True
        Me.Lb_PMEAD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PMEAD.ForeColor = System.Drawing.Color.White
        Me.Lb_PMEAD.Location = New System.Drawing.Point(285, 41)
        Me.Lb_PMEAD.Name = "Lb_PMEAD"
        Me.Lb_PMEAD.Size = New System.Drawing.Size(69, 19)
        Me.Lb_PMEAD.TabIndex = 17
        Me.Lb_PMEAD.Text = "Depth:"
        '
        'Lb_PMD_str
        '
        Me.Lb_PMD_str.AutoSize = True
        Me.Lb_PMD_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PMD_str.ForeColor = System.Drawing.Color.White
        Me.Lb_PMD_str.Location = New System.Drawing.Point(23, 22)
        Me.Lb_PMD_str.Name = "Lb_PMD_str"
        Me.Lb_PMD_str.Size = New System.Drawing.Size(94, 19)
        Me.Lb_PMD_str.TabIndex = 7
        Me.Lb_PMD_str.Text = "Max Depth:"
        '
        'Lb_PMD
        '
        Me.Lb_PMD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PMD.AutoSize = True
        Me.Lb_PMD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PMD.ForeColor = System.Drawing.Color.White
        Me.Lb_PMD.Location = New System.Drawing.Point(285, 22)
        Me.Lb_PMD.Name = "Lb_PMD"
        Me.Lb_PMD.Size = New System.Drawing.Size(69, 19)
        Me.Lb_PMD.TabIndex = 16
        Me.Lb_PMD.Text = "Lb_PMD"
        '
        'Lb_PMEAD_str
        '
        Me.Lb_PMEAD_str.AutoSize = True
        Me.Lb_PMEAD_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PMEAD_str.ForeColor = System.Drawing.Color.White
        Me.Lb_PMEAD_str.Location = New System.Drawing.Point(23, 41)
        Me.Lb_PMEAD_str.Name = "Lb_PMEAD_str"
        Me.Lb_PMEAD_str.Size = New System.Drawing.Size(203, 19)
        Me.Lb_PMEAD_str.TabIndex = 13
        Me.Lb_PMEAD_str.Text = "Maximum Equivalent Air Depth:"
        '
        'Lb_PEBT_str
        '
        Me.Lb_PEBT_str.AutoSize = True
        Me.Lb_PEBT_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PEBT_str.ForeColor = System.Drawing.Color.White
        Me.Lb_PEBT_str.Location = New System.Drawing.Point(23, 79)
        Me.Lb_PEBT_str.Name = "Lb_PEBT_str"
        Me.Lb_PEBT_str.Size = New System.Drawing.Size(191, 19)
        Me.Lb_PEBT_str.TabIndex = 15
        Me.Lb_PEBT_str.Text = "Current Decompression Data"
        '
        'Lb_PBT_str
        '
        Me.Lb_PBT_str.AutoSize = True
        Me.Lb_PBT_str.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PBT_str.ForeColor = System.Drawing.Color.White
        Me.Lb_PBT_str.Location = New System.Drawing.Point(23, 60)
        Me.Lb_PBT_str.Name = "Lb_PBT_str"
        Me.Lb_PBT_str.Size = New System.Drawing.Size(106, 19)
        Me.Lb_PBT_str.TabIndex = 14
        Me.Lb_PBT_str.Text = "Bottom Time:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label22, 4)
        Me.Label22.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(178, 22)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Label22"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Lb_DecoTable, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(539, 22)
        Me.TableLayoutPanel4.TabIndex = 15
        '
        'Lb_DecoTable
        '
        Me.Lb_DecoTable.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_DecoTable.AutoSize = True
        Me.Lb_DecoTable.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_DecoTable.ForeColor = System.Drawing.Color.White
        Me.Lb_DecoTable.Location = New System.Drawing.Point(82, 0)
        Me.Lb_DecoTable.Name = "Lb_DecoTable"
        Me.Lb_DecoTable.Size = New System.Drawing.Size(95, 22)
        Me.Lb_DecoTable.TabIndex = 8
        Me.Lb_DecoTable.Text = "Deco Table"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 22)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "Custom "
        '
        'Frm3_StartDeco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(545, 540)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm3_StartDeco"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lb_CMD_str As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_CEBT As System.Windows.Forms.Label
    Friend WithEvents B_CurrentSched As System.Windows.Forms.Button
    Friend WithEvents Lb_CBT As System.Windows.Forms.Label
    Friend WithEvents Lb_CMEAD As System.Windows.Forms.Label
    Friend WithEvents Lb_CMD As System.Windows.Forms.Label
    Friend WithEvents Lb_CMEAD_str As System.Windows.Forms.Label
    Friend WithEvents Lb_CEBT_str As System.Windows.Forms.Label
    Friend WithEvents Lb_CBT_str As System.Windows.Forms.Label
    Friend WithEvents Lb_CS As System.Windows.Forms.Label
    Friend WithEvents Lb_CS_str As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_PS As System.Windows.Forms.Label
    Friend WithEvents Lb_PS_str As System.Windows.Forms.Label
    Friend WithEvents Lb_PEBT As System.Windows.Forms.Label
    Friend WithEvents B_PlannedSched As System.Windows.Forms.Button
    Friend WithEvents Lb_PBT As System.Windows.Forms.Label
    Friend WithEvents Lb_PMEAD As System.Windows.Forms.Label
    Friend WithEvents Lb_PMD_str As System.Windows.Forms.Label
    Friend WithEvents Lb_PMD As System.Windows.Forms.Label
    Friend WithEvents Lb_PMEAD_str As System.Windows.Forms.Label
    Friend WithEvents Lb_PEBT_str As System.Windows.Forms.Label
    Friend WithEvents Lb_PBT_str As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_DecoTable As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents B_CustomSched As System.Windows.Forms.Button
    Friend WithEvents Lb_xSched As System.Windows.Forms.Label
    Friend WithEvents Lb_xBT As System.Windows.Forms.Label
    Friend WithEvents Lb_xDepth_str As System.Windows.Forms.Label
    Friend WithEvents Lb_xDepth As System.Windows.Forms.Label
    Friend WithEvents Lb_xBT_str As System.Windows.Forms.Label
    Friend WithEvents Lb_xSched_str As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents B_BT_Minus As System.Windows.Forms.Button
    Friend WithEvents B_Depth_Minus As System.Windows.Forms.Button
    Friend WithEvents B_BT_Plus As System.Windows.Forms.Button
    Friend WithEvents B_Depth_Plus As System.Windows.Forms.Button
End Class
