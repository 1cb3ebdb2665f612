<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_DataDisplayColor
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lb_NameTitle = New System.Windows.Forms.Label()
        Me.Lb_SerialTitle = New System.Windows.Forms.Label()
        Me.Lb_ValueTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_Serial = New System.Windows.Forms.Label()
        Me.Lb_ColorTitle = New System.Windows.Forms.Label()
        Me.Lb_Name = New System.Windows.Forms.Label()
        Me.Lb_Value = New System.Windows.Forms.Label()
        Me.Cb_Color = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lb_NameTitle
        '
        Me.Lb_NameTitle.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_NameTitle.AutoSize = True
        Me.Lb_NameTitle.Location = New System.Drawing.Point(3, 0)
        Me.Lb_NameTitle.Name = "Lb_NameTitle"
        Me.Lb_NameTitle.Size = New System.Drawing.Size(43, 15)
        Me.Lb_NameTitle.TabIndex = 0
        Me.Lb_NameTitle.Text = "Name"
        '
        'Lb_SerialTitle
        '
        Me.Lb_SerialTitle.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_SerialTitle.AutoSize = True
        Me.Lb_SerialTitle.Location = New System.Drawing.Point(3, 15)
        Me.Lb_SerialTitle.Name = "Lb_SerialTitle"
        Me.Lb_SerialTitle.Size = New System.Drawing.Size(58, 15)
        Me.Lb_SerialTitle.TabIndex = 1
        Me.Lb_SerialTitle.Text = "SerialNr."
        '
        'Lb_ValueTitle
        '
        Me.Lb_ValueTitle.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_ValueTitle.AutoSize = True
        Me.Lb_ValueTitle.Location = New System.Drawing.Point(3, 30)
        Me.Lb_ValueTitle.Name = "Lb_ValueTitle"
        Me.Lb_ValueTitle.Size = New System.Drawing.Size(41, 15)
        Me.Lb_ValueTitle.TabIndex = 4
        Me.Lb_ValueTitle.Text = "Value"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_NameTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Serial, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_SerialTitle, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_ColorTitle, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Name, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_ValueTitle, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Value, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Cb_Color, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(160, 74)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Lb_Serial
        '
        Me.Lb_Serial.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Serial.AutoSize = True
        Me.Lb_Serial.Location = New System.Drawing.Point(106, 15)
        Me.Lb_Serial.Name = "Lb_Serial"
        Me.Lb_Serial.Size = New System.Drawing.Size(11, 15)
        Me.Lb_Serial.TabIndex = 9
        Me.Lb_Serial.Text = ":"
        '
        'Lb_ColorTitle
        '
        Me.Lb_ColorTitle.AutoSize = True
        Me.Lb_ColorTitle.Location = New System.Drawing.Point(3, 45)
        Me.Lb_ColorTitle.Name = "Lb_ColorTitle"
        Me.Lb_ColorTitle.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Lb_ColorTitle.Size = New System.Drawing.Size(40, 20)
        Me.Lb_ColorTitle.TabIndex = 3
        Me.Lb_ColorTitle.Text = "Color"
        '
        'Lb_Name
        '
        Me.Lb_Name.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Name.AutoSize = True
        Me.Lb_Name.Location = New System.Drawing.Point(106, 0)
        Me.Lb_Name.Name = "Lb_Name"
        Me.Lb_Name.Size = New System.Drawing.Size(11, 15)
        Me.Lb_Name.TabIndex = 8
        Me.Lb_Name.Text = ":"
        '
        'Lb_Value
        '
        Me.Lb_Value.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Value.AutoSize = True
        Me.Lb_Value.Location = New System.Drawing.Point(106, 30)
        Me.Lb_Value.Name = "Lb_Value"
        Me.Lb_Value.Size = New System.Drawing.Size(11, 15)
        Me.Lb_Value.TabIndex = 12
        Me.Lb_Value.Text = ":"
        '
        'Cb_Color
        '
        Me.Cb_Color.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Cb_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Color.FormattingEnabled = True
        Me.Cb_Color.Items.AddRange(New Object() {"Blue", "DarkBlue", "Purple", "Fuchsia", "Red", "DarkRed", "Orange", "DarkOrange", "Green", "DarkGreen"})
        Me.Cb_Color.Location = New System.Drawing.Point(67, 48)
        Me.Cb_Color.Name = "Cb_Color"
        Me.Cb_Color.Size = New System.Drawing.Size(90, 23)
        Me.Cb_Color.TabIndex = 8
        '
        'UC_DataDisplayColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Luxi Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "UC_DataDisplayColor"
        Me.Size = New System.Drawing.Size(160, 74)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lb_NameTitle As Label
    Friend WithEvents Lb_SerialTitle As Label
    Friend WithEvents Lb_ValueTitle As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Cb_Color As ComboBox
    Friend WithEvents Lb_Name As Label
    Friend WithEvents Lb_Serial As Label
    Friend WithEvents Lb_Value As Label
    Friend WithEvents Lb_ColorTitle As Label
End Class
