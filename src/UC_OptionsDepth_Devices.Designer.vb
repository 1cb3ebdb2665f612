<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_OptionsDepth_Devices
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
        Me.B_ActivateSensor = New System.Windows.Forms.Button()
        Me.TB_SensorAddress = New System.Windows.Forms.TextBox()
        Me.Lb_ActualPressure = New System.Windows.Forms.Label()
        Me.Lb_ActualTemp = New System.Windows.Forms.Label()
        Me.Lb_InitialPressure = New System.Windows.Forms.Label()
        Me.B_SetZero = New System.Windows.Forms.Button()
        Me.TB_SetZero = New System.Windows.Forms.TextBox()
        Me.groupbox0 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Tb_SensorName = New System.Windows.Forms.TextBox()
        Me.groupbox0.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_ActivateSensor
        '
        Me.B_ActivateSensor.Font = New System.Drawing.Font(mn.mu.Cdr, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ActivateSensor.ForeColor = System.Drawing.Color.Black
        Me.B_ActivateSensor.Location = New System.Drawing.Point(3, 12)
        Me.B_ActivateSensor.Margin = New System.Windows.Forms.Padding(4)
        Me.B_ActivateSensor.Name = mn.mu.Csh
        Me.B_ActivateSensor.Size = New System.Drawing.Size(80, 35)
        Me.B_ActivateSensor.TabIndex = 2
        Me.B_ActivateSensor.Text = mn.mu.UH
        Me.B_ActivateSensor.UseVisualStyleBackColor = True
        '
        'TB_SensorAddress
        '
        Me.TB_SensorAddress.BackColor = System.Drawing.Color.White
        Me.TB_SensorAddress.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SensorAddress.ForeColor = System.Drawing.Color.Black
        Me.TB_SensorAddress.Location = New System.Drawing.Point(15, 54)
        Me.TB_SensorAddress.MaxLength = 8
        Me.TB_SensorAddress.Name = mn.mu.Csb
        Me.TB_SensorAddress.Size = New System.Drawing.Size(54, 21)
        Me.TB_SensorAddress.TabIndex = 3
        Me.TB_SensorAddress.Text = mn.mu.UZ
        Me.TB_SensorAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_ActualPressure
        '
        Me.Lb_ActualPressure.AutoSize = True
        Me.Lb_ActualPressure.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_ActualPressure.ForeColor = System.Drawing.Color.White
        Me.Lb_ActualPressure.Location = New System.Drawing.Point(29, 14)
        Me.Lb_ActualPressure.Name = mn.mu.Csc
        Me.Lb_ActualPressure.Size = New System.Drawing.Size(26, 15)
        Me.Lb_ActualPressure.TabIndex = 38
        Me.Lb_ActualPressure.Text = mn.mu.UU
        '
        'Lb_ActualTemp
        '
        Me.Lb_ActualTemp.AutoSize = True
        Me.Lb_ActualTemp.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_ActualTemp.ForeColor = System.Drawing.Color.White
        Me.Lb_ActualTemp.Location = New System.Drawing.Point(29, 44)
        Me.Lb_ActualTemp.Name = mn.mu.Csd
        Me.Lb_ActualTemp.Size = New System.Drawing.Size(26, 15)
        Me.Lb_ActualTemp.TabIndex = 37
        Me.Lb_ActualTemp.Text = mn.mu.UU
        '
        'Lb_InitialPressure
        '
        Me.Lb_InitialPressure.AutoSize = True
        Me.Lb_InitialPressure.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_InitialPressure.ForeColor = System.Drawing.Color.White
        Me.Lb_InitialPressure.Location = New System.Drawing.Point(29, 29)
        Me.Lb_InitialPressure.Name = mn.mu.Cse
        Me.Lb_InitialPressure.Size = New System.Drawing.Size(26, 15)
        Me.Lb_InitialPressure.TabIndex = 39
        Me.Lb_InitialPressure.Text = mn.mu.UU
        '
        'B_SetZero
        '
        Me.B_SetZero.Font = New System.Drawing.Font(mn.mu.Cdr, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SetZero.ForeColor = System.Drawing.Color.Black
        Me.B_SetZero.Location = New System.Drawing.Point(20, 14)
        Me.B_SetZero.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SetZero.Name = mn.mu.Csf
        Me.B_SetZero.Size = New System.Drawing.Size(48, 30)
        Me.B_SetZero.TabIndex = 4
        Me.B_SetZero.Text = mn.mu.IX
        Me.B_SetZero.UseVisualStyleBackColor = True
        '
        'TB_SetZero
        '
        Me.TB_SetZero.BackColor = System.Drawing.Color.White
        Me.TB_SetZero.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SetZero.ForeColor = System.Drawing.Color.Black
        Me.TB_SetZero.Location = New System.Drawing.Point(20, 47)
        Me.TB_SetZero.MaxLength = 8
        Me.TB_SetZero.Name = mn.mu.Csg
        Me.TB_SetZero.Size = New System.Drawing.Size(48, 21)
        Me.TB_SetZero.TabIndex = 5
        Me.TB_SetZero.Text = mn.mu.UZ
        Me.TB_SetZero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'groupbox0
        '
        Me.groupbox0.Controls.Add(Me.B_ActivateSensor)
        Me.groupbox0.Controls.Add(Me.TB_SensorAddress)
        Me.groupbox0.Dock = System.Windows.Forms.DockStyle.Top
        Me.groupbox0.Font = New System.Drawing.Font(mn.mu.Cdr, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupbox0.ForeColor = System.Drawing.Color.DarkOrange
        Me.groupbox0.Location = New System.Drawing.Point(4, 44)
        Me.groupbox0.Margin = New System.Windows.Forms.Padding(4)
        Me.groupbox0.Name = mn.mu.Csh0
        Me.groupbox0.Padding = New System.Windows.Forms.Padding(4)
        Me.groupbox0.Size = New System.Drawing.Size(84, 80)
        Me.groupbox0.TabIndex = 42
        Me.groupbox0.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.B_SetZero)
        Me.GroupBox1.Controls.Add(Me.TB_SetZero)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font(mn.mu.Cdr, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox1.Location = New System.Drawing.Point(4, 188)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = mn.mu.Csh1
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(84, 76)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Lb_ActualPressure)
        Me.GroupBox2.Controls.Add(Me.Lb_ActualTemp)
        Me.GroupBox2.Controls.Add(Me.Lb_InitialPressure)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font(mn.mu.Cdr, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox2.Location = New System.Drawing.Point(4, 124)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = mn.mu.Csh2
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(84, 64)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.groupbox0)
        Me.GroupBox3.Controls.Add(Me.Tb_SensorName)
        Me.GroupBox3.Font = New System.Drawing.Font(mn.mu.Cdr, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox3.Location = New System.Drawing.Point(3, -6)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = mn.mu.Csh3
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(92, 270)
        Me.GroupBox3.TabIndex = 43
        Me.GroupBox3.TabStop = False
        '
        'Tb_SensorName
        '
        Me.Tb_SensorName.BackColor = System.Drawing.Color.White
        Me.Tb_SensorName.Dock = System.Windows.Forms.DockStyle.Top
        Me.Tb_SensorName.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_SensorName.ForeColor = System.Drawing.Color.Black
        Me.Tb_SensorName.Location = New System.Drawing.Point(4, 23)
        Me.Tb_SensorName.MaxLength = 8
        Me.Tb_SensorName.Name = mn.mu.Csi
        Me.Tb_SensorName.Size = New System.Drawing.Size(84, 21)
        Me.Tb_SensorName.TabIndex = 1
        Me.Tb_SensorName.Text = mn.mu.Bd
        Me.Tb_SensorName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UC_OptionsDepth_Devices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = mn.mu.CsL
        Me.Size = New System.Drawing.Size(98, 268)
        Me.groupbox0.ResumeLayout(False)
        Me.groupbox0.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents B_ActivateSensor As Button
    Friend WithEvents TB_SensorAddress As TextBox
    Friend WithEvents Lb_ActualPressure As Label
    Friend WithEvents Lb_ActualTemp As Label
    Friend WithEvents Lb_InitialPressure As Label
    Friend WithEvents B_SetZero As Button
    Friend WithEvents TB_SetZero As TextBox
    Friend WithEvents groupbox0 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Tb_SensorName As TextBox
End Class
