<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_VideoMultiPage
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Obligatoire pour le Concepteur Windows Forms
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Forms
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(UC_VideoMultiPage))
        Me.PanelMultiTwoEncoders = New System.Windows.Forms.Panel()
        Me.ButtonMulti2_4 = New System.Windows.Forms.Button()
        Me.ButtonMulti2_3 = New System.Windows.Forms.Button()
        Me.ButtonMulti2_2 = New System.Windows.Forms.Button()
        Me.ButtonMulti2_1 = New System.Windows.Forms.Button()
        Me.LabelFavoriteConfig = New System.Windows.Forms.Label()
        Me.ButtonMultiOpen = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ButtonFav3 = New System.Windows.Forms.Button()
        Me.ButtonFav1 = New System.Windows.Forms.Button()
        Me.ButtonFav2 = New System.Windows.Forms.Button()
        Me.PanelCadreMulti = New System.Windows.Forms.Panel()
        Me.Pl_Display1 = New System.Windows.Forms.Panel()
        Me.Pl_Display2 = New System.Windows.Forms.Panel()
        Me.Pl_Display3 = New System.Windows.Forms.Panel()
        Me.Pl_Display4 = New System.Windows.Forms.Panel()
        Me.PanelMultiTwoEncoders.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelCadreMulti.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMultiTwoEncoders
        '
        Me.PanelMultiTwoEncoders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelMultiTwoEncoders.AutoScroll = True
        Me.PanelMultiTwoEncoders.Controls.Add(Me.ButtonMulti2_4)
        Me.PanelMultiTwoEncoders.Controls.Add(Me.ButtonMulti2_3)
        Me.PanelMultiTwoEncoders.Controls.Add(Me.ButtonMulti2_2)
        Me.PanelMultiTwoEncoders.Controls.Add(Me.ButtonMulti2_1)
        Me.PanelMultiTwoEncoders.Location = New System.Drawing.Point(397, 18)
        Me.PanelMultiTwoEncoders.Name = "PanelMultiTwoEncoders"
        Me.PanelMultiTwoEncoders.Size = New System.Drawing.Size(110, 592)
        Me.PanelMultiTwoEncoders.TabIndex = 13
        Me.PanelMultiTwoEncoders.Visible = False
        '
        'ButtonMulti2_4
        '
        Me.ButtonMulti2_4.BackgroundImage = CType(resources.GetObject("ButtonMulti2_4.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti2_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti2_4.Location = New System.Drawing.Point(2, 301)
        Me.ButtonMulti2_4.Name = "ButtonMulti2_4"
        Me.ButtonMulti2_4.Size = New System.Drawing.Size(90, 90)
        Me.ButtonMulti2_4.TabIndex = 6
        Me.ButtonMulti2_4.TabStop = False
        Me.ButtonMulti2_4.UseVisualStyleBackColor = True
        '
        'ButtonMulti2_3
        '
        Me.ButtonMulti2_3.BackgroundImage = CType(resources.GetObject("ButtonMulti2_3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti2_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti2_3.Location = New System.Drawing.Point(2, 202)
        Me.ButtonMulti2_3.Name = "ButtonMulti2_3"
        Me.ButtonMulti2_3.Size = New System.Drawing.Size(90, 90)
        Me.ButtonMulti2_3.TabIndex = 5
        Me.ButtonMulti2_3.TabStop = False
        Me.ButtonMulti2_3.UseVisualStyleBackColor = True
        '
        'ButtonMulti2_2
        '
        Me.ButtonMulti2_2.BackgroundImage = CType(resources.GetObject("ButtonMulti2_2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti2_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti2_2.Location = New System.Drawing.Point(2, 103)
        Me.ButtonMulti2_2.Name = "ButtonMulti2_2"
        Me.ButtonMulti2_2.Size = New System.Drawing.Size(90, 90)
        Me.ButtonMulti2_2.TabIndex = 4
        Me.ButtonMulti2_2.TabStop = False
        Me.ButtonMulti2_2.UseVisualStyleBackColor = True
        '
        'ButtonMulti2_1
        '
        Me.ButtonMulti2_1.BackgroundImage = CType(resources.GetObject("ButtonMulti2_1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti2_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti2_1.Location = New System.Drawing.Point(2, 4)
        Me.ButtonMulti2_1.Name = "ButtonMulti2_1"
        Me.ButtonMulti2_1.Size = New System.Drawing.Size(90, 90)
        Me.ButtonMulti2_1.TabIndex = 3
        Me.ButtonMulti2_1.TabStop = False
        Me.ButtonMulti2_1.UseVisualStyleBackColor = True
        '
        'LabelFavoriteConfig
        '
        Me.LabelFavoriteConfig.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFavoriteConfig.AutoSize = True
        Me.LabelFavoriteConfig.Font = New System.Drawing.Font(ajd.alo.aC(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFavoriteConfig.ForeColor = System.Drawing.Color.White
        Me.LabelFavoriteConfig.Location = New System.Drawing.Point(-1, 94)
        Me.LabelFavoriteConfig.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelFavoriteConfig.Name = "LabelFavoriteConfig"
        Me.LabelFavoriteConfig.Size = New System.Drawing.Size(100, 32)
        Me.LabelFavoriteConfig.TabIndex = 12
        Me.LabelFavoriteConfig.Text = "LAYOUTS"
        Me.LabelFavoriteConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonMultiOpen
        '
        Me.ButtonMultiOpen.Font = New System.Drawing.Font(ajd.alo.aC(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMultiOpen.ForeColor = System.Drawing.Color.Black
        Me.ButtonMultiOpen.Location = New System.Drawing.Point(5, 3)
        Me.ButtonMultiOpen.Name = "ButtonMultiOpen"
        Me.ButtonMultiOpen.Size = New System.Drawing.Size(100, 70)
        Me.ButtonMultiOpen.TabIndex = 11
        Me.ButtonMultiOpen.TabStop = False
        Me.ButtonMultiOpen.Text = "MULTI VIS"
        Me.ButtonMultiOpen.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.AutoScroll = True
        Me.Panel5.Controls.Add(Me.ButtonFav3)
        Me.Panel5.Controls.Add(Me.ButtonFav1)
        Me.Panel5.Controls.Add(Me.ButtonFav2)
        Me.Panel5.Location = New System.Drawing.Point(0, 133)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(121, 457)
        Me.Panel5.TabIndex = 14
        '
        'ButtonFav3
        '
        Me.ButtonFav3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFav3.Location = New System.Drawing.Point(3, 211)
        Me.ButtonFav3.Name = "ButtonFav3"
        Me.ButtonFav3.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFav3.TabIndex = 5
        Me.ButtonFav3.TabStop = False
        Me.ButtonFav3.UseVisualStyleBackColor = True
        '
        'ButtonFav1
        '
        Me.ButtonFav1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFav1.Location = New System.Drawing.Point(3, 3)
        Me.ButtonFav1.Name = "ButtonFav1"
        Me.ButtonFav1.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFav1.TabIndex = 3
        Me.ButtonFav1.TabStop = False
        Me.ButtonFav1.UseVisualStyleBackColor = True
        '
        'ButtonFav2
        '
        Me.ButtonFav2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFav2.Location = New System.Drawing.Point(3, 107)
        Me.ButtonFav2.Name = "ButtonFav2"
        Me.ButtonFav2.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFav2.TabIndex = 4
        Me.ButtonFav2.TabStop = False
        Me.ButtonFav2.UseVisualStyleBackColor = True
        '
        'PanelCadreMulti
        '
        Me.PanelCadreMulti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCadreMulti.BackColor = System.Drawing.Color.Black
        Me.PanelCadreMulti.Controls.Add(Me.Pl_Display4)
        Me.PanelCadreMulti.Controls.Add(Me.Pl_Display3)
        Me.PanelCadreMulti.Controls.Add(Me.Pl_Display2)
        Me.PanelCadreMulti.Controls.Add(Me.Pl_Display1)
        Me.PanelCadreMulti.Location = New System.Drawing.Point(122, 4)
        Me.PanelCadreMulti.Name = "PanelCadreMulti"
        Me.PanelCadreMulti.Size = New System.Drawing.Size(618, 586)
        Me.PanelCadreMulti.TabIndex = 10
        '
        'Pl_Display1
        '
        Me.Pl_Display1.BackColor = System.Drawing.Color.Gainsboro
        Me.Pl_Display1.Location = New System.Drawing.Point(39, 74)
        Me.Pl_Display1.Name = "Pl_Display1"
        Me.Pl_Display1.Size = New System.Drawing.Size(170, 162)
        Me.Pl_Display1.TabIndex = 0
        '
        'Pl_Display2
        '
        Me.Pl_Display2.BackColor = System.Drawing.Color.Gainsboro
        Me.Pl_Display2.Location = New System.Drawing.Point(413, 70)
        Me.Pl_Display2.Name = "Pl_Display2"
        Me.Pl_Display2.Size = New System.Drawing.Size(170, 162)
        Me.Pl_Display2.TabIndex = 1
        '
        'Pl_Display3
        '
        Me.Pl_Display3.BackColor = System.Drawing.Color.Gainsboro
        Me.Pl_Display3.Location = New System.Drawing.Point(62, 340)
        Me.Pl_Display3.Name = "Pl_Display3"
        Me.Pl_Display3.Size = New System.Drawing.Size(170, 162)
        Me.Pl_Display3.TabIndex = 2
        '
        'Pl_Display4
        '
        Me.Pl_Display4.BackColor = System.Drawing.Color.Gainsboro
        Me.Pl_Display4.Location = New System.Drawing.Point(413, 278)
        Me.Pl_Display4.Name = "Pl_Display4"
        Me.Pl_Display4.Size = New System.Drawing.Size(170, 162)
        Me.Pl_Display4.TabIndex = 1
        '
        'UC_VideoMultiPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.PanelMultiTwoEncoders)
        Me.Controls.Add(Me.PanelCadreMulti)
        Me.Controls.Add(Me.ButtonMultiOpen)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.LabelFavoriteConfig)
        Me.Name = ajd.alo.agI()
        Me.Size = New System.Drawing.Size(744, 593)
        Me.PanelMultiTwoEncoders.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.PanelCadreMulti.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelMultiTwoEncoders As Panel
    Friend WithEvents ButtonMulti2_4 As Button
    Friend WithEvents ButtonMulti2_3 As Button
    Friend WithEvents ButtonMulti2_2 As Button
    Friend WithEvents ButtonMulti2_1 As Button
    Friend WithEvents LabelFavoriteConfig As Label
    Friend WithEvents ButtonMultiOpen As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents ButtonFav3 As Button
    Friend WithEvents ButtonFav1 As Button
    Friend WithEvents ButtonFav2 As Button
    Friend WithEvents PanelCadreMulti As Panel
    Friend WithEvents Pl_Display4 As Panel
    Friend WithEvents Pl_Display3 As Panel
    Friend WithEvents Pl_Display2 As Panel
    Friend WithEvents Pl_Display1 As Panel
End Class
