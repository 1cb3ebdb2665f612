<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm2_Team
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
        Me.GB_Team = New System.Windows.Forms.GroupBox()
        Me.Pl_Team = New System.Windows.Forms.Panel()
        Me.Pl_Buttons = New System.Windows.Forms.Panel()
        Me.B_Remove = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.Pl_Supervisor = New System.Windows.Forms.Panel()
        Me.CB_Supervisor = New System.Windows.Forms.ComboBox()
        Me.Lb_SupAssist = New System.Windows.Forms.Label()
        Me.Lb_Supervisor = New System.Windows.Forms.Label()
        Me.Cb_SupAssist = New System.Windows.Forms.ComboBox()
        Me.B_team = New System.Windows.Forms.Button()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Cb_PressureUnits = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GB_Team.SuspendLayout()
        Me.Pl_Team.SuspendLayout()
        Me.Pl_Buttons.SuspendLayout()
        Me.Pl_Supervisor.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Team
        '
        Me.GB_Team.BackColor = System.Drawing.Color.Transparent
        Me.GB_Team.Controls.Add(Me.Pl_Team)
        Me.GB_Team.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GB_Team.Font = New System.Drawing.Font(My.Resources.WD.GB_TeamFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Team.ForeColor = System.Drawing.Color.White
        Me.GB_Team.Location = New System.Drawing.Point(5, 5)
        Me.GB_Team.MinimumSize = New System.Drawing.Size(0, 170)
        Me.GB_Team.Name = My.Resources.WD.GB_TeamName
        Me.GB_Team.Size = New System.Drawing.Size(693, 335)
        Me.GB_Team.TabIndex = 1
        Me.GB_Team.TabStop = False
        Me.GB_Team.Text = My.Resources.WCF.strTeam
        '
        'Pl_Team
        '
        Me.Pl_Team.AutoScroll = True
        Me.Pl_Team.Controls.Add(Me.Pl_Buttons)
        Me.Pl_Team.Controls.Add(Me.Pl_Supervisor)
        Me.Pl_Team.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pl_Team.Location = New System.Drawing.Point(3, 18)
        Me.Pl_Team.Name = My.Resources.WD.Pl_TeamName
        Me.Pl_Team.Size = New System.Drawing.Size(687, 314)
        Me.Pl_Team.TabIndex = 2
        '
        'Pl_Buttons
        '
        Me.Pl_Buttons.AutoSize = True
        Me.Pl_Buttons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Pl_Buttons.Controls.Add(Me.B_Remove)
        Me.Pl_Buttons.Controls.Add(Me.B_Add)
        Me.Pl_Buttons.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pl_Buttons.Location = New System.Drawing.Point(0, 70)
        Me.Pl_Buttons.Name = My.Resources.WD.Pl_ButtonsName
        Me.Pl_Buttons.Size = New System.Drawing.Size(687, 36)
        Me.Pl_Buttons.TabIndex = 36
        '
        'B_Remove
        '
        Me.B_Remove.Font = New System.Drawing.Font(My.Resources.WD.B_RemoveFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Remove.ForeColor = System.Drawing.Color.Black
        Me.B_Remove.Location = New System.Drawing.Point(36, 3)
        Me.B_Remove.Name = My.Resources.WD.B_RemoveName
        Me.B_Remove.Size = New System.Drawing.Size(30, 30)
        Me.B_Remove.TabIndex = 4
        Me.B_Remove.Text = My.Resources.WCF.strDel
        Me.B_Remove.UseVisualStyleBackColor = True
        '
        'B_Add
        '
        Me.B_Add.Font = New System.Drawing.Font(My.Resources.WD.B_AddFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.Black
        Me.B_Add.Location = New System.Drawing.Point(0, 3)
        Me.B_Add.Name = My.Resources.WD.B_AddName
        Me.B_Add.Size = New System.Drawing.Size(30, 30)
        Me.B_Add.TabIndex = 3
        Me.B_Add.Text = My.Resources.WCF.strADD
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'Pl_Supervisor
        '
        Me.Pl_Supervisor.Controls.Add(Me.CB_Supervisor)
        Me.Pl_Supervisor.Controls.Add(Me.Lb_SupAssist)
        Me.Pl_Supervisor.Controls.Add(Me.Lb_Supervisor)
        Me.Pl_Supervisor.Controls.Add(Me.Cb_SupAssist)
        Me.Pl_Supervisor.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pl_Supervisor.Location = New System.Drawing.Point(0, 0)
        Me.Pl_Supervisor.Name = My.Resources.WD.Pl_SupervisorName
        Me.Pl_Supervisor.Size = New System.Drawing.Size(687, 70)
        Me.Pl_Supervisor.TabIndex = 36
        '
        'CB_Supervisor
        '
        Me.CB_Supervisor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Supervisor.Font = New System.Drawing.Font(My.Resources.WD.CB_SupervisorFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Supervisor.FormattingEnabled = True
        Me.CB_Supervisor.Location = New System.Drawing.Point(121, 2)
        Me.CB_Supervisor.Name = My.Resources.WD.CB_SupervisorName
        Me.CB_Supervisor.Size = New System.Drawing.Size(204, 24)
        Me.CB_Supervisor.Sorted = True
        Me.CB_Supervisor.TabIndex = 4
        '
        'Lb_SupAssist
        '
        Me.Lb_SupAssist.AutoSize = True
        Me.Lb_SupAssist.Font = New System.Drawing.Font(My.Resources.WD.Lb_SupAssistFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SupAssist.ForeColor = System.Drawing.Color.White
        Me.Lb_SupAssist.Location = New System.Drawing.Point(3, 40)
        Me.Lb_SupAssist.Name = My.Resources.WD.Lb_SupAssistName
        Me.Lb_SupAssist.Size = New System.Drawing.Size(61, 15)
        Me.Lb_SupAssist.TabIndex = 34
        Me.Lb_SupAssist.Text = My.Resources.WD.Lb_SupAssistText
        '
        'Lb_Supervisor
        '
        Me.Lb_Supervisor.AutoSize = True
        Me.Lb_Supervisor.Font = New System.Drawing.Font(My.Resources.WD.Lb_SupervisorFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Supervisor.ForeColor = System.Drawing.Color.White
        Me.Lb_Supervisor.Location = New System.Drawing.Point(3, 5)
        Me.Lb_Supervisor.Name = My.Resources.WD.Lb_SupervisorName
        Me.Lb_Supervisor.Size = New System.Drawing.Size(76, 16)
        Me.Lb_Supervisor.TabIndex = 4
        Me.Lb_Supervisor.Text = My.Resources.WD.Lb_SupervisorText
        '
        'Cb_SupAssist
        '
        Me.Cb_SupAssist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_SupAssist.Font = New System.Drawing.Font(My.Resources.WD.Cb_SupAssistFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cb_SupAssist.FormattingEnabled = True
        Me.Cb_SupAssist.Location = New System.Drawing.Point(121, 37)
        Me.Cb_SupAssist.Name = My.Resources.WD.Cb_SupAssistName
        Me.Cb_SupAssist.Size = New System.Drawing.Size(204, 24)
        Me.Cb_SupAssist.Sorted = True
        Me.Cb_SupAssist.TabIndex = 5
        '
        'B_team
        '
        Me.B_team.Dock = System.Windows.Forms.DockStyle.Top
        Me.B_team.Font = New System.Drawing.Font(My.Resources.WD.B_teamFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_team.ForeColor = System.Drawing.Color.Black
        Me.B_team.Location = New System.Drawing.Point(3, 3)
        Me.B_team.Name = My.Resources.WD.B_teamName
        Me.B_team.Size = New System.Drawing.Size(124, 50)
        Me.B_team.TabIndex = 10
        Me.B_team.Text = My.Resources.WD.B_teamText
        Me.B_team.UseVisualStyleBackColor = True
        '
        'B_Cancel
        '
        Me.B_Cancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.B_Cancel.Font = New System.Drawing.Font(My.Resources.WD.B_CancelFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.Location = New System.Drawing.Point(3, 282)
        Me.B_Cancel.Name = My.Resources.WD.B_CancelName
        Me.B_Cancel.Size = New System.Drawing.Size(124, 50)
        Me.B_Cancel.TabIndex = 12
        Me.B_Cancel.Text = My.Resources.WCF.strCancel
        Me.B_Cancel.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.B_Save.Font = New System.Drawing.Font(My.Resources.WD.B_SaveFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.Location = New System.Drawing.Point(3, 232)
        Me.B_Save.Name = My.Resources.WD.B_SaveName
        Me.B_Save.Size = New System.Drawing.Size(124, 50)
        Me.B_Save.TabIndex = 11
        Me.B_Save.Text = My.Resources.WCF.strSave
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.Cb_PressureUnits)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.B_Save)
        Me.Panel1.Controls.Add(Me.B_Cancel)
        Me.Panel1.Controls.Add(Me.B_team)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(698, 5)
        Me.Panel1.MinimumSize = New System.Drawing.Size(126, 170)
        Me.Panel1.Name = My.Resources.WD.Panel1Name
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(130, 335)
        Me.Panel1.TabIndex = 9
        '
        'Cb_PressureUnits
        '
        Me.Cb_PressureUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_PressureUnits.Font = New System.Drawing.Font(My.Resources.WD.Cb_PressureUnitsFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cb_PressureUnits.FormattingEnabled = True
        Me.Cb_PressureUnits.Items.AddRange(New Object() {My.Resources.WCF.strBar, My.Resources.WCF.strPsi})
        Me.Cb_PressureUnits.Location = New System.Drawing.Point(6, 119)
        Me.Cb_PressureUnits.Name = My.Resources.WD.Cb_PressureUnitsName
        Me.Cb_PressureUnits.Size = New System.Drawing.Size(91, 24)
        Me.Cb_PressureUnits.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(My.Resources.WD.Label1Font, 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 86)
        Me.Label1.Name = My.Resources.WD.Label1Name
        Me.Label1.Size = New System.Drawing.Size(119, 30)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = My.Resources.WCF.strPressureUnits
        '
        'Frm2_Team
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(833, 345)
        Me.Controls.Add(Me.GB_Team)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font(My.Resources.WD.Frm2_TeamFont, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.Resources.WD.Frm2_TeamName
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GB_Team.ResumeLayout(False)
        Me.Pl_Team.ResumeLayout(False)
        Me.Pl_Team.PerformLayout()
        Me.Pl_Buttons.ResumeLayout(False)
        Me.Pl_Supervisor.ResumeLayout(False)
        Me.Pl_Supervisor.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GB_Team As GroupBox
    Friend WithEvents Lb_SupAssist As Label
    Friend WithEvents Cb_SupAssist As ComboBox
    Friend WithEvents CB_Supervisor As ComboBox
    Friend WithEvents Lb_Supervisor As Label
    Friend WithEvents B_team As Button
    Friend WithEvents B_Cancel As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents B_Add As Button
    Friend WithEvents Pl_Team As Panel
    Friend WithEvents Pl_Supervisor As Panel
    Friend WithEvents Pl_Buttons As Panel
    Friend WithEvents B_Remove As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Cb_PressureUnits As ComboBox
End Class
