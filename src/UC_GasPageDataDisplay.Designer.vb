<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_GasPageDataDisplay
    Inherits System.Windows.Forms.UserControl

    'UserControl ueberschreibt den Löschvorgang zum Bereinigen der Komponentenliste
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_NameStr = New System.Windows.Forms.Label()
        Me.Lb_UnitStr1 = New System.Windows.Forms.Label()
        Me.B_DeleteChart = New System.Windows.Forms.Button()
        Me.Lb_Unit1 = New System.Windows.Forms.Label()
        Me.Lb_ValueStr1 = New System.Windows.Forms.Label()
        Me.Lb_Value1 = New System.Windows.Forms.Label()
        Me.Lb_UnitStr2 = New System.Windows.Forms.Label()
        Me.Lb_Unit2 = New System.Windows.Forms.Label()
        Me.Lb_ValueStr2 = New System.Windows.Forms.Label()
        Me.Lb_Value2 = New System.Windows.Forms.Label()
        Me.Lb_StatusStr = New System.Windows.Forms.Label()
        Me.Lb_Status = New System.Windows.Forms.Label()
        Me.Tb_Serial = New System.Windows.Forms.TextBox()
        Me.Tb_Name = New System.Windows.Forms.TextBox()
        Me.Lb_SerialStr = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_NameStr, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_UnitStr1, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.B_DeleteChart, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Unit1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_ValueStr1, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Value1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_UnitStr2, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Unit2, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_ValueStr2, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Value2, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_StatusStr, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Status, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_Serial, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_Name, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_SerialStr, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(504, 62)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Lb_NameStr
        '
        Me.Lb_NameStr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_NameStr.AutoSize = True
        Me.Lb_NameStr.BackColor = System.Drawing.Color.Transparent
        Me.Lb_NameStr.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_NameStr.ForeColor = System.Drawing.Color.White
        Me.Lb_NameStr.Location = New System.Drawing.Point(35, 9)
        Me.Lb_NameStr.Name = "Lb_NameStr"
        Me.Lb_NameStr.Size = New System.Drawing.Size(45, 16)
        Me.Lb_NameStr.TabIndex = 14
        Me.Lb_NameStr.Text = "Name"
        '
        'Lb_UnitStr1
        '
        Me.Lb_UnitStr1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_UnitStr1.AutoSize = True
        Me.Lb_UnitStr1.BackColor = System.Drawing.Color.Transparent
        Me.Lb_UnitStr1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_UnitStr1.ForeColor = System.Drawing.Color.White
        Me.Lb_UnitStr1.Location = New System.Drawing.Point(205, 9)
        Me.Lb_UnitStr1.Name = "Lb_UnitStr1"
        Me.Lb_UnitStr1.Size = New System.Drawing.Size(37, 16)
        Me.Lb_UnitStr1.TabIndex = 2
        Me.Lb_UnitStr1.Text = "Mode"
        '
        'B_DeleteChart
        '
        Me.B_DeleteChart.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.B_DeleteChart.AutoSize = True
        Me.B_DeleteChart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_DeleteChart.BackColor = System.Drawing.Color.Gainsboro
        Me.B_DeleteChart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DeleteChart.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DeleteChart.ForeColor = System.Drawing.Color.Black
        Me.B_DeleteChart.Location = New System.Drawing.Point(456, 3)
        Me.B_DeleteChart.Name = "B_DeleteChart"
        Me.B_DeleteChart.Size = New System.Drawing.Size(45, 28)
        Me.B_DeleteChart.TabIndex = 34
        Me.B_DeleteChart.TabStop = False
        Me.B_DeleteChart.Text = "Delete"
        Me.B_DeleteChart.UseVisualStyleBackColor = False
        '
        'Lb_Unit1
        '
        Me.Lb_Unit1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Unit1.AutoSize = True
        Me.Lb_Unit1.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Unit1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Unit1.ForeColor = System.Drawing.Color.White
        Me.Lb_Unit1.Location = New System.Drawing.Point(217, 40)
        Me.Lb_Unit1.Name = "Lb_Unit1"
        Me.Lb_Unit1.Size = New System.Drawing.Size(12, 16)
        Me.Lb_Unit1.TabIndex = 5
        Me.Lb_Unit1.Text = "-"
        '
        'Lb_ValueStr1
        '
        Me.Lb_ValueStr1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_ValueStr1.AutoSize = True
        Me.Lb_ValueStr1.BackColor = System.Drawing.Color.Transparent
        Me.Lb_ValueStr1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_ValueStr1.ForeColor = System.Drawing.Color.White
        Me.Lb_ValueStr1.Location = New System.Drawing.Point(248, 9)
        Me.Lb_ValueStr1.Name = "Lb_ValueStr1"
        Me.Lb_ValueStr1.Size = New System.Drawing.Size(48, 16)
        Me.Lb_ValueStr1.TabIndex = 3
        Me.Lb_ValueStr1.Text = "Status"
        '
        'Lb_Value1
        '
        Me.Lb_Value1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Value1.AutoSize = True
        Me.Lb_Value1.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Value1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Value1.ForeColor = System.Drawing.Color.White
        Me.Lb_Value1.Location = New System.Drawing.Point(266, 40)
        Me.Lb_Value1.Name = "Lb_Value1"
        Me.Lb_Value1.Size = New System.Drawing.Size(12, 16)
        Me.Lb_Value1.TabIndex = 6
        Me.Lb_Value1.Text = "-"
        '
        'Lb_UnitStr2
        '
        Me.Lb_UnitStr2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_UnitStr2.AutoSize = True
        Me.Lb_UnitStr2.BackColor = System.Drawing.Color.Transparent
        Me.Lb_UnitStr2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_UnitStr2.ForeColor = System.Drawing.Color.White
        Me.Lb_UnitStr2.Location = New System.Drawing.Point(302, 9)
        Me.Lb_UnitStr2.Name = "Lb_UnitStr2"
        Me.Lb_UnitStr2.Size = New System.Drawing.Size(37, 16)
        Me.Lb_UnitStr2.TabIndex = 36
        Me.Lb_UnitStr2.Text = "Mode"
        '
        'Lb_Unit2
        '
        Me.Lb_Unit2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Unit2.AutoSize = True
        Me.Lb_Unit2.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Unit2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Unit2.ForeColor = System.Drawing.Color.White
        Me.Lb_Unit2.Location = New System.Drawing.Point(314, 40)
        Me.Lb_Unit2.Name = "Lb_Unit2"
        Me.Lb_Unit2.Size = New System.Drawing.Size(12, 16)
        Me.Lb_Unit2.TabIndex = 37
        Me.Lb_Unit2.Text = "-"
        '
        'Lb_ValueStr2
        '
        Me.Lb_ValueStr2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_ValueStr2.AutoSize = True
        Me.Lb_ValueStr2.BackColor = System.Drawing.Color.Transparent
        Me.Lb_ValueStr2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_ValueStr2.ForeColor = System.Drawing.Color.White
        Me.Lb_ValueStr2.Location = New System.Drawing.Point(345, 9)
        Me.Lb_ValueStr2.Name = "Lb_ValueStr2"
        Me.Lb_ValueStr2.Size = New System.Drawing.Size(48, 16)
        Me.Lb_ValueStr2.TabIndex = 38
        Me.Lb_ValueStr2.Text = "Status"
        '
        'Lb_Value2
        '
        Me.Lb_Value2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Value2.AutoSize = True
        Me.Lb_Value2.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Value2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Value2.ForeColor = System.Drawing.Color.White
        Me.Lb_Value2.Location = New System.Drawing.Point(363, 40)
        Me.Lb_Value2.Name = "Lb_Value2"
        Me.Lb_Value2.Size = New System.Drawing.Size(12, 16)
        Me.Lb_Value2.TabIndex = 39
        Me.Lb_Value2.Text = "-"
        '
        'Lb_StatusStr
        '
        Me.Lb_StatusStr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_StatusStr.AutoSize = True
        Me.Lb_StatusStr.BackColor = System.Drawing.Color.Transparent
        Me.Lb_StatusStr.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_StatusStr.ForeColor = System.Drawing.Color.White
        Me.Lb_StatusStr.Location = New System.Drawing.Point(399, 9)
        Me.Lb_StatusStr.Name = "Lb_StatusStr"
        Me.Lb_StatusStr.Size = New System.Drawing.Size(51, 16)
        Me.Lb_StatusStr.TabIndex = 1
        Me.Lb_StatusStr.Text = "Socket"
        '
        'Lb_Status
        '
        Me.Lb_Status.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Status.AutoSize = True
        Me.Lb_Status.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Status.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Status.ForeColor = System.Drawing.Color.White
        Me.Lb_Status.Location = New System.Drawing.Point(418, 40)
        Me.Lb_Status.Name = "Lb_Status"
        Me.Lb_Status.Size = New System.Drawing.Size(12, 16)
        Me.Lb_Status.TabIndex = 4
        Me.Lb_Status.Text = "-"
        '
        'Tb_Serial
        '
        Me.Tb_Serial.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_Serial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Serial.Location = New System.Drawing.Point(109, 37)
        Me.Tb_Serial.Name = "Tb_Serial"
        Me.Tb_Serial.Size = New System.Drawing.Size(90, 22)
        Me.Tb_Serial.TabIndex = 2
        '
        'Tb_Name
        '
        Me.Tb_Name.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tb_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_Name.Location = New System.Drawing.Point(13, 37)
        Me.Tb_Name.Name = "Tb_Name"
        Me.Tb_Name.Size = New System.Drawing.Size(90, 22)
        Me.Tb_Name.TabIndex = 1
        '
        'Lb_SerialStr
        '
        Me.Lb_SerialStr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_SerialStr.AutoSize = True
        Me.Lb_SerialStr.BackColor = System.Drawing.Color.Transparent
        Me.Lb_SerialStr.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SerialStr.ForeColor = System.Drawing.Color.White
        Me.Lb_SerialStr.Location = New System.Drawing.Point(129, 9)
        Me.Lb_SerialStr.Name = "Lb_SerialStr"
        Me.Lb_SerialStr.Size = New System.Drawing.Size(50, 16)
        Me.Lb_SerialStr.TabIndex = 0
        Me.Lb_SerialStr.Text = "Serial #"
        '
        'UC_GasPageDataDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "UC_GasPageDataDisplay"
        Me.Size = New System.Drawing.Size(504, 62)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Lb_SerialStr As Label
    Friend WithEvents Lb_StatusStr As Label
    Friend WithEvents Lb_UnitStr1 As Label
    Friend WithEvents Lb_ValueStr1 As Label
    Friend WithEvents Lb_Status As Label
    Friend WithEvents Lb_Unit1 As Label
    Friend WithEvents Lb_Value1 As Label
    Friend WithEvents Tb_Serial As TextBox
    Friend WithEvents Lb_NameStr As Label
    Friend WithEvents Tb_Name As TextBox
    Friend WithEvents B_DeleteChart As Button
    Friend WithEvents Lb_UnitStr2 As Label
    Friend WithEvents Lb_Unit2 As Label
    Friend WithEvents Lb_ValueStr2 As Label
    Friend WithEvents Lb_Value2 As Label
End Class
