<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_SecondaryPanel_Vid
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Lb_DispName = New System.Windows.Forms.Label()
        Me.t_rec = New System.Windows.Forms.Label()
        Me.Pb = New System.Windows.Forms.Panel()
        Me.Lb_DispName.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lb_DispName
        '
        Me.Lb_DispName.Controls.Add(Me.t_rec)
        Me.Lb_DispName.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_DispName.Font = New System.Drawing.Font(SharedSub.font, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_DispName.ForeColor = System.Drawing.Color.White
        Me.Lb_DispName.Name = "Lb_DispName"
        Me.Lb_DispName.Size = New System.Drawing.Size(160, 22)
        Me.Lb_DispName.TabIndex = 0
        Me.Lb_DispName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_rec
        '
        Me.t_rec.AutoSize = True
        Me.t_rec.Dock = System.Windows.Forms.DockStyle.Right
        Me.t_rec.ForeColor = System.Drawing.Color.Red
        Me.t_rec.Name = "t_rec"
        Me.t_rec.TabIndex = 1
        Me.t_rec.Text = "REC"
        Me.t_rec.Visible = False
        '
        'Pb
        '
        Me.Pb.BackColor = System.Drawing.Color.Black
        Me.Pb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pb.Name = "Pb"
        Me.Pb.TabIndex = 2
        '
        'UC_SecondaryPanel_Vid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.Pb)
        Me.Controls.Add(Me.Lb_DispName)
        Me.Name = "UC_SecondaryPanel_Vid"
        Me.Size = New System.Drawing.Size(160, 142)
        Me.Lb_DispName.ResumeLayout(False)
        Me.Lb_DispName.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Lb_DispName As Label
    Friend WithEvents t_rec As Label
    Friend WithEvents Pb As Panel
End Class
