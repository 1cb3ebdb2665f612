<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_OptionsVideo_Audio
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Lb_AudioNbr = New System.Windows.Forms.Label()
        Me.B_AudioPreview = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lb_AudioNbr
        '
        Me.Lb_AudioNbr.AutoSize = True
        Me.Lb_AudioNbr.Font = New System.Drawing.Font(SharedSub.font, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_AudioNbr.ForeColor = System.Drawing.Color.White
        Me.Lb_AudioNbr.Location = New System.Drawing.Point(1, 7)
        Me.Lb_AudioNbr.Name = "Lb_AudioNbr"
        Me.Lb_AudioNbr.Size = New System.Drawing.Size(18, 19)
        Me.Lb_AudioNbr.TabIndex = 6
        Me.Lb_AudioNbr.Text = "1"
        '
        'B_AudioPreview
        '
        Me.B_AudioPreview.Font = New System.Drawing.Font(SharedSub.font, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_AudioPreview.ForeColor = System.Drawing.Color.Black
        Me.B_AudioPreview.Location = New System.Drawing.Point(28, 0)
        Me.B_AudioPreview.Margin = New System.Windows.Forms.Padding(4)
        Me.B_AudioPreview.Name = "B_AudioPreview"
        Me.B_AudioPreview.Size = New System.Drawing.Size(60, 35)
        Me.B_AudioPreview.TabIndex = 5
        Me.B_AudioPreview.Text = "Start"
        Me.B_AudioPreview.UseVisualStyleBackColor = True
        '
        'UC_OptionsVideo_Audio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.Lb_AudioNbr)
        Me.Controls.Add(Me.B_AudioPreview)
        Me.Name = "UC_OptionsVideo_Audio"
        Me.Size = New System.Drawing.Size(90, 35)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lb_AudioNbr As Label
    Friend WithEvents B_AudioPreview As Button
End Class
