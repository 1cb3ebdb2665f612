<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_ReportPage0_Diver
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
        Me.TB_Bank2 = New System.Windows.Forms.TextBox()
        Me.TB_Bank1 = New System.Windows.Forms.TextBox()
        Me.TB_Bailout = New System.Windows.Forms.TextBox()
        Me.Lb_Bank2 = New System.Windows.Forms.Label()
        Me.Lb_Bank1 = New System.Windows.Forms.Label()
        Me.Lb_Bailout = New System.Windows.Forms.Label()
        Me.Lb_Diver = New System.Windows.Forms.Label()
        Me.Cb_Tender = New System.Windows.Forms.ComboBox()
        Me.Cb_Diver = New System.Windows.Forms.ComboBox()
        Me.Lb_Tender = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TB_Bank2
        '
        Me.TB_Bank2.BackColor = System.Drawing.Color.White
        Me.TB_Bank2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bank2.ForeColor = System.Drawing.Color.Black
        Me.TB_Bank2.Location = New System.Drawing.Point(495, 2)
        Me.TB_Bank2.Name = "TB_Bank2"
        Me.TB_Bank2.Size = New System.Drawing.Size(50, 22)
        Me.TB_Bank2.TabIndex = 3
        '
        'TB_Bank1
        '
        Me.TB_Bank1.BackColor = System.Drawing.Color.White
        Me.TB_Bank1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bank1.ForeColor = System.Drawing.Color.Black
        Me.TB_Bank1.Location = New System.Drawing.Point(385, 2)
        Me.TB_Bank1.Name = "TB_Bank1"
        Me.TB_Bank1.Size = New System.Drawing.Size(50, 22)
        Me.TB_Bank1.TabIndex = 2
        '
        'TB_Bailout
        '
        Me.TB_Bailout.BackColor = System.Drawing.Color.White
        Me.TB_Bailout.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bailout.ForeColor = System.Drawing.Color.Black
        Me.TB_Bailout.Location = New System.Drawing.Point(610, 2)
        Me.TB_Bailout.Name = "TB_Bailout"
        Me.TB_Bailout.Size = New System.Drawing.Size(50, 22)
        Me.TB_Bailout.TabIndex = 4
        '
        'Lb_Bank2
        '
        Me.Lb_Bank2.AutoSize = True
        Me.Lb_Bank2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Bank2.ForeColor = System.Drawing.Color.White
        Me.Lb_Bank2.Location = New System.Drawing.Point(440, 5)
        Me.Lb_Bank2.Name = "Lb_Bank2"
        Me.Lb_Bank2.Size = New System.Drawing.Size(47, 16)
        Me.Lb_Bank2.TabIndex = 44
        Me.Lb_Bank2.Text = "VTE 2:"
        '
        'Lb_Bank1
        '
        Me.Lb_Bank1.AutoSize = True
        Me.Lb_Bank1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Bank1.ForeColor = System.Drawing.Color.White
        Me.Lb_Bank1.Location = New System.Drawing.Point(330, 5)
        Me.Lb_Bank1.Name = "Lb_Bank1"
        Me.Lb_Bank1.Size = New System.Drawing.Size(47, 16)
        Me.Lb_Bank1.TabIndex = 45
        Me.Lb_Bank1.Text = "VTE 1:"
        '
        'Lb_Bailout
        '
        Me.Lb_Bailout.AutoSize = True
        Me.Lb_Bailout.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Bailout.ForeColor = System.Drawing.Color.White
        Me.Lb_Bailout.Location = New System.Drawing.Point(550, 5)
        Me.Lb_Bailout.Name = "Lb_Bailout"
        Me.Lb_Bailout.Size = New System.Drawing.Size(57, 16)
        Me.Lb_Bailout.TabIndex = 46
        Me.Lb_Bailout.Text = "Bailout:"
        '
        'Lb_Diver
        '
        Me.Lb_Diver.AutoSize = True
        Me.Lb_Diver.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Diver.ForeColor = System.Drawing.Color.White
        Me.Lb_Diver.Location = New System.Drawing.Point(2, 5)
        Me.Lb_Diver.Name = "Lb_Diver"
        Me.Lb_Diver.Size = New System.Drawing.Size(52, 16)
        Me.Lb_Diver.TabIndex = 43
        Me.Lb_Diver.Text = "Diver 1:"
        '
        'Cb_Tender
        '
        Me.Cb_Tender.BackColor = System.Drawing.Color.White
        Me.Cb_Tender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Tender.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cb_Tender.ForeColor = System.Drawing.Color.Black
        Me.Cb_Tender.FormattingEnabled = True
        Me.Cb_Tender.Location = New System.Drawing.Point(120, 37)
        Me.Cb_Tender.Name = "Cb_Tender"
        Me.Cb_Tender.Size = New System.Drawing.Size(204, 24)
        Me.Cb_Tender.Sorted = True
        Me.Cb_Tender.TabIndex = 5
        '
        'Cb_Diver
        '
        Me.Cb_Diver.BackColor = System.Drawing.Color.White
        Me.Cb_Diver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Diver.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cb_Diver.ForeColor = System.Drawing.Color.Black
        Me.Cb_Diver.FormattingEnabled = True
        Me.Cb_Diver.Location = New System.Drawing.Point(120, 2)
        Me.Cb_Diver.Name = "Cb_Diver"
        Me.Cb_Diver.Size = New System.Drawing.Size(204, 24)
        Me.Cb_Diver.Sorted = True
        Me.Cb_Diver.TabIndex = 1
        '
        'Lb_Tender
        '
        Me.Lb_Tender.AutoSize = True
        Me.Lb_Tender.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Tender.ForeColor = System.Drawing.Color.White
        Me.Lb_Tender.Location = New System.Drawing.Point(0, 40)
        Me.Lb_Tender.Name = "Lb_Tender"
        Me.Lb_Tender.Size = New System.Drawing.Size(63, 16)
        Me.Lb_Tender.TabIndex = 42
        Me.Lb_Tender.Text = "Tauchzbf:"
        '
        'UC_ReportPage0_Diver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.TB_Bank2)
        Me.Controls.Add(Me.TB_Bank1)
        Me.Controls.Add(Me.TB_Bailout)
        Me.Controls.Add(Me.Lb_Bank2)
        Me.Controls.Add(Me.Lb_Bank1)
        Me.Controls.Add(Me.Lb_Bailout)
        Me.Controls.Add(Me.Lb_Diver)
        Me.Controls.Add(Me.Cb_Tender)
        Me.Controls.Add(Me.Cb_Diver)
        Me.Controls.Add(Me.Lb_Tender)
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UC_ReportPage0_Diver"
        Me.Size = New System.Drawing.Size(665, 70)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TB_Bank2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Bank1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Bailout As System.Windows.Forms.TextBox
    Friend WithEvents Lb_Bank2 As System.Windows.Forms.Label
    Friend WithEvents Lb_Bank1 As System.Windows.Forms.Label
    Friend WithEvents Lb_Bailout As System.Windows.Forms.Label
    Friend WithEvents Lb_Diver As System.Windows.Forms.Label
    Friend WithEvents Cb_Tender As System.Windows.Forms.ComboBox
    Friend WithEvents Cb_Diver As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Tender As System.Windows.Forms.Label

End Class
