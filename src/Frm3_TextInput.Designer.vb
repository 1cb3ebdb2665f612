<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class Frm3_TextInput
    Inherits System.Windows.Forms.Form

    'Forme remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut etre modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tb_TextInput = New System.Windows.Forms.TextBox()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.Lb_title1 = New System.Windows.Forms.Label()
        Me.Lb_Title2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tb_TextInput
        '
        Me.Tb_TextInput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Tb_TextInput.BackColor = System.Drawing.Color.Black
        Me.Tb_TextInput.Font = New System.Drawing.Font(My.Resources.KeyValue.ST(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_TextInput.ForeColor = System.Drawing.Color.LightGray
        Me.Tb_TextInput.Location = New System.Drawing.Point(3, 69)
        Me.Tb_TextInput.Multiline = True
        Me.Tb_TextInput.Name = "Tb_TextInput"
        Me.Tb_TextInput.Size = New System.Drawing.Size(104, 37)
        Me.Tb_TextInput.TabIndex = 1
        Me.Tb_TextInput.WordWrap = False
        '
        'ButtonApply
        '
        Me.ButtonApply.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonApply.Font = New System.Drawing.Font(My.Resources.KeyValue.ST(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonApply.ForeColor = System.Drawing.Color.Black
        Me.ButtonApply.Location = New System.Drawing.Point(196, 3)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(105, 45)
        Me.ButtonApply.TabIndex = 2
        Me.ButtonApply.Text = "Continuar"
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonCancel.Font = New System.Drawing.Font(My.Resources.KeyValue.ST(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.ForeColor = System.Drawing.Color.Black
        Me.ButtonCancel.Location = New System.Drawing.Point(196, 65)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(105, 45)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "Sair"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'Lb_title1
        '
        Me.Lb_title1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_title1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Lb_title1, 2)
        Me.Lb_title1.Font = New System.Drawing.Font(My.Resources.KeyValue.ST(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_title1.ForeColor = System.Drawing.Color.White
        Me.Lb_title1.Location = New System.Drawing.Point(3, 15)
        Me.Lb_title1.Name = "Lb_title1"
        Me.Lb_title1.Size = New System.Drawing.Size(63, 20)
        Me.Lb_title1.TabIndex = 4
        Me.Lb_title1.Text = "NewLabel"
        '
        'Lb_Title2
        '
        Me.Lb_Title2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_Title2.AutoSize = True
        Me.Lb_Title2.Font = New System.Drawing.Font(My.Resources.KeyValue.ST(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Title2.ForeColor = System.Drawing.Color.White
        Me.Lb_Title2.Location = New System.Drawing.Point(113, 78)
        Me.Lb_Title2.Name = "Lb_Title2"
        Me.Lb_Title2.Size = New System.Drawing.Size(63, 20)
        Me.Lb_Title2.TabIndex = 5
        Me.Lb_Title2.Text = "NewLabel"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonApply, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_title1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Title2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_TextInput, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancel, 2, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(318, 125)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'Frm3_TextInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(318, 125)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm3_TextInput"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tb_TextInput As System.Windows.Forms.TextBox
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents Lb_title1 As System.Windows.Forms.Label
    Friend WithEvents Lb_Title2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

End Class
