<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_DataPage
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Pl_SDA = New System.Windows.Forms.Panel()
        Me.B_DisplaySDADevices = New System.Windows.Forms.Button()
        Me.Pl_Temp = New System.Windows.Forms.Panel()
        Me.B_InactiveTemp = New System.Windows.Forms.Button()
        Me.Lb_NoDevices1 = New System.Windows.Forms.Label()
        Me.TLP_Titles1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_NameTitle1 = New System.Windows.Forms.Label()
        Me.Lb_AddressTitle1 = New System.Windows.Forms.Label()
        Me.B_DisplayTempDevices = New System.Windows.Forms.Button()
        Me.Pl_Depth = New System.Windows.Forms.Panel()
        Me.B_InactiveDepth = New System.Windows.Forms.Button()
        Me.Lb_NoDevices0 = New System.Windows.Forms.Label()
        Me.Tlp_Titles0 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_NameTitle0 = New System.Windows.Forms.Label()
        Me.Lb_AddressTitle0 = New System.Windows.Forms.Label()
        Me.B_DisplayDepthDevices = New System.Windows.Forms.Button()
        Me.Lb_PageStr = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.CB_SCREEN = New System.Windows.Forms.ComboBox()
        Me.Lbl_Screen = New System.Windows.Forms.Label()
        Me.B_Popup = New System.Windows.Forms.Button()
        Me.B_AddPAge = New System.Windows.Forms.Button()
        Me.B_PageRight = New System.Windows.Forms.Button()
        Me.Lb_TotalPages = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_DelPage = New System.Windows.Forms.Button()
        Me.Lb_CurrentPage = New System.Windows.Forms.Label()
        Me.B_PageLeft = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pl_DisplayColor = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_Edit = New System.Windows.Forms.Button()
        Me.B_SaveDataChart = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Pl_Temp.SuspendLayout()
        Me.TLP_Titles1.SuspendLayout()
        Me.Pl_Depth.SuspendLayout()
        Me.Tlp_Titles0.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Pl_SDA)
        Me.Panel2.Controls.Add(Me.B_DisplaySDADevices)
        Me.Panel2.Controls.Add(Me.Pl_Temp)
        Me.Panel2.Controls.Add(Me.B_DisplayTempDevices)
        Me.Panel2.Controls.Add(Me.Pl_Depth)
        Me.Panel2.Controls.Add(Me.B_DisplayDepthDevices)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = My.Resources.UC_DataPage_Designer_vb_1
        Me.Panel2.Size = New System.Drawing.Size(200, 593)
        Me.Panel2.TabIndex = 1
        '
        'Pl_SDA
        '
        Me.Pl_SDA.AutoSize = True
        Me.Pl_SDA.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pl_SDA.Location = New System.Drawing.Point(0, 305)
        Me.Pl_SDA.MinimumSize = New System.Drawing.Size(0, 10)
        Me.Pl_SDA.Name = My.Resources.UC_DataPage_Designer_vb_2
        Me.Pl_SDA.Size = New System.Drawing.Size(196, 10)
        Me.Pl_SDA.TabIndex = 5
        '
        'B_DisplaySDADevices
        '
        Me.B_DisplaySDADevices.BackColor = System.Drawing.Color.LightGray
        Me.B_DisplaySDADevices.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_DisplaySDADevices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DisplaySDADevices.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_3, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DisplaySDADevices.ForeColor = System.Drawing.Color.Black
        Me.B_DisplaySDADevices.Location = New System.Drawing.Point(0, 268)
        Me.B_DisplaySDADevices.Name = My.Resources.UC_DataPage_Designer_vb_4
        Me.B_DisplaySDADevices.Size = New System.Drawing.Size(196, 37)
        Me.B_DisplaySDADevices.TabIndex = 4
        Me.B_DisplaySDADevices.Text = My.Resources.UC_DataPage_Designer_vb_5
        Me.B_DisplaySDADevices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_DisplaySDADevices.UseVisualStyleBackColor = False
        '
        'Pl_Temp
        '
        Me.Pl_Temp.AutoSize = True
        Me.Pl_Temp.Controls.Add(Me.B_InactiveTemp)
        Me.Pl_Temp.Controls.Add(Me.Lb_NoDevices1)
        Me.Pl_Temp.Controls.Add(Me.TLP_Titles1)
        Me.Pl_Temp.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pl_Temp.Location = New System.Drawing.Point(0, 171)
        Me.Pl_Temp.Name = My.Resources.UC_DataPage_Designer_vb_6
        Me.Pl_Temp.Size = New System.Drawing.Size(196, 97)
        Me.Pl_Temp.TabIndex = 3
        '
        'B_InactiveTemp
        '
        Me.B_InactiveTemp.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_InactiveTemp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_InactiveTemp.Location = New System.Drawing.Point(0, 74)
        Me.B_InactiveTemp.Name = My.Resources.UC_DataPage_Designer_vb_7
        Me.B_InactiveTemp.Size = New System.Drawing.Size(196, 23)
        Me.B_InactiveTemp.TabIndex = 18
        Me.B_InactiveTemp.Text = My.Resources.UC_DataPage_Designer_vb_8
        Me.B_InactiveTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_InactiveTemp.UseVisualStyleBackColor = True
        '
        'Lb_NoDevices1
        '
        Me.Lb_NoDevices1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_NoDevices1.Location = New System.Drawing.Point(0, 24)
        Me.Lb_NoDevices1.Name = My.Resources.UC_DataPage_Designer_vb_9
        Me.Lb_NoDevices1.Size = New System.Drawing.Size(196, 50)
        Me.Lb_NoDevices1.TabIndex = 3
        Me.Lb_NoDevices1.Text = My.Resources.UC_DataPage_Designer_vb_10
        Me.Lb_NoDevices1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TLP_Titles1
        '
        Me.TLP_Titles1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TLP_Titles1.ColumnCount = 3
        Me.TLP_Titles1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.TLP_Titles1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.TLP_Titles1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TLP_Titles1.Controls.Add(Me.Lb_NameTitle1, 0, 0)
        Me.TLP_Titles1.Controls.Add(Me.Lb_AddressTitle1, 1, 0)
        Me.TLP_Titles1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TLP_Titles1.Location = New System.Drawing.Point(0, 0)
        Me.TLP_Titles1.Name = My.Resources.UC_DataPage_Designer_vb_11
        Me.TLP_Titles1.RowCount = 1
        Me.TLP_Titles1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLP_Titles1.Size = New System.Drawing.Size(196, 24)
        Me.TLP_Titles1.TabIndex = 19
        '
        'Lb_NameTitle1
        '
        Me.Lb_NameTitle1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_NameTitle1.AutoSize = True
        Me.Lb_NameTitle1.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_12, 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_NameTitle1.Location = New System.Drawing.Point(18, 5)
        Me.Lb_NameTitle1.Name = My.Resources.UC_DataPage_Designer_vb_13
        Me.Lb_NameTitle1.Size = New System.Drawing.Size(38, 14)
        Me.Lb_NameTitle1.TabIndex = 3
        Me.Lb_NameTitle1.Text = My.Resources.UC_DataPage_Designer_vb_14
        '
        'Lb_AddressTitle1
        '
        Me.Lb_AddressTitle1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_AddressTitle1.AutoSize = True
        Me.Lb_AddressTitle1.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_15, 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_AddressTitle1.Location = New System.Drawing.Point(82, 5)
        Me.Lb_AddressTitle1.Name = My.Resources.UC_DataPage_Designer_vb_16
        Me.Lb_AddressTitle1.Size = New System.Drawing.Size(56, 14)
        Me.Lb_AddressTitle1.TabIndex = 4
        Me.Lb_AddressTitle1.Text = My.Resources.UC_DataPage_Designer_vb_17
        '
        'B_DisplayTempDevices
        '
        Me.B_DisplayTempDevices.BackColor = System.Drawing.Color.LightGray
        Me.B_DisplayTempDevices.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_DisplayTempDevices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DisplayTempDevices.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_18, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DisplayTempDevices.ForeColor = System.Drawing.Color.Black
        Me.B_DisplayTempDevices.Location = New System.Drawing.Point(0, 134)
        Me.B_DisplayTempDevices.Name = My.Resources.UC_DataPage_Designer_vb_19
        Me.B_DisplayTempDevices.Size = New System.Drawing.Size(196, 37)
        Me.B_DisplayTempDevices.TabIndex = 2
        Me.B_DisplayTempDevices.Text = My.Resources.UC_DataPage_Designer_vb_20
        Me.B_DisplayTempDevices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_DisplayTempDevices.UseVisualStyleBackColor = False
        '
        'Pl_Depth
        '
        Me.Pl_Depth.AutoSize = True
        Me.Pl_Depth.Controls.Add(Me.B_InactiveDepth)
        Me.Pl_Depth.Controls.Add(Me.Lb_NoDevices0)
        Me.Pl_Depth.Controls.Add(Me.Tlp_Titles0)
        Me.Pl_Depth.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pl_Depth.Location = New System.Drawing.Point(0, 37)
        Me.Pl_Depth.Name = My.Resources.UC_DataPage_Designer_vb_21
        Me.Pl_Depth.Size = New System.Drawing.Size(196, 97)
        Me.Pl_Depth.TabIndex = 1
        '
        'B_InactiveDepth
        '
        Me.B_InactiveDepth.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_InactiveDepth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_InactiveDepth.Location = New System.Drawing.Point(0, 74)
        Me.B_InactiveDepth.Name = My.Resources.UC_DataPage_Designer_vb_22
        Me.B_InactiveDepth.Size = New System.Drawing.Size(196, 23)
        Me.B_InactiveDepth.TabIndex = 2
        Me.B_InactiveDepth.Text = My.Resources.UC_DataPage_Designer_vb_23
        Me.B_InactiveDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_InactiveDepth.UseVisualStyleBackColor = True
        '
        'Lb_NoDevices0
        '
        Me.Lb_NoDevices0.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_NoDevices0.Location = New System.Drawing.Point(0, 24)
        Me.Lb_NoDevices0.Name = My.Resources.UC_DataPage_Designer_vb_24
        Me.Lb_NoDevices0.Size = New System.Drawing.Size(196, 50)
        Me.Lb_NoDevices0.TabIndex = 2
        Me.Lb_NoDevices0.Text = My.Resources.UC_DataPage_Designer_vb_25
        Me.Lb_NoDevices0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tlp_Titles0
        '
        Me.Tlp_Titles0.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Tlp_Titles0.ColumnCount = 3
        Me.Tlp_Titles0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.Tlp_Titles0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Tlp_Titles0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.Tlp_Titles0.Controls.Add(Me.Lb_NameTitle0, 0, 0)
        Me.Tlp_Titles0.Controls.Add(Me.Lb_AddressTitle0, 1, 0)
        Me.Tlp_Titles0.Dock = System.Windows.Forms.DockStyle.Top
        Me.Tlp_Titles0.Location = New System.Drawing.Point(0, 0)
        Me.Tlp_Titles0.Name = My.Resources.UC_DataPage_Designer_vb_26
        Me.Tlp_Titles0.RowCount = 1
        Me.Tlp_Titles0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Titles0.Size = New System.Drawing.Size(196, 24)
        Me.Tlp_Titles0.TabIndex = 2
        '
        'Lb_NameTitle0
        '
        Me.Lb_NameTitle0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_NameTitle0.AutoSize = True
        Me.Lb_NameTitle0.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_27, 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_NameTitle0.Location = New System.Drawing.Point(18, 5)
        Me.Lb_NameTitle0.Name = My.Resources.UC_DataPage_Designer_vb_28
        Me.Lb_NameTitle0.Size = New System.Drawing.Size(38, 14)
        Me.Lb_NameTitle0.TabIndex = 3
        Me.Lb_NameTitle0.Text = My.Resources.UC_DataPage_Designer_vb_29
        '
        'Lb_AddressTitle0
        '
        Me.Lb_AddressTitle0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_AddressTitle0.AutoSize = True
        Me.Lb_AddressTitle0.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_30, 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_AddressTitle0.Location = New System.Drawing.Point(84, 5)
        Me.Lb_AddressTitle0.Name = My.Resources.UC_DataPage_Designer_vb_31
        Me.Lb_AddressTitle0.Size = New System.Drawing.Size(56, 14)
        Me.Lb_AddressTitle0.TabIndex = 4
        Me.Lb_AddressTitle0.Text = My.Resources.UC_DataPage_Designer_vb_32
        '
        'B_DisplayDepthDevices
        '
        Me.B_DisplayDepthDevices.BackColor = System.Drawing.Color.LightGray
        Me.B_DisplayDepthDevices.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_DisplayDepthDevices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DisplayDepthDevices.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_33, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DisplayDepthDevices.ForeColor = System.Drawing.Color.Black
        Me.B_DisplayDepthDevices.Location = New System.Drawing.Point(0, 0)
        Me.B_DisplayDepthDevices.Name = My.Resources.UC_DataPage_Designer_vb_34
        Me.B_DisplayDepthDevices.Size = New System.Drawing.Size(196, 37)
        Me.B_DisplayDepthDevices.TabIndex = 0
        Me.B_DisplayDepthDevices.Text = My.Resources.UC_DataPage_Designer_vb_35
        Me.B_DisplayDepthDevices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_DisplayDepthDevices.UseVisualStyleBackColor = False
        '
        'Lb_PageStr
        '
        Me.Lb_PageStr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_PageStr.AutoSize = True
        Me.Lb_PageStr.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_36, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_PageStr.Location = New System.Drawing.Point(213, 43)
        Me.Lb_PageStr.Name = My.Resources.UC_DataPage_Designer_vb_37
        Me.Lb_PageStr.Size = New System.Drawing.Size(48, 19)
        Me.Lb_PageStr.TabIndex = 3
        Me.Lb_PageStr.Text = My.Resources.UC_DataPage_Designer_vb_38
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.B_AddPAge, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.B_PageRight, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_TotalPages, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.B_DelPage, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_CurrentPage, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_PageStr, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.B_PageLeft, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = My.Resources.UC_DataPage_Designer_vb_39
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(542, 74)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox1.Location = New System.Drawing.Point(380, 3)
        Me.GroupBox1.Name = My.Resources.UC_DataPage_Designer_vb_61
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(159, 68)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.Controls.Add(Me.CB_SCREEN, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Lbl_Screen, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.B_Popup, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel4.Name = My.Resources.UC_DataPage_Designer_vb_62
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(153, 48)
        Me.TableLayoutPanel4.TabIndex = 56
        '
        'CB_SCREEN
        '
        Me.CB_SCREEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_SCREEN.ForeColor = System.Drawing.Color.Black
        Me.CB_SCREEN.FormattingEnabled = True
        Me.CB_SCREEN.Location = New System.Drawing.Point(3, 22)
        Me.CB_SCREEN.Name = My.Resources.UC_DataPage_Designer_vb_63
        Me.CB_SCREEN.Size = New System.Drawing.Size(100, 23)
        Me.CB_SCREEN.TabIndex = 55
        '
        'Lbl_Screen
        '
        Me.Lbl_Screen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lbl_Screen.AutoSize = True
        Me.Lbl_Screen.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_64, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Screen.ForeColor = System.Drawing.Color.White
        Me.Lbl_Screen.Location = New System.Drawing.Point(15, 0)
        Me.Lbl_Screen.Name = My.Resources.UC_DataPage_Designer_vb_65
        Me.Lbl_Screen.Size = New System.Drawing.Size(76, 19)
        Me.Lbl_Screen.TabIndex = 53
        Me.Lbl_Screen.Text = My.Resources.UC_DataPage_Designer_vb_66
        '
        'B_Popup
        '
        Me.B_Popup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_Popup.AutoSize = True
        Me.B_Popup.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_Popup.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_67, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Popup.ForeColor = System.Drawing.Color.Black
        Me.B_Popup.Location = New System.Drawing.Point(109, 11)
        Me.B_Popup.Name = My.Resources.UC_DataPage_Designer_vb_68
        Me.TableLayoutPanel4.SetRowSpan(Me.B_Popup, 2)
        Me.B_Popup.Size = New System.Drawing.Size(59, 26)
        Me.B_Popup.TabIndex = 0
        Me.B_Popup.Text = My.Resources.UC_DataPage_Designer_vb_69
        Me.B_Popup.UseVisualStyleBackColor = True
        '
        'B_AddPAge
        '
        Me.B_AddPAge.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_AddPAge.AutoSize = True
        Me.B_AddPAge.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.SetColumnSpan(Me.B_AddPAge, 3)
        Me.B_AddPAge.ForeColor = System.Drawing.Color.Black
        Me.B_AddPAge.Location = New System.Drawing.Point(297, 3)
        Me.B_AddPAge.Name = My.Resources.UC_DataPage_Designer_vb_75
        Me.B_AddPAge.Size = New System.Drawing.Size(71, 25)
        Me.B_AddPAge.TabIndex = 3
        Me.B_AddPAge.Text = My.Resources.UC_DataPage_Designer_vb_76
        Me.B_AddPAge.UseVisualStyleBackColor = True
        '
        'B_PageRight
        '
        Me.B_PageRight.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_PageRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.B_PageRight.Enabled = False
        Me.B_PageRight.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_77, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PageRight.ForeColor = System.Drawing.Color.Black
        Me.B_PageRight.Location = New System.Drawing.Point(334, 37)
        Me.B_PageRight.Name = My.Resources.UC_DataPage_Designer_vb_78
        Me.B_PageRight.Size = New System.Drawing.Size(40, 30)
        Me.B_PageRight.TabIndex = 7
        Me.B_PageRight.Text = My.Resources.UC_DataPage_Designer_vb_79
        Me.B_PageRight.UseVisualStyleBackColor = True
        '
        'Lb_TotalPages
        '
        Me.Lb_TotalPages.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_TotalPages.AutoSize = True
        Me.Lb_TotalPages.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_72, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_TotalPages.Location = New System.Drawing.Point(310, 43)
        Me.Lb_TotalPages.Name = My.Resources.UC_DataPage_Designer_vb_73
        Me.Lb_TotalPages.Size = New System.Drawing.Size(18, 19)
        Me.Lb_TotalPages.TabIndex = 4
        Me.Lb_TotalPages.Text = My.Resources.UC_DataPage_Designer_vb_74
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_40, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(291, 43)
        Me.Label3.Name = My.Resources.UC_DataPage_Designer_vb_41
        Me.Label3.Size = New System.Drawing.Size(13, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = My.Resources.UC_DataPage_Designer_vb_42
        '
        'B_DelPage
        '
        Me.B_DelPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_DelPage.AutoSize = True
        Me.B_DelPage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.SetColumnSpan(Me.B_DelPage, 3)
        Me.B_DelPage.Enabled = False
        Me.B_DelPage.ForeColor = System.Drawing.Color.Black
        Me.B_DelPage.Location = New System.Drawing.Point(183, 3)
        Me.B_DelPage.Name = My.Resources.UC_DataPage_Designer_vb_43
        Me.B_DelPage.Size = New System.Drawing.Size(85, 25)
        Me.B_DelPage.TabIndex = 4
        Me.B_DelPage.Text = My.Resources.UC_DataPage_Designer_vb_44
        Me.B_DelPage.UseVisualStyleBackColor = True
        '
        'Lb_CurrentPage
        '
        Me.Lb_CurrentPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_CurrentPage.AutoSize = True
        Me.Lb_CurrentPage.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_45, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CurrentPage.Location = New System.Drawing.Point(267, 43)
        Me.Lb_CurrentPage.Name = My.Resources.UC_DataPage_Designer_vb_46
        Me.Lb_CurrentPage.Size = New System.Drawing.Size(18, 19)
        Me.Lb_CurrentPage.TabIndex = 6
        Me.Lb_CurrentPage.Text = My.Resources.UC_DataPage_Designer_vb_47
        '
        'B_PageLeft
        '
        Me.B_PageLeft.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_PageLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.B_PageLeft.Enabled = False
        Me.B_PageLeft.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_48, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PageLeft.ForeColor = System.Drawing.Color.Black
        Me.B_PageLeft.Location = New System.Drawing.Point(167, 37)
        Me.B_PageLeft.Name = My.Resources.UC_DataPage_Designer_vb_49
        Me.B_PageLeft.Size = New System.Drawing.Size(40, 30)
        Me.B_PageLeft.TabIndex = 3
        Me.B_PageLeft.Text = My.Resources.UC_DataPage_Designer_vb_50
        Me.B_PageLeft.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(200, 517)
        Me.Panel1.Name = My.Resources.UC_DataPage_Designer_vb_51
        Me.Panel1.Size = New System.Drawing.Size(544, 76)
        Me.Panel1.TabIndex = 5
        '
        'Pl_DisplayColor
        '
        Me.Pl_DisplayColor.AutoScroll = True
        Me.Pl_DisplayColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pl_DisplayColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pl_DisplayColor.Location = New System.Drawing.Point(3, 3)
        Me.Pl_DisplayColor.Name = My.Resources.UC_DataPage_Designer_vb_52
        Me.Pl_DisplayColor.Size = New System.Drawing.Size(469, 104)
        Me.Pl_DisplayColor.TabIndex = 6
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Pl_DisplayColor, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(200, 0)
        Me.TableLayoutPanel2.Name = My.Resources.UC_DataPage_Designer_vb_53
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(544, 110)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.B_Edit, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.B_SaveDataChart, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(478, 3)
        Me.TableLayoutPanel3.Name = My.Resources.UC_DataPage_Designer_vb_54
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(63, 104)
        Me.TableLayoutPanel3.TabIndex = 36
        '
        'B_Edit
        '
        Me.B_Edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_Edit.AutoSize = True
        Me.B_Edit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_Edit.BackColor = System.Drawing.Color.Transparent
        Me.B_Edit.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_55, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Edit.ForeColor = System.Drawing.Color.Black
        Me.B_Edit.Location = New System.Drawing.Point(3, 3)
        Me.B_Edit.Name = My.Resources.UC_DataPage_Designer_vb_56
        Me.B_Edit.Size = New System.Drawing.Size(57, 46)
        Me.B_Edit.TabIndex = 35
        Me.B_Edit.Text = My.Resources.UC_DataPage_Designer_vb_57
        Me.B_Edit.UseVisualStyleBackColor = False
        '
        'B_SaveDataChart
        '
        Me.B_SaveDataChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_SaveDataChart.AutoSize = True
        Me.B_SaveDataChart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_SaveDataChart.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_58, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SaveDataChart.ForeColor = System.Drawing.Color.Black
        Me.B_SaveDataChart.Location = New System.Drawing.Point(3, 55)
        Me.B_SaveDataChart.Name = My.Resources.UC_DataPage_Designer_vb_59
        Me.B_SaveDataChart.Size = New System.Drawing.Size(57, 46)
        Me.B_SaveDataChart.TabIndex = 34
        Me.B_SaveDataChart.Text = My.Resources.UC_DataPage_Designer_vb_60
        Me.B_SaveDataChart.UseVisualStyleBackColor = True
        '
        'UC_DataPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font(My.Resources.UC_DataPage_Designer_vb_70, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = My.Resources.UC_DataPage_Designer_vb_71
        Me.Size = New System.Drawing.Size(744, 593)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Pl_Temp.ResumeLayout(False)
        Me.TLP_Titles1.ResumeLayout(False)
        Me.TLP_Titles1.PerformLayout()
        Me.Pl_Depth.ResumeLayout(False)
        Me.Tlp_Titles0.ResumeLayout(False)
        Me.Tlp_Titles0.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents B_DisplayDepthDevices As System.Windows.Forms.Button
    Friend WithEvents Pl_SDA As System.Windows.Forms.Panel
    Friend WithEvents B_DisplaySDADevices As System.Windows.Forms.Button
    Friend WithEvents Pl_Temp As System.Windows.Forms.Panel
    Friend WithEvents B_DisplayTempDevices As System.Windows.Forms.Button
    Friend WithEvents Pl_Depth As System.Windows.Forms.Panel
    Friend WithEvents B_InactiveDepth As System.Windows.Forms.Button
    Friend WithEvents B_InactiveTemp As System.Windows.Forms.Button
    Friend WithEvents Tlp_Titles0 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_NameTitle0 As System.Windows.Forms.Label
    Friend WithEvents Lb_AddressTitle0 As System.Windows.Forms.Label
    Friend WithEvents TLP_Titles1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_NameTitle1 As System.Windows.Forms.Label
    Friend WithEvents Lb_AddressTitle1 As System.Windows.Forms.Label
    Friend WithEvents Lb_NoDevices1 As System.Windows.Forms.Label
    Friend WithEvents Lb_NoDevices0 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lb_TotalPages As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lb_CurrentPage As System.Windows.Forms.Label
    Friend WithEvents Lb_PageStr As System.Windows.Forms.Label
    Friend WithEvents B_PageLeft As System.Windows.Forms.Button
    Friend WithEvents B_PageRight As System.Windows.Forms.Button
    Friend WithEvents B_AddPAge As System.Windows.Forms.Button
    Friend WithEvents B_DelPage As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Pl_DisplayColor As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents B_Edit As System.Windows.Forms.Button
    Friend WithEvents B_SaveDataChart As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CB_SCREEN As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Screen As System.Windows.Forms.Label
    Friend WithEvents B_Popup As System.Windows.Forms.Button

End Class
