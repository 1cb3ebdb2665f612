<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_OptionsLicense_Serial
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
        Me.Lb_SerialNbr = New System.Windows.Forms.Label()
        Me.Lb_SerialText = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Lb_SerialNbr
        '
        Me.Lb_SerialNbr.AutoSize = True
        Me.Lb_SerialNbr.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SerialNbr.ForeColor = System.Drawing.Color.White
        Me.Lb_SerialNbr.Location = New System.Drawing.Point(192, 2)
        Me.Lb_SerialNbr.Name = mn.mu.CrB
        Me.Lb_SerialNbr.Size = New System.Drawing.Size(26, 15)
        Me.Lb_SerialNbr.TabIndex = 14
        Me.Lb_SerialNbr.Text = mn.mu.UU
        '
        'Lb_SerialText
        '
        Me.Lb_SerialText.AutoSize = True
        Me.Lb_SerialText.Font = New System.Drawing.Font(mn.mu.Cdr, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SerialText.ForeColor = System.Drawing.Color.White
        Me.Lb_SerialText.Location = New System.Drawing.Point(3, 2)
        Me.Lb_SerialText.Name = mn.mu.Crz
        Me.Lb_SerialText.Size = New System.Drawing.Size(161, 15)
        Me.Lb_SerialText.TabIndex = 13
        Me.Lb_SerialText.Text = mn.mu.CrF
        '
        'UC_OptionsLicense_Serial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.Lb_SerialNbr)
        Me.Controls.Add(Me.Lb_SerialText)
        Me.Name = mn.mu.CsT
        Me.Size = New System.Drawing.Size(281, 18)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lb_SerialNbr As Label
    Friend WithEvents Lb_SerialText As Label
End Class
