<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_GPSpage
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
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
        Me.B_StartGPS = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_State = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lb_Latitude = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lb_Longitude = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lb_GPSstring = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_StartGPS
        '
        Me.B_StartGPS.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.B_StartGPS.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_StartGPS.ForeColor = System.Drawing.Color.Black
        Me.B_StartGPS.Location = New System.Drawing.Point(3, 3)
        Me.B_StartGPS.Name = LS.opLS.GetLocalizeText(695)
        Me.TableLayoutPanel3.SetRowSpan(Me.B_StartGPS, 2)
        Me.B_StartGPS.Size = New System.Drawing.Size(73, 45)
        Me.B_StartGPS.TabIndex = 4
        Me.B_StartGPS.Text = LS.opLS.GetLocalizeText(693)
        Me.B_StartGPS.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 54)
        Me.ProgressBar1.Name = LS.opLS.GetLocalizeText(697)
        Me.ProgressBar1.Size = New System.Drawing.Size(73, 18)
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(15, 14)
        Me.Panel1.Name = LS.opLS.GetLocalizeText(0)
        Me.Panel1.Size = New System.Drawing.Size(666, 261)
        Me.Panel1.TabIndex = 5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = LS.opLS.GetLocalizeText(698)
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(662, 124)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = LS.opLS.GetLocalizeText(699)
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(656, 118)
        Me.TableLayoutPanel4.TabIndex = 9
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Lb_State, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.B_StartGPS, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ProgressBar1, 0, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(249, 21)
        Me.TableLayoutPanel3.Name = LS.opLS.GetLocalizeText(700)
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(158, 75)
        Me.TableLayoutPanel3.TabIndex = 8
        '
        'Lb_State
        '
        Me.Lb_State.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lb_State.AutoSize = True
        Me.Lb_State.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_State.ForeColor = System.Drawing.Color.White
        Me.Lb_State.Location = New System.Drawing.Point(89, 33)
        Me.Lb_State.Name = LS.opLS.GetLocalizeText(701)
        Me.Lb_State.Size = New System.Drawing.Size(58, 16)
        Me.Lb_State.TabIndex = 10
        Me.Lb_State.Text = LS.opLS.GetLocalizeText(694)
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Location = New System.Drawing.Point(105, 3)
        Me.Panel2.Name = LS.opLS.GetLocalizeText(702)
        Me.Panel2.Size = New System.Drawing.Size(26, 27)
        Me.Panel2.TabIndex = 9
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.57402!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 89.42598!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_Latitude, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_Longitude, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_GPSstring, 1, 5)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 124)
        Me.TableLayoutPanel2.Name = LS.opLS.GetLocalizeText(709)
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(662, 133)
        Me.TableLayoutPanel2.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = LS.opLS.GetLocalizeText(705)
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = LS.opLS.GetLocalizeText(696)
        '
        'Lb_Latitude
        '
        Me.Lb_Latitude.AutoSize = True
        Me.Lb_Latitude.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Latitude.ForeColor = System.Drawing.Color.White
        Me.Lb_Latitude.Location = New System.Drawing.Point(73, 20)
        Me.Lb_Latitude.Name = LS.opLS.GetLocalizeText(710)
        Me.Lb_Latitude.Size = New System.Drawing.Size(12, 16)
        Me.Lb_Latitude.TabIndex = 9
        Me.Lb_Latitude.Text = LS.opLS.GetLocalizeText(698)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 40)
        Me.Label2.Name = LS.opLS.GetLocalizeText(706)
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = LS.opLS.GetLocalizeText(707)
        '
        'Lb_Longitude
        '
        Me.Lb_Longitude.AutoSize = True
        Me.Lb_Longitude.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Longitude.ForeColor = System.Drawing.Color.White
        Me.Lb_Longitude.Location = New System.Drawing.Point(73, 60)
        Me.Lb_Longitude.Name = LS.opLS.GetLocalizeText(704)
        Me.Lb_Longitude.Size = New System.Drawing.Size(12, 16)
        Me.Lb_Longitude.TabIndex = 9
        Me.Lb_Longitude.Text = LS.opLS.GetLocalizeText(698)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 80)
        Me.Label3.Name = LS.opLS.GetLocalizeText(716)
        Me.Label3.Size = New System.Drawing.Size(110, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = LS.opLS.GetLocalizeText(717)
        '
        'Lb_GPSstring
        '
        Me.Lb_GPSstring.AutoSize = True
        Me.Lb_GPSstring.Font = New System.Drawing.Font(LS.opLS.GetLocalizeText(696), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_GPSstring.ForeColor = System.Drawing.Color.White
        Me.Lb_GPSstring.Location = New System.Drawing.Point(73, 100)
        Me.Lb_GPSstring.Name = LS.opLS.GetLocalizeText(703)
        Me.Lb_GPSstring.Size = New System.Drawing.Size(12, 16)
        Me.Lb_GPSstring.TabIndex = 9
        Me.Lb_GPSstring.Text = LS.opLS.GetLocalizeText(698)
        '
        'UC_GPSpage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Name = LS.opLS.GetLocalizeText(711)
        Me.Size = New System.Drawing.Size(744, 593)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents B_StartGPS As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Lb_GPSstring As Label
    Friend WithEvents Lb_Longitude As Label
    Friend WithEvents Lb_Latitude As Label
    Friend WithEvents Lb_State As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
End Class
