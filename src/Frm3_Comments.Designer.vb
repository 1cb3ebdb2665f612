<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm3_Comments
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
        Me.TextBoxComment0 = New System.Windows.Forms.TextBox()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBoxComment0
        '
        Me.TextBoxComment0.AcceptsReturn = True
        Me.TextBoxComment0.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxComment0.BackColor = System.Drawing.Color.Black
        Me.TextBoxComment0.Font = New System.Drawing.Font(Translations.ModifiedText.FontName, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxComment0.ForeColor = System.Drawing.Color.LightGray
        Me.TextBoxComment0.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxComment0.Multiline = True
        Me.TextBoxComment0.Name = Translations.ModifiedText.Frm3_Comments_TextBoxComment0_Name
        Me.TextBoxComment0.Size = New System.Drawing.Size(500, 242)
        Me.TextBoxComment0.TabIndex = 1
        Me.TextBoxComment0.WordWrap = False
        '
        'ButtonApply
        '
        Me.ButtonApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonApply.Font = New System.Drawing.Font(Translations.ModifiedText.FontName, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonApply.ForeColor = System.Drawing.Color.Black
        Me.ButtonApply.Location = New System.Drawing.Point(263, 260)
        Me.ButtonApply.Name = Translations.ModifiedText.Frm3_Comments_ButtonApply_Name
        Me.ButtonApply.Size = New System.Drawing.Size(125, 45)
        Me.ButtonApply.TabIndex = 2
        Me.ButtonApply.Text = Translations.ModifiedText.Frm3_Comments_ButtonApply_Text
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Font = New System.Drawing.Font(Translations.ModifiedText.FontName, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.ForeColor = System.Drawing.Color.Black
        Me.ButtonCancel.Location = New System.Drawing.Point(389, 260)
        Me.ButtonCancel.Name = Translations.ModifiedText.Frm3_Comments_ButtonCancel_Name
        Me.ButtonCancel.Size = New System.Drawing.Size(125, 45)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = Translations.ModifiedText.Buttons_Cancel_Text
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'Frm3_Comments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(524, 312)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonApply)
        Me.Controls.Add(Me.TextBoxComment0)
        Me.MinimizeBox = False
        Me.Name = Translations.ModifiedText.Strings_Comments_Name
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Translations.ModifiedText.Strings_Comments_Text
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxComment0 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
