<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm0_ProjectSelection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm0_ProjectSelection))
        Me.OpenFileDialogProjectFolder = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.B_SetAsDefault = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ListViewProjects = New System.Windows.Forms.ListView()
        Me.ColumnHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBoxProjectName = New System.Windows.Forms.TextBox()
        Me.B_MoveToDefault = New System.Windows.Forms.Button()
        Me.LabelSelect = New System.Windows.Forms.Label()
        Me.ButtonCreateNewProject = New System.Windows.Forms.Button()
        Me.LabelFolder = New System.Windows.Forms.Label()
        Me.ButtonDeleteProject = New System.Windows.Forms.Button()
        Me.TextBoxProjectFolder = New System.Windows.Forms.TextBox()
        Me.ButtonExportProject = New System.Windows.Forms.Button()
        Me.ButtonProjectFolder = New System.Windows.Forms.Button()
        Me.ButtonLoadProject = New System.Windows.Forms.Button()
        Me.LabelCreate = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.B_DataOnly = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_CamMinus = New System.Windows.Forms.Button()
        Me.LabelAmount = New System.Windows.Forms.Label()
        Me.NUD_Cams = New System.Windows.Forms.NumericUpDown()
        Me.B_CamPlus = New System.Windows.Forms.Button()
        Me.ButtonHD = New System.Windows.Forms.Button()
        Me.ButtonSD = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.B_Touch = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NUD_Cams, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialogProjectFolder
        '
        Me.OpenFileDialogProjectFolder.FileName = "OpenFileDialog1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.B_SetAsDefault)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.ListViewProjects)
        Me.GroupBox1.Controls.Add(Me.TextBoxProjectName)
        Me.GroupBox1.Controls.Add(Me.B_MoveToDefault)
        Me.GroupBox1.Controls.Add(Me.LabelSelect)
        Me.GroupBox1.Controls.Add(Me.ButtonCreateNewProject)
        Me.GroupBox1.Controls.Add(Me.LabelFolder)
        Me.GroupBox1.Controls.Add(Me.ButtonDeleteProject)
        Me.GroupBox1.Controls.Add(Me.TextBoxProjectFolder)
        Me.GroupBox1.Controls.Add(Me.ButtonExportProject)
        Me.GroupBox1.Controls.Add(Me.ButtonProjectFolder)
        Me.GroupBox1.Controls.Add(Me.ButtonLoadProject)
        Me.GroupBox1.Controls.Add(Me.LabelCreate)
        Me.GroupBox1.Font = New System.Drawing.Font("Bahnschrift", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(630, 319)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PROJECT SELECTION"
        '
        'B_SetAsDefault
        '
        Me.B_SetAsDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SetAsDefault.ForeColor = System.Drawing.Color.Black
        Me.B_SetAsDefault.Location = New System.Drawing.Point(300, 64)
        Me.B_SetAsDefault.Name = "B_SetAsDefault"
        Me.B_SetAsDefault.Size = New System.Drawing.Size(210, 30)
        Me.B_SetAsDefault.TabIndex = 98
        Me.B_SetAsDefault.Text = "Set as Default Folder"
        Me.B_SetAsDefault.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(515, 68)
        Me.ProgressBar1.Maximum = 101
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(110, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 97
        Me.ProgressBar1.Visible = False
        '
        'ListViewProjects
        '
        Me.ListViewProjects.AllowColumnReorder = True
        Me.ListViewProjects.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewProjects.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderName, Me.ColumnHeaderDate, Me.ColumnHeaderSize})
        Me.ListViewProjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewProjects.ForeColor = System.Drawing.Color.Black
        Me.ListViewProjects.FullRowSelect = True
        Me.ListViewProjects.HideSelection = False
        Me.ListViewProjects.Location = New System.Drawing.Point(88, 108)
        Me.ListViewProjects.Margin = New System.Windows.Forms.Padding(2)
        Me.ListViewProjects.MultiSelect = False
        Me.ListViewProjects.Name = "ListViewProjects"
        Me.ListViewProjects.Size = New System.Drawing.Size(420, 153)
        Me.ListViewProjects.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewProjects.TabIndex = 4
        Me.ListViewProjects.UseCompatibleStateImageBehavior = False
        Me.ListViewProjects.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderName
        '
        Me.ColumnHeaderName.Text = "Project Name"
        Me.ColumnHeaderName.Width = 215
        '
        'ColumnHeaderDate
        '
        Me.ColumnHeaderDate.Text = "Last Change"
        Me.ColumnHeaderDate.Width = 95
        '
        'ColumnHeaderSize
        '
        Me.ColumnHeaderSize.Text = "Size"
        Me.ColumnHeaderSize.Width = 90
        '
        'TextBoxProjectName
        '
        Me.TextBoxProjectName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxProjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProjectName.ForeColor = System.Drawing.Color.Black
        Me.TextBoxProjectName.Location = New System.Drawing.Point(88, 278)
        Me.TextBoxProjectName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxProjectName.Name = "TextBoxProjectName"
        Me.TextBoxProjectName.Size = New System.Drawing.Size(420, 26)
        Me.TextBoxProjectName.TabIndex = 5
        '
        'B_MoveToDefault
        '
        Me.B_MoveToDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_MoveToDefault.ForeColor = System.Drawing.Color.Black
        Me.B_MoveToDefault.Location = New System.Drawing.Point(87, 64)
        Me.B_MoveToDefault.Name = "B_MoveToDefault"
        Me.B_MoveToDefault.Size = New System.Drawing.Size(210, 30)
        Me.B_MoveToDefault.TabIndex = 3
        Me.B_MoveToDefault.Text = "Move to Default Folder"
        Me.B_MoveToDefault.UseVisualStyleBackColor = True
        '
        'LabelSelect
        '
        Me.LabelSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelect.ForeColor = System.Drawing.Color.White
        Me.LabelSelect.Location = New System.Drawing.Point(5, 108)
        Me.LabelSelect.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelSelect.Name = "LabelSelect"
        Me.LabelSelect.Size = New System.Drawing.Size(85, 47)
        Me.LabelSelect.TabIndex = 2
        Me.LabelSelect.Text = "Project:"
        '
        'ButtonCreateNewProject
        '
        Me.ButtonCreateNewProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreateNewProject.Enabled = False
        Me.ButtonCreateNewProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCreateNewProject.ForeColor = System.Drawing.Color.Black
        Me.ButtonCreateNewProject.Location = New System.Drawing.Point(518, 276)
        Me.ButtonCreateNewProject.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonCreateNewProject.Name = "ButtonCreateNewProject"
        Me.ButtonCreateNewProject.Size = New System.Drawing.Size(108, 30)
        Me.ButtonCreateNewProject.TabIndex = 9
        Me.ButtonCreateNewProject.Text = "Create"
        Me.ButtonCreateNewProject.UseVisualStyleBackColor = True
        '
        'LabelFolder
        '
        Me.LabelFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFolder.ForeColor = System.Drawing.Color.White
        Me.LabelFolder.Location = New System.Drawing.Point(5, 27)
        Me.LabelFolder.Name = "LabelFolder"
        Me.LabelFolder.Size = New System.Drawing.Size(85, 44)
        Me.LabelFolder.TabIndex = 4
        Me.LabelFolder.Text = "Folder:"
        '
        'ButtonDeleteProject
        '
        Me.ButtonDeleteProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteProject.Enabled = False
        Me.ButtonDeleteProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteProject.ForeColor = System.Drawing.Color.Black
        Me.ButtonDeleteProject.Location = New System.Drawing.Point(518, 231)
        Me.ButtonDeleteProject.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonDeleteProject.Name = "ButtonDeleteProject"
        Me.ButtonDeleteProject.Size = New System.Drawing.Size(108, 30)
        Me.ButtonDeleteProject.TabIndex = 8
        Me.ButtonDeleteProject.Text = "Delete"
        Me.ButtonDeleteProject.UseVisualStyleBackColor = True
        '
        'TextBoxProjectFolder
        '
        Me.TextBoxProjectFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxProjectFolder.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.TextBoxProjectFolder.Enabled = False
        Me.TextBoxProjectFolder.Font = New System.Drawing.Font("Noto Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProjectFolder.ForeColor = System.Drawing.Color.Black
        Me.TextBoxProjectFolder.Location = New System.Drawing.Point(88, 32)
        Me.TextBoxProjectFolder.Name = "TextBoxProjectFolder"
        Me.TextBoxProjectFolder.Size = New System.Drawing.Size(420, 26)
        Me.TextBoxProjectFolder.TabIndex = 1
        '
        'ButtonExportProject
        '
        Me.ButtonExportProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonExportProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExportProject.ForeColor = System.Drawing.Color.Black
        Me.ButtonExportProject.Location = New System.Drawing.Point(517, 197)
        Me.ButtonExportProject.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonExportProject.Name = "ButtonExportProject"
        Me.ButtonExportProject.Size = New System.Drawing.Size(108, 30)
        Me.ButtonExportProject.TabIndex = 7
        Me.ButtonExportProject.Text = "Export"
        Me.ButtonExportProject.UseVisualStyleBackColor = True
        '
        'ButtonProjectFolder
        '
        Me.ButtonProjectFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonProjectFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonProjectFolder.ForeColor = System.Drawing.Color.Black
        Me.ButtonProjectFolder.Location = New System.Drawing.Point(517, 19)
        Me.ButtonProjectFolder.Name = "ButtonProjectFolder"
        Me.ButtonProjectFolder.Size = New System.Drawing.Size(108, 46)
        Me.ButtonProjectFolder.TabIndex = 2
        Me.ButtonProjectFolder.Text = "Change"
        Me.ButtonProjectFolder.UseVisualStyleBackColor = True
        '
        'ButtonLoadProject
        '
        Me.ButtonLoadProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLoadProject.Enabled = False
        Me.ButtonLoadProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLoadProject.ForeColor = System.Drawing.Color.Black
        Me.ButtonLoadProject.Location = New System.Drawing.Point(518, 108)
        Me.ButtonLoadProject.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonLoadProject.Name = "ButtonLoadProject"
        Me.ButtonLoadProject.Size = New System.Drawing.Size(108, 30)
        Me.ButtonLoadProject.TabIndex = 6
        Me.ButtonLoadProject.Text = "Load"
        Me.ButtonLoadProject.UseVisualStyleBackColor = True
        '
        'LabelCreate
        '
        Me.LabelCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCreate.ForeColor = System.Drawing.Color.White
        Me.LabelCreate.Location = New System.Drawing.Point(5, 269)
        Me.LabelCreate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCreate.Name = "LabelCreate"
        Me.LabelCreate.Size = New System.Drawing.Size(85, 48)
        Me.LabelCreate.TabIndex = 9
        Me.LabelCreate.Text = "Create:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(5, 330)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(508, 139)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "System Type:"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.B_DataOnly)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.ButtonHD)
        Me.Panel5.Controls.Add(Me.ButtonSD)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 25)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(502, 111)
        Me.Panel5.TabIndex = 11
        '
        'B_DataOnly
        '
        Me.B_DataOnly.Dock = System.Windows.Forms.DockStyle.Left
        Me.B_DataOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DataOnly.ForeColor = System.Drawing.Color.Black
        Me.B_DataOnly.Location = New System.Drawing.Point(155, 5)
        Me.B_DataOnly.Name = "B_DataOnly"
        Me.B_DataOnly.Size = New System.Drawing.Size(90, 101)
        Me.B_DataOnly.TabIndex = 15
        Me.B_DataOnly.Text = "Data Only"
        Me.B_DataOnly.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.B_CamMinus)
        Me.Panel3.Controls.Add(Me.LabelAmount)
        Me.Panel3.Controls.Add(Me.NUD_Cams)
        Me.Panel3.Controls.Add(Me.B_CamPlus)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(251, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(246, 101)
        Me.Panel3.TabIndex = 14
        '
        'B_CamMinus
        '
        Me.B_CamMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CamMinus.ForeColor = System.Drawing.Color.Black
        Me.B_CamMinus.Location = New System.Drawing.Point(171, 34)
        Me.B_CamMinus.Name = "B_CamMinus"
        Me.B_CamMinus.Size = New System.Drawing.Size(72, 62)
        Me.B_CamMinus.TabIndex = 17
        Me.B_CamMinus.Text = "-"
        Me.B_CamMinus.UseVisualStyleBackColor = True
        '
        'LabelAmount
        '
        Me.LabelAmount.AutoSize = True
        Me.LabelAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAmount.ForeColor = System.Drawing.Color.White
        Me.LabelAmount.Location = New System.Drawing.Point(38, 5)
        Me.LabelAmount.Name = "LabelAmount"
        Me.LabelAmount.Size = New System.Drawing.Size(142, 19)
        Me.LabelAmount.TabIndex = 0
        Me.LabelAmount.Text = "Cameras"
        '
        'NUD_Cams
        '
        Me.NUD_Cams.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_Cams.ForeColor = System.Drawing.Color.Black
        Me.NUD_Cams.Location = New System.Drawing.Point(90, 34)
        Me.NUD_Cams.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NUD_Cams.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Cams.Name = "NUD_Cams"
        Me.NUD_Cams.Size = New System.Drawing.Size(68, 63)
        Me.NUD_Cams.TabIndex = 16
        Me.NUD_Cams.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'B_CamPlus
        '
        Me.B_CamPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CamPlus.ForeColor = System.Drawing.Color.Black
        Me.B_CamPlus.Location = New System.Drawing.Point(3, 34)
        Me.B_CamPlus.Name = "B_CamPlus"
        Me.B_CamPlus.Size = New System.Drawing.Size(72, 62)
        Me.B_CamPlus.TabIndex = 15
        Me.B_CamPlus.Text = "+"
        Me.B_CamPlus.UseVisualStyleBackColor = True
        '
        'ButtonHD
        '
        Me.ButtonHD.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonHD.ForeColor = System.Drawing.Color.Black
        Me.ButtonHD.Location = New System.Drawing.Point(80, 5)
        Me.ButtonHD.Name = "ButtonHD"
        Me.ButtonHD.Size = New System.Drawing.Size(75, 101)
        Me.ButtonHD.TabIndex = 13
        Me.ButtonHD.Text = "HD Ready/ Full HD"
        Me.ButtonHD.UseVisualStyleBackColor = True
        '
        'ButtonSD
        '
        Me.ButtonSD.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSD.ForeColor = System.Drawing.Color.Black
        Me.ButtonSD.Location = New System.Drawing.Point(5, 5)
        Me.ButtonSD.Name = "ButtonSD"
        Me.ButtonSD.Size = New System.Drawing.Size(75, 101)
        Me.ButtonSD.TabIndex = 12
        Me.ButtonSD.Text = "SD Standard"
        Me.ButtonSD.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(519, 330)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(116, 139)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Touchpad"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.B_Touch)
        Me.Panel1.Location = New System.Drawing.Point(31, 64)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(44, 44)
        Me.Panel1.TabIndex = 42
        '
        'B_Touch
        '
        Me.B_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.B_Touch.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Touch.ForeColor = System.Drawing.Color.Black
        Me.B_Touch.Location = New System.Drawing.Point(0, 0)
        Me.B_Touch.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Touch.Name = "B_Touch"
        Me.B_Touch.Size = New System.Drawing.Size(40, 40)
        Me.B_Touch.TabIndex = 19
        Me.B_Touch.UseVisualStyleBackColor = False
        '
        'Frm0_ProjectSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(634, 475)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm0_ProjectSelection"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digital Document Manager"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NUD_Cams, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OpenFileDialogProjectFolder As OpenFileDialog
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ListViewProjects As ListView
    Friend WithEvents ColumnHeaderName As ColumnHeader
    Friend WithEvents ColumnHeaderDate As ColumnHeader
    Friend WithEvents ColumnHeaderSize As ColumnHeader
    Friend WithEvents TextBoxProjectName As TextBox
    Protected WithEvents B_MoveToDefault As Button
    Friend WithEvents LabelSelect As Label
    Friend WithEvents ButtonCreateNewProject As Button
    Protected WithEvents LabelFolder As Label
    Friend WithEvents ButtonDeleteProject As Button
    Protected WithEvents TextBoxProjectFolder As TextBox
    Friend WithEvents ButtonExportProject As Button
    Protected WithEvents ButtonProjectFolder As Button
    Friend WithEvents ButtonLoadProject As Button
    Friend WithEvents LabelCreate As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ButtonHD As Button
    Friend WithEvents ButtonSD As Button
    Friend WithEvents B_CamMinus As Button
    Friend WithEvents B_CamPlus As Button
    Friend WithEvents NUD_Cams As NumericUpDown
    Friend WithEvents LabelAmount As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents B_Touch As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Protected WithEvents B_SetAsDefault As Button
    Friend WithEvents B_DataOnly As Button
End Class
