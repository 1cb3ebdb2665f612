<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_OptionsVideo_Stream
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.CheckBoxEnableStream = New System.Windows.Forms.CheckBox()
        Me.TextBoxStreamName = New System.Windows.Forms.TextBox()
        Me.TextBoxServerURL = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxServer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxStreamSize = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CheckBoxEnableStream
        '
        Me.CheckBoxEnableStream.AutoSize = True
        Me.CheckBoxEnableStream.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEnableStream.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEnableStream.Location = New System.Drawing.Point(468, 0)
        Me.CheckBoxEnableStream.Name = My.Resources.CheckBoxEnableStream
        Me.CheckBoxEnableStream.Size = New System.Drawing.Size(73, 36)
        Me.CheckBoxEnableStream.TabIndex = 4
        Me.CheckBoxEnableStream.Text = My.Resources.Enable
        Me.CheckBoxEnableStream.UseVisualStyleBackColor = True
        '
        'TextBoxStreamName
        '
        Me.TextBoxStreamName.BackColor = System.Drawing.Color.White
        Me.TextBoxStreamName.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStreamName.Location = New System.Drawing.Point(130, 3)
        Me.TextBoxStreamName.Name = My.Resources.TextBoxStreamName
        Me.TextBoxStreamName.Size = New System.Drawing.Size(299, 22)
        Me.TextBoxStreamName.TabIndex = 1
        '
        'TextBoxServerURL
        '
        Me.TextBoxServerURL.BackColor = System.Drawing.Color.White
        Me.TextBoxServerURL.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxServerURL.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxServerURL.Name = My.Resources.TextBoxServerURL
        Me.TextBoxServerURL.Size = New System.Drawing.Size(299, 22)
        Me.TextBoxServerURL.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(2, 59)
        Me.Label3.Name = My.Resources.Label3
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = My.Resources.TextOutput
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(2, 31)
        Me.Label2.Name = My.Resources.Label2
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = My.Resources.TextServerURL
        '
        'TextBoxServer
        '
        Me.TextBoxServer.BackColor = System.Drawing.Color.Silver
        Me.TextBoxServer.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxServer.ForeColor = System.Drawing.Color.Black
        Me.TextBoxServer.Location = New System.Drawing.Point(130, 59)
        Me.TextBoxServer.Name = My.Resources.TextBoxServer
        Me.TextBoxServer.ReadOnly = True
        Me.TextBoxServer.Size = New System.Drawing.Size(299, 22)
        Me.TextBoxServer.TabIndex = 3
        Me.TextBoxServer.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(2, 3)
        Me.Label1.Name = My.Resources.Label1
        Me.Label1.Size = New System.Drawing.Size(127, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = My.Resources.TextStreamName
        '
        'ComboBoxStreamSize
        '
        Me.ComboBoxStreamSize.BackColor = System.Drawing.Color.White
        Me.ComboBoxStreamSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStreamSize.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxStreamSize.Items.AddRange(New Object() {My.Resources.Small, My.Resources.Medium, My.Resources.Large, My.Resources.ExtraLarge, My.Resources.UnlimitedSmall})
        Me.ComboBoxStreamSize.Location = New System.Drawing.Point(468, 57)
        Me.ComboBoxStreamSize.Name = My.Resources.ComboBoxStreamSize
        Me.ComboBoxStreamSize.Size = New System.Drawing.Size(74, 24)
        Me.ComboBoxStreamSize.TabIndex = 5
        Me.ComboBoxStreamSize.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font(My.Resources.PrimaryFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(440, 36)
        Me.Label5.Name = My.Resources.Label5
        Me.Label5.Size = New System.Drawing.Size(134, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = My.Resources.StreamSize
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        'UC_OptionsVideo_Stream
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.Controls.Add(Me.CheckBoxEnableStream)
        Me.Controls.Add(Me.TextBoxStreamName)
        Me.Controls.Add(Me.TextBoxServerURL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxServer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxStreamSize)
        Me.Controls.Add(Me.Label5)
        Me.Name = My.Resources.UC_OptionsVideo_Stream
        Me.Size = New System.Drawing.Size(577, 88)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBoxEnableStream As CheckBox
    Friend WithEvents TextBoxStreamName As TextBox
    Friend WithEvents TextBoxServerURL As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxServer As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxStreamSize As ComboBox
    Friend WithEvents Label5 As Label
End Class
