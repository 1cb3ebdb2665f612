<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm2_TeamMember
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ButtonAddMember = New System.Windows.Forms.Button()
        Me.ButtonDeleteMember = New System.Windows.Forms.Button()
        Me.ButtonSaveMembers = New System.Windows.Forms.Button()
        Me.ButtonCancelMembers = New System.Windows.Forms.Button()
        Me.ListBoxMembers = New System.Windows.Forms.ListBox()
        Me.TextBoxMemberAdd = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ButtonAddMember
        '
        Me.ButtonAddMember.Font = New System.Drawing.Font(ML.FontDialog1, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddMember.ForeColor = System.Drawing.Color.Black
        Me.ButtonAddMember.Location = New System.Drawing.Point(197, 11)
        Me.ButtonAddMember.Name = ML.Name5134
        Me.ButtonAddMember.Size = New System.Drawing.Size(133, 50)
        Me.ButtonAddMember.TabIndex = 1
        Me.ButtonAddMember.Text = ML.Add
        Me.ButtonAddMember.UseVisualStyleBackColor = True
        '
        'ButtonDeleteMember
        '
        Me.ButtonDeleteMember.Font = New System.Drawing.Font(ML.FontDialog1, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteMember.ForeColor = System.Drawing.Color.Black
        Me.ButtonDeleteMember.Location = New System.Drawing.Point(197, 67)
        Me.ButtonDeleteMember.Name = ML.Name5135
        Me.ButtonDeleteMember.Size = New System.Drawing.Size(133, 50)
        Me.ButtonDeleteMember.TabIndex = 3
        Me.ButtonDeleteMember.Text = ML.Remove
        Me.ButtonDeleteMember.UseVisualStyleBackColor = True
        '
        'ButtonSaveMembers
        '
        Me.ButtonSaveMembers.Font = New System.Drawing.Font(ML.FontDialog1, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveMembers.Location = New System.Drawing.Point(197, 155)
        Me.ButtonSaveMembers.Name = ML.Name5136
        Me.ButtonSaveMembers.Size = New System.Drawing.Size(133, 50)
        Me.ButtonSaveMembers.TabIndex = 4
        Me.ButtonSaveMembers.Text = ML.Okay
        Me.ButtonSaveMembers.UseVisualStyleBackColor = True
        '
        'ButtonCancelMembers
        '
        Me.ButtonCancelMembers.Font = New System.Drawing.Font(ML.FontDialog1, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancelMembers.Location = New System.Drawing.Point(197, 211)
        Me.ButtonCancelMembers.Name = ML.Name5137
        Me.ButtonCancelMembers.Size = New System.Drawing.Size(133, 50)
        Me.ButtonCancelMembers.TabIndex = 5
        Me.ButtonCancelMembers.Text = ML.Cancel
        Me.ButtonCancelMembers.UseVisualStyleBackColor = True
        '
        'ListBoxMembers
        '
        Me.ListBoxMembers.Font = New System.Drawing.Font(ML.FontDialog1, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxMembers.ForeColor = System.Drawing.Color.Black
        Me.ListBoxMembers.FormattingEnabled = True
        Me.ListBoxMembers.ItemHeight = 19
        Me.ListBoxMembers.Location = New System.Drawing.Point(12, 67)
        Me.ListBoxMembers.Name = ML.Name5138
        Me.ListBoxMembers.Size = New System.Drawing.Size(179, 194)
        Me.ListBoxMembers.Sorted = True
        Me.ListBoxMembers.TabIndex = 2
        '
        'TextBoxMemberAdd
        '
        Me.TextBoxMemberAdd.Font = New System.Drawing.Font(ML.FontDialog1, 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMemberAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBoxMemberAdd.Location = New System.Drawing.Point(12, 11)
        Me.TextBoxMemberAdd.Name = ML.Name5139
        Me.TextBoxMemberAdd.Size = New System.Drawing.Size(179, 35)
        Me.TextBoxMemberAdd.TabIndex = 0
        '
        'Frm2_TeamMember
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(335, 283)
        Me.Controls.Add(Me.TextBoxMemberAdd)
        Me.Controls.Add(Me.ButtonAddMember)
        Me.Controls.Add(Me.ButtonDeleteMember)
        Me.Controls.Add(Me.ButtonCancelMembers)
        Me.Controls.Add(Me.ListBoxMembers)
        Me.Controls.Add(Me.ButtonSaveMembers)
        Me.Font = New System.Drawing.Font(ML.FontDialog1, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ML.Name4892
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonAddMember As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteMember As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveMembers As System.Windows.Forms.Button
    Friend WithEvents ButtonCancelMembers As System.Windows.Forms.Button
    Friend WithEvents ListBoxMembers As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxMemberAdd As System.Windows.Forms.TextBox
End Class
