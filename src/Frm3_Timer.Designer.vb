<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm3_Timer
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Form
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBoxSW00 = New System.Windows.Forms.GroupBox()
        Me.ButtonStopwatchStart00 = New System.Windows.Forms.Button()
        Me.TextBoxStopwatchTime00 = New System.Windows.Forms.TextBox()
        Me.ButtonStopwatchReset00 = New System.Windows.Forms.Button()
        Me.GroupBoxTimer2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCountdownTime0 = New System.Windows.Forms.TextBox()
        Me.TextBoxCountdownTime1 = New System.Windows.Forms.TextBox()
        Me.TextBoxCountdownTime2 = New System.Windows.Forms.TextBox()
        Me.ButtonCountdownStart = New System.Windows.Forms.Button()
        Me.ButtonCountdownReset = New System.Windows.Forms.Button()
        Me.GroupBoxSW01 = New System.Windows.Forms.GroupBox()
        Me.ButtonStopwatchStart01 = New System.Windows.Forms.Button()
        Me.TextBoxStopwatchTime01 = New System.Windows.Forms.TextBox()
        Me.ButtonStopwatchReset01 = New System.Windows.Forms.Button()
        Me.TimerSW = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCD = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxSW00.SuspendLayout()
        Me.GroupBoxTimer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBoxSW01.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxSW00
        '
        Me.GroupBoxSW00.Controls.Add(Me.ButtonStopwatchStart00)
        Me.GroupBoxSW00.Controls.Add(Me.TextBoxStopwatchTime00)
        Me.GroupBoxSW00.Controls.Add(Me.ButtonStopwatchReset00)
        Me.GroupBoxSW00.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSW00.ForeColor = System.Drawing.Color.White
        Me.GroupBoxSW00.Location = New System.Drawing.Point(3, 1)
        Me.GroupBoxSW00.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSW00.Name = "GroupBoxSW00"
        Me.GroupBoxSW00.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSW00.Size = New System.Drawing.Size(205, 130)
        Me.GroupBoxSW00.TabIndex = 0
        Me.GroupBoxSW00.TabStop = False
        Me.GroupBoxSW00.Text = "Stpwtch 1"
        '
        'ButtonStopwatchStart00
        '
        Me.ButtonStopwatchStart00.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStopwatchStart00.ForeColor = System.Drawing.Color.Black
        Me.ButtonStopwatchStart00.Location = New System.Drawing.Point(8, 30)
        Me.ButtonStopwatchStart00.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonStopwatchStart00.Name = "ButtonStopwatchStart00"
        Me.ButtonStopwatchStart00.Size = New System.Drawing.Size(80, 40)
        Me.ButtonStopwatchStart00.TabIndex = 1
        Me.ButtonStopwatchStart00.Text = "Start"
        Me.ButtonStopwatchStart00.UseVisualStyleBackColor = True
        '
        'TextBoxStopwatchTime00
        '
        Me.TextBoxStopwatchTime00.BackColor = System.Drawing.Color.Black
        Me.TextBoxStopwatchTime00.Enabled = False
        Me.TextBoxStopwatchTime00.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStopwatchTime00.ForeColor = System.Drawing.Color.White
        Me.TextBoxStopwatchTime00.Location = New System.Drawing.Point(8, 78)
        Me.TextBoxStopwatchTime00.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxStopwatchTime00.Name = "TextBoxStopwatchTime00"
        Me.TextBoxStopwatchTime00.Size = New System.Drawing.Size(169, 39)
        Me.TextBoxStopwatchTime00.TabIndex = 3
        Me.TextBoxStopwatchTime00.TabStop = False
        Me.TextBoxStopwatchTime00.Text = "00:00:00.250"
        Me.TextBoxStopwatchTime00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonStopwatchReset00
        '
        Me.ButtonStopwatchReset00.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStopwatchReset00.ForeColor = System.Drawing.Color.Black
        Me.ButtonStopwatchReset00.Location = New System.Drawing.Point(97, 30)
        Me.ButtonStopwatchReset00.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonStopwatchReset00.Name = "ButtonStopwatchReset00"
        Me.ButtonStopwatchReset00.Size = New System.Drawing.Size(80, 40)
        Me.ButtonStopwatchReset00.TabIndex = 2
        Me.ButtonStopwatchReset00.Text = "Clear"
        Me.ButtonStopwatchReset00.UseVisualStyleBackColor = True
        '
        'GroupBoxTimer2
        '
        Me.GroupBoxTimer2.Controls.Add(Me.Panel1)
        Me.GroupBoxTimer2.Controls.Add(Me.ButtonCountdownStart)
        Me.GroupBoxTimer2.Controls.Add(Me.ButtonCountdownReset)
        Me.GroupBoxTimer2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTimer2.ForeColor = System.Drawing.Color.White
        Me.GroupBoxTimer2.Location = New System.Drawing.Point(417, 1)
        Me.GroupBoxTimer2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTimer2.Name = "GroupBoxTimer2"
        Me.GroupBoxTimer2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTimer2.Size = New System.Drawing.Size(185, 130)
        Me.GroupBoxTimer2.TabIndex = 8
        Me.GroupBoxTimer2.TabStop = False
        Me.GroupBoxTimer2.Text = "Count Down"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBoxCountdownTime0)
        Me.Panel1.Controls.Add(Me.TextBoxCountdownTime1)
        Me.Panel1.Controls.Add(Me.TextBoxCountdownTime2)
        Me.Panel1.Location = New System.Drawing.Point(8, 78)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 39)
        Me.Panel1.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("MS Reference Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LightGray
        Me.Label2.Location = New System.Drawing.Point(94, -5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 36)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = ":"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("MS Reference Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LightGray
        Me.Label1.Location = New System.Drawing.Point(43, -5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 36)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = ":"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxCountdownTime0
        '
        Me.TextBoxCountdownTime0.BackColor = System.Drawing.Color.Black
        Me.TextBoxCountdownTime0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCountdownTime0.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCountdownTime0.ForeColor = System.Drawing.Color.White
        Me.TextBoxCountdownTime0.Location = New System.Drawing.Point(9, 1)
        Me.TextBoxCountdownTime0.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCountdownTime0.MaxLength = 3
        Me.TextBoxCountdownTime0.Name = "TextBoxCountdownTime0"
        Me.TextBoxCountdownTime0.ShortcutsEnabled = False
        Me.TextBoxCountdownTime0.Size = New System.Drawing.Size(35, 32)
        Me.TextBoxCountdownTime0.TabIndex = 14
        Me.TextBoxCountdownTime0.TabStop = False
        Me.TextBoxCountdownTime0.Text = "00"
        Me.TextBoxCountdownTime0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCountdownTime1
        '
        Me.TextBoxCountdownTime1.BackColor = System.Drawing.Color.Black
        Me.TextBoxCountdownTime1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCountdownTime1.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCountdownTime1.ForeColor = System.Drawing.Color.White
        Me.TextBoxCountdownTime1.Location = New System.Drawing.Point(59, 1)
        Me.TextBoxCountdownTime1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCountdownTime1.MaxLength = 3
        Me.TextBoxCountdownTime1.Name = "TextBoxCountdownTime1"
        Me.TextBoxCountdownTime1.ShortcutsEnabled = False
        Me.TextBoxCountdownTime1.Size = New System.Drawing.Size(35, 32)
        Me.TextBoxCountdownTime1.TabIndex = 14
        Me.TextBoxCountdownTime1.TabStop = False
        Me.TextBoxCountdownTime1.Text = "00"
        Me.TextBoxCountdownTime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCountdownTime2
        '
        Me.TextBoxCountdownTime2.BackColor = System.Drawing.Color.Black
        Me.TextBoxCountdownTime2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCountdownTime2.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCountdownTime2.ForeColor = System.Drawing.Color.White
        Me.TextBoxCountdownTime2.Location = New System.Drawing.Point(108, 1)
        Me.TextBoxCountdownTime2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCountdownTime2.MaxLength = 3
        Me.TextBoxCountdownTime2.Name = "TextBoxCountdownTime2"
        Me.TextBoxCountdownTime2.ShortcutsEnabled = False
        Me.TextBoxCountdownTime2.Size = New System.Drawing.Size(35, 32)
        Me.TextBoxCountdownTime2.TabIndex = 14
        Me.TextBoxCountdownTime2.TabStop = False
        Me.TextBoxCountdownTime2.Text = "00"
        Me.TextBoxCountdownTime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonCountdownStart
        '
        Me.ButtonCountdownStart.Enabled = False
        Me.ButtonCountdownStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCountdownStart.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCountdownStart.ForeColor = System.Drawing.Color.Black
        Me.ButtonCountdownStart.Location = New System.Drawing.Point(8, 30)
        Me.ButtonCountdownStart.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCountdownStart.Name = "ButtonCountdownStart"
        Me.ButtonCountdownStart.Size = New System.Drawing.Size(80, 40)
        Me.ButtonCountdownStart.TabIndex = 9
        Me.ButtonCountdownStart.Text = "Start"
        Me.ButtonCountdownStart.UseVisualStyleBackColor = True
        '
        'ButtonCountdownReset
        '
        Me.ButtonCountdownReset.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCountdownReset.ForeColor = System.Drawing.Color.Black
        Me.ButtonCountdownReset.Location = New System.Drawing.Point(94, 30)
        Me.ButtonCountdownReset.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCountdownReset.Name = "ButtonCountdownReset"
        Me.ButtonCountdownReset.Size = New System.Drawing.Size(85, 40)
        Me.ButtonCountdownReset.TabIndex = 10
        Me.ButtonCountdownReset.Text = "Reset"
        Me.ButtonCountdownReset.UseVisualStyleBackColor = True
        '
        'GroupBoxSW01
        '
        Me.GroupBoxSW01.Controls.Add(Me.ButtonStopwatchStart01)
        Me.GroupBoxSW01.Controls.Add(Me.TextBoxStopwatchTime01)
        Me.GroupBoxSW01.Controls.Add(Me.ButtonStopwatchReset01)
        Me.GroupBoxSW01.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSW01.ForeColor = System.Drawing.Color.White
        Me.GroupBoxSW01.Location = New System.Drawing.Point(210, 1)
        Me.GroupBoxSW01.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSW01.Name = "GroupBoxSW01"
        Me.GroupBoxSW01.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSW01.Size = New System.Drawing.Size(205, 130)
        Me.GroupBoxSW01.TabIndex = 4
        Me.GroupBoxSW01.TabStop = False
        Me.GroupBoxSW01.Text = "Stpwtch 2"
        '
        'ButtonStopwatchStart01
        '
        Me.ButtonStopwatchStart01.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStopwatchStart01.ForeColor = System.Drawing.Color.Black
        Me.ButtonStopwatchStart01.Location = New System.Drawing.Point(8, 30)
        Me.ButtonStopwatchStart01.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonStopwatchStart01.Name = "ButtonStopwatchStart01"
        Me.ButtonStopwatchStart01.Size = New System.Drawing.Size(80, 40)
        Me.ButtonStopwatchStart01.TabIndex = 5
        Me.ButtonStopwatchStart01.Text = "Start"
        Me.ButtonStopwatchStart01.UseVisualStyleBackColor = True
        '
        'TextBoxStopwatchTime01
        '
        Me.TextBoxStopwatchTime01.BackColor = System.Drawing.Color.Black
        Me.TextBoxStopwatchTime01.Enabled = False
        Me.TextBoxStopwatchTime01.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStopwatchTime01.ForeColor = System.Drawing.Color.White
        Me.TextBoxStopwatchTime01.Location = New System.Drawing.Point(8, 78)
        Me.TextBoxStopwatchTime01.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxStopwatchTime01.Name = "TextBoxStopwatchTime01"
        Me.TextBoxStopwatchTime01.Size = New System.Drawing.Size(168, 39)
        Me.TextBoxStopwatchTime01.TabIndex = 7
        Me.TextBoxStopwatchTime01.TabStop = False
        Me.TextBoxStopwatchTime01.Text = "00:00:00.250"
        Me.TextBoxStopwatchTime01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonStopwatchReset01
        '
        Me.ButtonStopwatchReset01.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStopwatchReset01.ForeColor = System.Drawing.Color.Black
        Me.ButtonStopwatchReset01.Location = New System.Drawing.Point(96, 30)
        Me.ButtonStopwatchReset01.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonStopwatchReset01.Name = "ButtonStopwatchReset01"
        Me.ButtonStopwatchReset01.Size = New System.Drawing.Size(80, 40)
        Me.ButtonStopwatchReset01.TabIndex = 6
        Me.ButtonStopwatchReset01.Text = "Clear"
        Me.ButtonStopwatchReset01.UseVisualStyleBackColor = True
        '
        'TimerSW
        '
        Me.TimerSW.Interval = 250
        '
        'TimerCD
        '
        Me.TimerCD.Interval = 1000
        '
        'Frm3_Timer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(605, 137)
        Me.Controls.Add(Me.GroupBoxSW01)
        Me.Controls.Add(Me.GroupBoxSW00)
        Me.Controls.Add(Me.GroupBoxTimer2)
        Me.Font = New System.Drawing.Font("MS Reference Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm3_Timer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Timer"
        Me.TopMost = True
        Me.GroupBoxSW00.ResumeLayout(False)
        Me.GroupBoxSW00.PerformLayout()
        Me.GroupBoxTimer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBoxSW01.ResumeLayout(False)
        Me.GroupBoxSW01.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBoxSW00 As Windows.Forms.GroupBox
    Friend WithEvents ButtonStopwatchStart00 As Windows.Forms.Button
    Friend WithEvents TextBoxStopwatchTime00 As Windows.Forms.TextBox
    Friend WithEvents ButtonStopwatchReset00 As Windows.Forms.Button
    Friend WithEvents GroupBoxTimer2 As Windows.Forms.GroupBox
    Friend WithEvents ButtonCountdownStart As Windows.Forms.Button
    Friend WithEvents TextBoxCountdownTime0 As Windows.Forms.TextBox
    Friend WithEvents ButtonCountdownReset As Windows.Forms.Button
    Friend WithEvents TextBoxCountdownTime1 As Windows.Forms.TextBox
    Friend WithEvents TextBoxCountdownTime2 As Windows.Forms.TextBox
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents GroupBoxSW01 As Windows.Forms.GroupBox
    Friend WithEvents ButtonStopwatchStart01 As Windows.Forms.Button
    Friend WithEvents TextBoxStopwatchTime01 As Windows.Forms.TextBox
    Friend WithEvents ButtonStopwatchReset01 As Windows.Forms.Button
    Friend WithEvents TimerSW As Windows.Forms.Timer
    Friend WithEvents TimerCD As Windows.Forms.Timer
End Class
