<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_VideoPage
    Inherits System.Windows.Forms.UserControl

    'Control remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_VideoPage))
        Me.GroupBoxTimer = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonShowTimer = New System.Windows.Forms.Button()
        Me.GroupBoxOnScreen = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonOsdDate = New System.Windows.Forms.Button()
        Me.ButtonOsdCompany = New System.Windows.Forms.Button()
        Me.CB_Diver = New System.Windows.Forms.ComboBox()
        Me.ButtonOSDGPS = New System.Windows.Forms.Button()
        Me.ButtonOsdDiver = New System.Windows.Forms.Button()
        Me.TextBoxOnScreen = New System.Windows.Forms.TextBox()
        Me.ButtonOsdDepth = New System.Windows.Forms.Button()
        Me.GroupBoxComment = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBoxComments = New System.Windows.Forms.TextBox()
        Me.ButtonPopComment = New System.Windows.Forms.Button()
        Me.ButtonAddComment = New System.Windows.Forms.Button()
        Me.ButtonSnapShot = New System.Windows.Forms.Button()
        Me.ButtonRecord = New System.Windows.Forms.Button()
        Me.PanelCadreDiver = New System.Windows.Forms.Panel()
        Me.Pl_Display = New System.Windows.Forms.Panel()
        Me.TLP_Stolen = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_RefreshDevice = New System.Windows.Forms.Button()
        Me.GroupBoxTimer.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBoxOnScreen.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBoxComment.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelCadreDiver.SuspendLayout()
        Me.Pl_Display.SuspendLayout()
        Me.TLP_Stolen.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxTimer
        '
        Me.GroupBoxTimer.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBoxTimer.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTimer.ForeColor = System.Drawing.Color.White
        Me.GroupBoxTimer.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxTimer.Name = ajd.alo.agO
        Me.GroupBoxTimer.Size = New System.Drawing.Size(85, 66)
        Me.GroupBoxTimer.TabIndex = 10
        Me.GroupBoxTimer.TabStop = False
        Me.GroupBoxTimer.Text = ajd.alo.ago
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonShowTimer, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 18)
        Me.TableLayoutPanel2.Name = ajd.alo.ah
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(79, 45)
        Me.TableLayoutPanel2.TabIndex = 10
        '
        'ButtonShowTimer
        '
        Me.ButtonShowTimer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonShowTimer.AutoSize = True
        Me.ButtonShowTimer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonShowTimer.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShowTimer.ForeColor = System.Drawing.Color.Black
        Me.ButtonShowTimer.Location = New System.Drawing.Point(15, 3)
        Me.ButtonShowTimer.MinimumSize = New System.Drawing.Size(0, 40)
        Me.ButtonShowTimer.Name = ajd.alo.agP
        Me.ButtonShowTimer.Size = New System.Drawing.Size(49, 40)
        Me.ButtonShowTimer.TabIndex = 10
        Me.ButtonShowTimer.Text = ajd.alo.agp
        Me.ButtonShowTimer.UseVisualStyleBackColor = True
        '
        'GroupBoxOnScreen
        '
        Me.GroupBoxOnScreen.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBoxOnScreen.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxOnScreen.ForeColor = System.Drawing.Color.White
        Me.GroupBoxOnScreen.Location = New System.Drawing.Point(4, 75)
        Me.GroupBoxOnScreen.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxOnScreen.MinimumSize = New System.Drawing.Size(0, 130)
        Me.GroupBoxOnScreen.Name = ajd.alo.agQ
        Me.GroupBoxOnScreen.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxOnScreen.Size = New System.Drawing.Size(120, 323)
        Me.GroupBoxOnScreen.TabIndex = 3
        Me.GroupBoxOnScreen.TabStop = False
        Me.GroupBoxOnScreen.Text = ajd.alo.agq
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonOsdDate, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonOsdCompany, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CB_Diver, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonOSDGPS, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonOsdDiver, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBoxOnScreen, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonOsdDepth, 0, 3)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 19)
        Me.TableLayoutPanel4.Name = ajd.alo.aF
        Me.TableLayoutPanel4.RowCount = 7
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(112, 300)
        Me.TableLayoutPanel4.TabIndex = 23
        '
        'ButtonOsdDate
        '
        Me.ButtonOsdDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonOsdDate.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOsdDate.ForeColor = System.Drawing.Color.Black
        Me.ButtonOsdDate.Location = New System.Drawing.Point(8, 4)
        Me.ButtonOsdDate.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOsdDate.Name = ajd.alo.agR
        Me.ButtonOsdDate.Size = New System.Drawing.Size(95, 35)
        Me.ButtonOsdDate.TabIndex = 3
        Me.ButtonOsdDate.Text = ajd.alo.agr
        Me.ButtonOsdDate.UseVisualStyleBackColor = True
        '
        'ButtonOsdCompany
        '
        Me.ButtonOsdCompany.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonOsdCompany.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOsdCompany.ForeColor = System.Drawing.Color.Black
        Me.ButtonOsdCompany.Location = New System.Drawing.Point(8, 47)
        Me.ButtonOsdCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOsdCompany.Name = ajd.alo.agS
        Me.ButtonOsdCompany.Size = New System.Drawing.Size(95, 35)
        Me.ButtonOsdCompany.TabIndex = 4
        Me.ButtonOsdCompany.Text = ajd.alo.CH
        Me.ButtonOsdCompany.UseVisualStyleBackColor = True
        '
        'CB_Diver
        '
        Me.CB_Diver.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CB_Diver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Diver.FormattingEnabled = True
        Me.CB_Diver.Location = New System.Drawing.Point(8, 273)
        Me.CB_Diver.Name = ajd.alo.ags
        Me.CB_Diver.Size = New System.Drawing.Size(95, 24)
        Me.CB_Diver.TabIndex = 8
        '
        'ButtonOSDGPS
        '
        Me.ButtonOSDGPS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonOSDGPS.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOSDGPS.ForeColor = System.Drawing.Color.Black
        Me.ButtonOSDGPS.Location = New System.Drawing.Point(8, 176)
        Me.ButtonOSDGPS.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOSDGPS.Name = ajd.alo.agT
        Me.ButtonOSDGPS.Size = New System.Drawing.Size(95, 35)
        Me.ButtonOSDGPS.TabIndex = 9
        Me.ButtonOSDGPS.Text = ajd.alo.agt
        Me.ButtonOSDGPS.UseVisualStyleBackColor = True
        Me.ButtonOSDGPS.Visible = False
        '
        'ButtonOsdDiver
        '
        Me.ButtonOsdDiver.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonOsdDiver.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOsdDiver.ForeColor = System.Drawing.Color.Black
        Me.ButtonOsdDiver.Location = New System.Drawing.Point(8, 90)
        Me.ButtonOsdDiver.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOsdDiver.Name = ajd.alo.agU
        Me.ButtonOsdDiver.Size = New System.Drawing.Size(95, 35)
        Me.ButtonOsdDiver.TabIndex = 5
        Me.ButtonOsdDiver.Text = ajd.alo.agu
        Me.ButtonOsdDiver.UseVisualStyleBackColor = True
        '
        'TextBoxOnScreen
        '
        Me.TextBoxOnScreen.BackColor = System.Drawing.Color.Black
        Me.TextBoxOnScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxOnScreen.ForeColor = System.Drawing.Color.White
        Me.TextBoxOnScreen.Location = New System.Drawing.Point(4, 219)
        Me.TextBoxOnScreen.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxOnScreen.Multiline = True
        Me.TextBoxOnScreen.Name = ajd.alo.agV
        Me.TextBoxOnScreen.Size = New System.Drawing.Size(104, 47)
        Me.TextBoxOnScreen.TabIndex = 7
        '
        'ButtonOsdDepth
        '
        Me.ButtonOsdDepth.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonOsdDepth.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOsdDepth.ForeColor = System.Drawing.Color.Black
        Me.ButtonOsdDepth.Location = New System.Drawing.Point(8, 133)
        Me.ButtonOsdDepth.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOsdDepth.Name = ajd.alo.agv
        Me.ButtonOsdDepth.Size = New System.Drawing.Size(95, 35)
        Me.ButtonOsdDepth.TabIndex = 6
        Me.ButtonOsdDepth.Text = ajd.alo.Do
        Me.ButtonOsdDepth.UseVisualStyleBackColor = True
        '
        'GroupBoxComment
        '
        Me.GroupBoxComment.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBoxComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxComment.Font = New System.Drawing.Font(ajd.alo.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxComment.ForeColor = System.Drawing.Color.White
        Me.GroupBoxComment.Location = New System.Drawing.Point(94, 3)
        Me.GroupBoxComment.Name = ajd.alo.agW
        Me.GroupBoxComment.Size = New System.Drawing.Size(518, 66)
        Me.GroupBoxComment.TabIndex = 11
        Me.GroupBoxComment.TabStop = False
        Me.GroupBoxComment.Text = ajd.alo.agw
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxComments, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonPopComment, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonAddComment, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 18)
        Me.TableLayoutPanel1.Name = ajd.alo.ae
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(512, 45)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'TextBoxComments
        '
        Me.TextBoxComments.AcceptsReturn = True
        Me.TextBoxComments.BackColor = System.Drawing.Color.Black
        Me.TextBoxComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxComments.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxComments.ForeColor = System.Drawing.Color.White
        Me.TextBoxComments.Location = New System.Drawing.Point(3, 3)
        Me.TextBoxComments.Multiline = True
        Me.TextBoxComments.Name = ajd.alo.agX
        Me.TextBoxComments.Size = New System.Drawing.Size(343, 39)
        Me.TextBoxComments.TabIndex = 11
        Me.TextBoxComments.WordWrap = False
        '
        'ButtonPopComment
        '
        Me.ButtonPopComment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonPopComment.AutoSize = True
        Me.ButtonPopComment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonPopComment.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPopComment.ForeColor = System.Drawing.Color.Black
        Me.ButtonPopComment.Location = New System.Drawing.Point(430, 3)
        Me.ButtonPopComment.Name = ajd.alo.agx
        Me.ButtonPopComment.Size = New System.Drawing.Size(79, 39)
        Me.ButtonPopComment.TabIndex = 13
        Me.ButtonPopComment.Text = ajd.alo.agY
        Me.ButtonPopComment.UseVisualStyleBackColor = True
        '
        'ButtonAddComment
        '
        Me.ButtonAddComment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonAddComment.AutoSize = True
        Me.ButtonAddComment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonAddComment.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddComment.ForeColor = System.Drawing.Color.Black
        Me.ButtonAddComment.Location = New System.Drawing.Point(352, 3)
        Me.ButtonAddComment.Name = ajd.alo.agy
        Me.ButtonAddComment.Size = New System.Drawing.Size(72, 39)
        Me.ButtonAddComment.TabIndex = 12
        Me.ButtonAddComment.Text = ajd.alo.agZ
        Me.ButtonAddComment.UseVisualStyleBackColor = True
        '
        'ButtonSnapShot
        '
        Me.ButtonSnapShot.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSnapShot.ForeColor = System.Drawing.Color.Black
        Me.ButtonSnapShot.Location = New System.Drawing.Point(8, 40)
        Me.ButtonSnapShot.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSnapShot.Name = ajd.alo.agz
        Me.ButtonSnapShot.Size = New System.Drawing.Size(107, 35)
        Me.ButtonSnapShot.TabIndex = 2
        Me.ButtonSnapShot.Text = ajd.alo.aHA
        Me.ButtonSnapShot.UseVisualStyleBackColor = True
        '
        'ButtonRecord
        '
        Me.ButtonRecord.Font = New System.Drawing.Font(ajd.alo.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRecord.ForeColor = System.Drawing.Color.Black
        Me.ButtonRecord.Location = New System.Drawing.Point(8, 3)
        Me.ButtonRecord.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonRecord.Name = ajd.alo.aHa
        Me.ButtonRecord.Size = New System.Drawing.Size(107, 35)
        Me.ButtonRecord.TabIndex = 1
        Me.ButtonRecord.Text = ajd.alo.aHB
        Me.ButtonRecord.UseVisualStyleBackColor = True
        '
        'PanelCadreDiver
        '
        Me.PanelCadreDiver.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelCadreDiver.BackColor = System.Drawing.Color.Black
        Me.PanelCadreDiver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCadreDiver.Controls.Add(Me.Pl_Display)
        Me.PanelCadreDiver.Location = New System.Drawing.Point(126, 2)
        Me.PanelCadreDiver.Name = ajd.alo.aHb
        Me.PanelCadreDiver.Size = New System.Drawing.Size(615, 520)
        Me.PanelCadreDiver.TabIndex = 19
        '
        'Pl_Display
        '
        Me.Pl_Display.BackColor = System.Drawing.Color.Gainsboro
        Me.Pl_Display.Controls.Add(Me.TLP_Stolen)
        Me.Pl_Display.Location = New System.Drawing.Point(94, 52)
        Me.Pl_Display.Name = ajd.alo.HP
        Me.Pl_Display.Size = New System.Drawing.Size(294, 308)
        Me.Pl_Display.TabIndex = 0
        '
        'TLP_Stolen
        '
        Me.TLP_Stolen.ColumnCount = 1
        Me.TLP_Stolen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLP_Stolen.Controls.Add(Me.Label1, 0, 0)
        Me.TLP_Stolen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLP_Stolen.Location = New System.Drawing.Point(0, 0)
        Me.TLP_Stolen.Name = ajd.alo.aHC
        Me.TLP_Stolen.RowCount = 1
        Me.TLP_Stolen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLP_Stolen.Size = New System.Drawing.Size(294, 308)
        Me.TLP_Stolen.TabIndex = 0
        Me.TLP_Stolen.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font(ajd.alo.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = ajd.alo.aI
        Me.Label1.Size = New System.Drawing.Size(288, 308)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ajd.alo.aHc
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBoxTimer, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBoxComment, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(126, 523)
        Me.TableLayoutPanel3.Name = ajd.alo.af
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(615, 72)
        Me.TableLayoutPanel3.TabIndex = 22
        '
        'B_RefreshDevice
        '
        Me.B_RefreshDevice.BackgroundImage = CType(resources.GetObject("B_RefreshDevice.BackgroundImage"), System.Drawing.Image)
        Me.B_RefreshDevice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RefreshDevice.Location = New System.Drawing.Point(94, 405)
        Me.B_RefreshDevice.Name = ajd.alo.aHd
        Me.B_RefreshDevice.Size = New System.Drawing.Size(30, 30)
        Me.B_RefreshDevice.TabIndex = 9
        Me.B_RefreshDevice.UseVisualStyleBackColor = True
        '
        'UC_VideoPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.B_RefreshDevice)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.GroupBoxOnScreen)
        Me.Controls.Add(Me.ButtonSnapShot)
        Me.Controls.Add(Me.ButtonRecord)
        Me.Controls.Add(Me.PanelCadreDiver)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = ajd.alo.aHE
        Me.Size = New System.Drawing.Size(744, 593)
        Me.GroupBoxTimer.ResumeLayout(False)
        Me.GroupBoxTimer.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBoxOnScreen.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBoxComment.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PanelCadreDiver.ResumeLayout(False)
        Me.Pl_Display.ResumeLayout(False)
        Me.TLP_Stolen.ResumeLayout(False)
        Me.TLP_Stolen.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBoxTimer As GroupBox
    Friend WithEvents ButtonShowTimer As Button
    Friend WithEvents GroupBoxOnScreen As GroupBox
    Friend WithEvents ButtonOsdDate As Button
    Friend WithEvents ButtonOsdDiver As Button
    Friend WithEvents ButtonOsdDepth As Button
    Friend WithEvents GroupBoxComment As GroupBox
    Friend WithEvents ButtonAddComment As Button
    Friend WithEvents TextBoxComments As TextBox
    Friend WithEvents ButtonPopComment As Button
    Friend WithEvents ButtonSnapShot As Button
    Friend WithEvents ButtonRecord As Button
    Friend WithEvents PanelCadreDiver As Panel
    Friend WithEvents ButtonOsdCompany As Button
    Friend WithEvents Pl_Display As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents B_RefreshDevice As Button
    Friend WithEvents TLP_Stolen As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Diver As ComboBox
    Friend WithEvents TextBoxOnScreen As TextBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents ButtonOSDGPS As Button
End Class
