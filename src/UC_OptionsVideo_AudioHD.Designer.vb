<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_OptionsVideo_AudioHD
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
        Me.CB_AudioSource = New System.Windows.Forms.ComboBox()
        Me.ButtonPreview = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CB_AudioSource
        '
        Me.CB_AudioSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_AudioSource.Font = New System.Drawing.Font(SharedSub.font, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_AudioSource.Location = New System.Drawing.Point(5, 5)
        Me.CB_AudioSource.Name = "CB_AudioSource"
        Me.CB_AudioSource.Size = New System.Drawing.Size(260, 26)
        Me.CB_AudioSource.TabIndex = 0
        '
        'ButtonPreview
        '
        Me.ButtonPreview.Font = New System.Drawing.Font(SharedSub.font, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPreview.ForeColor = System.Drawing.Color.Black
        Me.ButtonPreview.Location = New System.Drawing.Point(270, 0)
        Me.ButtonPreview.Name = "ButtonPreview"
        Me.ButtonPreview.Size = New System.Drawing.Size(60, 35)
        Me.ButtonPreview.TabIndex = 1
        Me.ButtonPreview.UseVisualStyleBackColor = True
        '
        'UC_OptionsVideo_AudioHD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.CB_AudioSource)
        Me.Controls.Add(Me.ButtonPreview)
        Me.Name = "UC_OptionsVideo_AudioHD"
        Me.Size = New System.Drawing.Size(335, 35)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CB_AudioSource As ComboBox
    Friend WithEvents ButtonPreview As Button
End Class
