<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm3_SnapshotPreview
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm3_SnapshotPreview))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelSnapshotWindowWillClose = New System.Windows.Forms.Label()
        Me.LabelSnapshotTime = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(350, 262)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'LabelSnapshotWindowWillClose
        '
        Me.LabelSnapshotWindowWillClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelSnapshotWindowWillClose.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSnapshotWindowWillClose.ForeColor = System.Drawing.Color.White
        Me.LabelSnapshotWindowWillClose.Location = New System.Drawing.Point(12, 266)
        Me.LabelSnapshotWindowWillClose.Name = "LabelSnapshotWindowWillClose"
        Me.LabelSnapshotWindowWillClose.Size = New System.Drawing.Size(364, 43)
        Me.LabelSnapshotWindowWillClose.TabIndex = 35
        Me.LabelSnapshotWindowWillClose.Text = "Label"
        '
        'LabelSnapshotTime
        '
        Me.LabelSnapshotTime.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelSnapshotTime.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSnapshotTime.ForeColor = System.Drawing.Color.White
        Me.LabelSnapshotTime.Location = New System.Drawing.Point(150, 294)
        Me.LabelSnapshotTime.Name = "LabelSnapshotTime"
        Me.LabelSnapshotTime.Size = New System.Drawing.Size(42, 23)
        Me.LabelSnapshotTime.TabIndex = 35
        Me.LabelSnapshotTime.Text = "Label"
        '
        'Frm3_SnapshotPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 322)
        Me.Controls.Add(Me.LabelSnapshotTime)
        Me.Controls.Add(Me.LabelSnapshotWindowWillClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 350)
        Me.Name = "Frm3_SnapshotPreview"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LabelSnapshotWindowWillClose As Label
    Friend WithEvents LabelSnapshotTime As Label
End Class
