<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm0_ProgressBar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm0_ProgressBar))
        Me.LabelMessageDescription = New System.Windows.Forms.Label()
        Me.ProgressBarCopyFolder = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'LabelMessageDescription
        '
        Me.LabelMessageDescription.AutoSize = True
        Me.LabelMessageDescription.Location = New System.Drawing.Point(14, 17)
        Me.LabelMessageDescription.Name = Translations.ModifiedText.TransferProgress_LabelMessageDescription_Name
        Me.LabelMessageDescription.Size = New System.Drawing.Size(75, 15)
        Me.LabelMessageDescription.TabIndex = 0
        Me.LabelMessageDescription.Text = Translations.ModifiedText.Strings_SavingCopy_Text
        '
        'ProgressBarCopyFolder
        '
        Me.ProgressBarCopyFolder.Location = New System.Drawing.Point(17, 35)
        Me.ProgressBarCopyFolder.Name = Translations.ModifiedText.TransferProgress_ProgressBarCopyFolder_Name
        Me.ProgressBarCopyFolder.Size = New System.Drawing.Size(257, 24)
        Me.ProgressBarCopyFolder.TabIndex = 1
        '
        'Frm0_ProgressBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(296, 84)
        Me.Controls.Add(Me.ProgressBarCopyFolder)
        Me.Controls.Add(Me.LabelMessageDescription)
        Me.Font = New System.Drawing.Font(Translations.ModifiedText.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Translations.ModifiedText.TransferProgress_frm_Name
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = Translations.ModifiedText.Strings_SavingCopy_Text
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMessageDescription As System.Windows.Forms.Label
    Friend WithEvents ProgressBarCopyFolder As System.Windows.Forms.ProgressBar

End Class
