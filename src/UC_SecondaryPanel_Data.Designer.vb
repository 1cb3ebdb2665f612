<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_SecondaryPanel_Data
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
        Me.FLP = New System.Windows.Forms.FlowLayoutPanel()
        Me.Lb_PagesName = New System.Windows.Forms.Label()
        Me.Lb_PagesContent = New System.Windows.Forms.Label()
        Me.Lb_PagesContentUnderWater = New System.Windows.Forms.Label()
        Me.Lb_PagesContentUnderWater2 = New System.Windows.Forms.Label()
        Me.Lb_PagesContentSpeed = New System.Windows.Forms.Label()
        Me.Pb_Heart = New System.Windows.Forms.PictureBox()
        Me.Maxz = New System.Windows.Forms.Label()
        Me.Z1 = New System.Windows.Forms.Label()
        Me.b1 = New System.Windows.Forms.Label()
        Me.noDeco = New System.Windows.Forms.Label()
        Me.UC_DiveType = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.ButtonStartDive = New System.Windows.Forms.Button()
        Me.FLP.SuspendLayout()
        Me.SuspendLayout()
        '
        'FLP
        '
        Me.FLP.AutoSize = True
        Me.FLP.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FLP.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP.WrapContents = False
        Me.FLP.Controls.AddRange(New System.Windows.Forms.Control() {Me.Lb_PagesName, Me.Lb_PagesContent, Me.Lb_PagesContentUnderWater, Me.Lb_PagesContentUnderWater2, Me.Lb_PagesContentSpeed, Me.Pb_Heart, Me.Maxz, Me.Z1, Me.b1, Me.noDeco, Me.UC_DiveType, Me.Label170, Me.ButtonStartDive})
        Me.FLP.Location = New System.Drawing.Point(0, 0)
        Me.FLP.Name = "FLP"
        '
        'Labels
        '
        For Each lb As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Lb_PagesName, Me.Lb_PagesContent, Me.Lb_PagesContentUnderWater, Me.Lb_PagesContentUnderWater2, Me.Lb_PagesContentSpeed, Me.Maxz, Me.Z1, Me.b1, Me.noDeco, Me.UC_DiveType, Me.Label170}
            lb.AutoSize = True
            lb.Font = New System.Drawing.Font(SharedSub.font, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            lb.ForeColor = System.Drawing.Color.White
        Next
        Me.Lb_PagesName.ForeColor = System.Drawing.Color.DarkOrange
        '
        'Pb_Heart
        '
        Me.Pb_Heart.Name = "Pb_Heart"
        Me.Pb_Heart.Size = New System.Drawing.Size(24, 24)
        Me.Pb_Heart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pb_Heart.Visible = False
        '
        'ButtonStartDive
        '
        Me.ButtonStartDive.AutoSize = True
        Me.ButtonStartDive.Name = "ButtonStartDive"
        Me.ButtonStartDive.UseVisualStyleBackColor = True
        Me.ButtonStartDive.Visible = False
        '
        'UC_SecondaryPanel_Data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.FLP)
        Me.Name = "UC_SecondaryPanel_Data"
        Me.FLP.ResumeLayout(False)
        Me.FLP.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FLP As FlowLayoutPanel
    Friend WithEvents Lb_PagesName As Label
    Friend WithEvents Lb_PagesContent As Label
    Friend WithEvents Lb_PagesContentUnderWater As Label
    Friend WithEvents Lb_PagesContentUnderWater2 As Label
    Friend WithEvents Lb_PagesContentSpeed As Label
    Friend WithEvents Pb_Heart As PictureBox
    Friend WithEvents Maxz As Label
    Friend WithEvents Z1 As Label
    Friend WithEvents b1 As Label
    Friend WithEvents noDeco As Label
    Friend WithEvents UC_DiveType As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents ButtonStartDive As Button
End Class
