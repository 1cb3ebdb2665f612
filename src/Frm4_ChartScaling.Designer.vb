<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm4_ChartScaling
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
        Me.LabelMinX = New System.Windows.Forms.Label()
        Me.LabelMaxX = New System.Windows.Forms.Label()
        Me.LabelMinY = New System.Windows.Forms.Label()
        Me.LabelMaxY = New System.Windows.Forms.Label()
        Me.NumericUpDownMinTime = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownMinDepth = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownMaxTime = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownMaxDepth = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonMinDepthPlus = New System.Windows.Forms.Button()
        Me.ButtonMaxDepthMinus = New System.Windows.Forms.Button()
        Me.ButtonMinDepthMinus = New System.Windows.Forms.Button()
        Me.ButtonMaxDepthPlus = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonMaxTimeMinus = New System.Windows.Forms.Button()
        Me.ButtonMaxTimePlus = New System.Windows.Forms.Button()
        Me.ButtonMinTimeMinus = New System.Windows.Forms.Button()
        Me.ButtonMinTimePlus = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownMinTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMinDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMaxTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMaxDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelMinX
        '
        Me.LabelMinX.AutoSize = True
        Me.LabelMinX.Font = New System.Drawing.Font(My.MyLanguage.Aptos3, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinX.ForeColor = System.Drawing.Color.White
        Me.LabelMinX.Location = New System.Drawing.Point(5, 28)
        Me.LabelMinX.Name = My.MyLanguage.Cmm23
        Me.LabelMinX.Size = New System.Drawing.Size(100, 24)
        Me.LabelMinX.TabIndex = 56
        Me.LabelMinX.Text = My.MyLanguage.WbCmdText_Minutes
        '
        'LabelMaxX
        '
        Me.LabelMaxX.AutoSize = True
        Me.LabelMaxX.Font = New System.Drawing.Font(My.MyLanguage.Aptos3, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxX.ForeColor = System.Drawing.Color.White
        Me.LabelMaxX.Location = New System.Drawing.Point(5, 115)
        Me.LabelMaxX.Name = My.MyLanguage.Cmm24
        Me.LabelMaxX.Size = New System.Drawing.Size(106, 24)
        Me.LabelMaxX.TabIndex = 57
        Me.LabelMaxX.Text = My.MyLanguage.WbCmdText_MinutesMax
        '
        'LabelMinY
        '
        Me.LabelMinY.AutoSize = True
        Me.LabelMinY.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinY.ForeColor = System.Drawing.Color.White
        Me.LabelMinY.Location = New System.Drawing.Point(6, 27)
        Me.LabelMinY.Name = My.MyLanguage.Cmm25
        Me.LabelMinY.Size = New System.Drawing.Size(119, 25)
        Me.LabelMinY.TabIndex = 58
        Me.LabelMinY.Text = My.MyLanguage.WbCmdText_Depth
        '
        'LabelMaxY
        '
        Me.LabelMaxY.AutoSize = True
        Me.LabelMaxY.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxY.ForeColor = System.Drawing.Color.White
        Me.LabelMaxY.Location = New System.Drawing.Point(2, 110)
        Me.LabelMaxY.Name = My.MyLanguage.Cmm26
        Me.LabelMaxY.Size = New System.Drawing.Size(125, 25)
        Me.LabelMaxY.TabIndex = 59
        Me.LabelMaxY.Text = My.MyLanguage.WbCmdText_DepthMax
        '
        'NumericUpDownMinTime
        '
        Me.NumericUpDownMinTime.Font = New System.Drawing.Font(My.MyLanguage.Aptos3, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownMinTime.Location = New System.Drawing.Point(149, 26)
        Me.NumericUpDownMinTime.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownMinTime.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.NumericUpDownMinTime.Name = My.MyLanguage.Cmm27
        Me.NumericUpDownMinTime.Size = New System.Drawing.Size(82, 32)
        Me.NumericUpDownMinTime.TabIndex = 9
        Me.NumericUpDownMinTime.Value = New Decimal(New Integer() {2, 0, 0, -2147483648})
        '
        'NumericUpDownMinDepth
        '
        Me.NumericUpDownMinDepth.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownMinDepth.Location = New System.Drawing.Point(149, 25)
        Me.NumericUpDownMinDepth.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownMinDepth.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.NumericUpDownMinDepth.Name = My.MyLanguage.Cmm28
        Me.NumericUpDownMinDepth.Size = New System.Drawing.Size(82, 31)
        Me.NumericUpDownMinDepth.TabIndex = 2
        Me.NumericUpDownMinDepth.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownMaxTime
        '
        Me.NumericUpDownMaxTime.Font = New System.Drawing.Font(My.MyLanguage.Aptos3, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownMaxTime.Location = New System.Drawing.Point(149, 109)
        Me.NumericUpDownMaxTime.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownMaxTime.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.NumericUpDownMaxTime.Name = My.MyLanguage.Cmm29
        Me.NumericUpDownMaxTime.Size = New System.Drawing.Size(82, 32)
        Me.NumericUpDownMaxTime.TabIndex = 12
        Me.NumericUpDownMaxTime.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownMaxDepth
        '
        Me.NumericUpDownMaxDepth.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownMaxDepth.Location = New System.Drawing.Point(149, 108)
        Me.NumericUpDownMaxDepth.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownMaxDepth.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.NumericUpDownMaxDepth.Name = My.MyLanguage.Cmm30
        Me.NumericUpDownMaxDepth.Size = New System.Drawing.Size(82, 31)
        Me.NumericUpDownMaxDepth.TabIndex = 5
        Me.NumericUpDownMaxDepth.Value = New Decimal(New Integer() {100, 0, 0, -2147483648})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelMinY)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownMinDepth)
        Me.GroupBox1.Controls.Add(Me.ButtonMinDepthPlus)
        Me.GroupBox1.Controls.Add(Me.ButtonMaxDepthMinus)
        Me.GroupBox1.Controls.Add(Me.ButtonMinDepthMinus)
        Me.GroupBox1.Controls.Add(Me.LabelMaxY)
        Me.GroupBox1.Controls.Add(Me.ButtonMaxDepthPlus)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownMaxDepth)
        Me.GroupBox1.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 80)
        Me.GroupBox1.Name = My.MyLanguage.Cmm31
        Me.GroupBox1.Size = New System.Drawing.Size(250, 204)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = My.MyLanguage.ChartScaling
        '
        'ButtonMinDepthPlus
        '
        Me.ButtonMinDepthPlus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMinDepthPlus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMinDepthPlus.Location = New System.Drawing.Point(31, 56)
        Me.ButtonMinDepthPlus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMinDepthPlus.Name = My.MyLanguage.Cmm34
        Me.ButtonMinDepthPlus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMinDepthPlus.TabIndex = 3
        Me.ButtonMinDepthPlus.Text = My.MyLanguage.Min
        Me.ButtonMinDepthPlus.UseVisualStyleBackColor = True
        '
        'ButtonMaxDepthMinus
        '
        Me.ButtonMaxDepthMinus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMaxDepthMinus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMaxDepthMinus.Location = New System.Drawing.Point(91, 143)
        Me.ButtonMaxDepthMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMaxDepthMinus.Name = My.MyLanguage.Cmm32
        Me.ButtonMaxDepthMinus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMaxDepthMinus.TabIndex = 7
        Me.ButtonMaxDepthMinus.Text = My.MyLanguage.Pls
        Me.ButtonMaxDepthMinus.UseVisualStyleBackColor = True
        '
        'ButtonMinDepthMinus
        '
        Me.ButtonMinDepthMinus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMinDepthMinus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMinDepthMinus.Location = New System.Drawing.Point(91, 56)
        Me.ButtonMinDepthMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMinDepthMinus.Name = My.MyLanguage.Cmm35
        Me.ButtonMinDepthMinus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMinDepthMinus.TabIndex = 4
        Me.ButtonMinDepthMinus.Text = My.MyLanguage.Pls
        Me.ButtonMinDepthMinus.UseVisualStyleBackColor = True
        '
        'ButtonMaxDepthPlus
        '
        Me.ButtonMaxDepthPlus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMaxDepthPlus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMaxDepthPlus.Location = New System.Drawing.Point(30, 143)
        Me.ButtonMaxDepthPlus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMaxDepthPlus.Name = My.MyLanguage.Cmm33
        Me.ButtonMaxDepthPlus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMaxDepthPlus.TabIndex = 6
        Me.ButtonMaxDepthPlus.Text = My.MyLanguage.Min
        Me.ButtonMaxDepthPlus.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonMaxTimeMinus)
        Me.GroupBox2.Controls.Add(Me.ButtonMaxTimePlus)
        Me.GroupBox2.Controls.Add(Me.LabelMinX)
        Me.GroupBox2.Controls.Add(Me.ButtonMinTimeMinus)
        Me.GroupBox2.Controls.Add(Me.LabelMaxX)
        Me.GroupBox2.Controls.Add(Me.ButtonMinTimePlus)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownMinTime)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownMaxTime)
        Me.GroupBox2.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(268, 80)
        Me.GroupBox2.Name = My.MyLanguage.Cmm36
        Me.GroupBox2.Size = New System.Drawing.Size(250, 204)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = My.MyLanguage.Time
        '
        'ButtonMaxTimeMinus
        '
        Me.ButtonMaxTimeMinus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMaxTimeMinus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMaxTimeMinus.Location = New System.Drawing.Point(90, 143)
        Me.ButtonMaxTimeMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMaxTimeMinus.Name = My.MyLanguage.Cmm40
        Me.ButtonMaxTimeMinus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMaxTimeMinus.TabIndex = 14
        Me.ButtonMaxTimeMinus.Text = My.MyLanguage.Pls
        Me.ButtonMaxTimeMinus.UseVisualStyleBackColor = True
        '
        'ButtonMaxTimePlus
        '
        Me.ButtonMaxTimePlus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMaxTimePlus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMaxTimePlus.Location = New System.Drawing.Point(29, 143)
        Me.ButtonMaxTimePlus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMaxTimePlus.Name = My.MyLanguage.Cmm38
        Me.ButtonMaxTimePlus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMaxTimePlus.TabIndex = 13
        Me.ButtonMaxTimePlus.Text = My.MyLanguage.Min
        Me.ButtonMaxTimePlus.UseVisualStyleBackColor = True
        '
        'ButtonMinTimeMinus
        '
        Me.ButtonMinTimeMinus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMinTimeMinus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMinTimeMinus.Location = New System.Drawing.Point(90, 56)
        Me.ButtonMinTimeMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMinTimeMinus.Name = My.MyLanguage.Cmm37
        Me.ButtonMinTimeMinus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMinTimeMinus.TabIndex = 11
        Me.ButtonMinTimeMinus.Text = My.MyLanguage.Pls
        Me.ButtonMinTimeMinus.UseVisualStyleBackColor = True
        '
        'ButtonMinTimePlus
        '
        Me.ButtonMinTimePlus.Font = New System.Drawing.Font(My.MyLanguage.Cmm15, 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMinTimePlus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMinTimePlus.Location = New System.Drawing.Point(30, 56)
        Me.ButtonMinTimePlus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMinTimePlus.Name = My.MyLanguage.Cmm39
        Me.ButtonMinTimePlus.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMinTimePlus.TabIndex = 10
        Me.ButtonMinTimePlus.Text = My.MyLanguage.Min
        Me.ButtonMinTimePlus.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font(My.MyLanguage.Aptos3, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.Black
        Me.ButtonClose.Location = New System.Drawing.Point(396, 12)
        Me.ButtonClose.Name = My.MyLanguage.Cmm41
        Me.ButtonClose.Size = New System.Drawing.Size(123, 65)
        Me.ButtonClose.TabIndex = 0
        Me.ButtonClose.Text = My.MyLanguage.Close
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'Frm4_ChartScaling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(531, 292)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.MyLanguage.WbCmdText_ChartScaling
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.NumericUpDownMinTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMinDepth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMaxTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMaxDepth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelMinX As Label
    Friend WithEvents LabelMaxX As Label
    Friend WithEvents LabelMinY As Label
    Friend WithEvents LabelMaxY As Label
    Friend WithEvents NumericUpDownMinTime As NumericUpDown
    Friend WithEvents NumericUpDownMinDepth As NumericUpDown
    Friend WithEvents NumericUpDownMaxTime As NumericUpDown
    Friend WithEvents NumericUpDownMaxDepth As NumericUpDown
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ButtonMaxDepthMinus As Button
    Friend WithEvents ButtonMaxDepthPlus As Button
    Friend WithEvents ButtonMinDepthMinus As Button
    Friend WithEvents ButtonMinDepthPlus As Button
    Friend WithEvents ButtonMaxTimeMinus As Button
    Friend WithEvents ButtonMaxTimePlus As Button
    Friend WithEvents ButtonMinTimeMinus As Button
    Friend WithEvents ButtonMinTimePlus As Button
    Friend WithEvents ButtonClose As Button
End Class
