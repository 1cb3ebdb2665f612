<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_OptionsDepthPage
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelDefaultZero = New System.Windows.Forms.Label()
        Me.GroupBoxDivingDevices = New System.Windows.Forms.GroupBox()
        Me.LabelSensorName = New System.Windows.Forms.Label()
        Me.LabelCustomZero = New System.Windows.Forms.Label()
        Me.PanelDevices = New System.Windows.Forms.Panel()
        Me.LabelTempInfo = New System.Windows.Forms.Label()
        Me.LabelSensorAdress = New System.Windows.Forms.Label()
        Me.LabelPressureInfo = New System.Windows.Forms.Label()
        Me.B_AutoConfigure = New System.Windows.Forms.Button()
        Me.GroupBoxUnits = New System.Windows.Forms.GroupBox()
        Me.GroupBoxTempUnits = New System.Windows.Forms.GroupBox()
        Me.ButtonCelsius = New System.Windows.Forms.Button()
        Me.ButtonFarenheit = New System.Windows.Forms.Button()
        Me.GroupBoxDepthUnit = New System.Windows.Forms.GroupBox()
        Me.ButtonFFW = New System.Windows.Forms.Button()
        Me.ButtonFSW = New System.Windows.Forms.Button()
        Me.ButtonMFW = New System.Windows.Forms.Button()
        Me.ButtonMSW = New System.Windows.Forms.Button()
        Me.GroupBoxDevices = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.B_SuppDevices = New System.Windows.Forms.Button()
        Me.Gb_SuppDevices = New System.Windows.Forms.GroupBox()
        Me.Lb_SuppDeviceNames = New System.Windows.Forms.Label()
        Me.Lb_SuppDevicesCustomZero = New System.Windows.Forms.Label()
        Me.Panel_SuppDevices = New System.Windows.Forms.Panel()
        Me.Lb_SuppDevicesTemperature = New System.Windows.Forms.Label()
        Me.Lb_SuppDevicesInitialP = New System.Windows.Forms.Label()
        Me.Lb_SuppDeviceAddresses = New System.Windows.Forms.Label()
        Me.Lb_SuppDevicesActualP = New System.Windows.Forms.Label()
        Me.Gb_AutoGenReport = New System.Windows.Forms.GroupBox()
        Me.B_AutoGenReport = New System.Windows.Forms.Button()
        Me.GroupBoxDivingDevices.SuspendLayout()
        Me.GroupBoxUnits.SuspendLayout()
        Me.GroupBoxTempUnits.SuspendLayout()
        Me.GroupBoxDepthUnit.SuspendLayout()
        Me.GroupBoxDevices.SuspendLayout()
        Me.Gb_SuppDevices.SuspendLayout()
        Me.Gb_AutoGenReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelDefaultZero
        '
        Me.LabelDefaultZero.AutoSize = True
        Me.LabelDefaultZero.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDefaultZero.ForeColor = System.Drawing.Color.White
        Me.LabelDefaultZero.Location = New System.Drawing.Point(5, 166)
        Me.LabelDefaultZero.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDefaultZero.Name = "LabelDefaultZero"
        Me.LabelDefaultZero.Size = New System.Drawing.Size(130, 15)
        Me.LabelDefaultZero.TabIndex = 15
        Me.LabelDefaultZero.Text = "Default Atm. Press."
        '
        'GroupBoxDivingDevices
        '
        Me.GroupBoxDivingDevices.Controls.Add(Me.LabelSensorName)
        Me.GroupBoxDivingDevices.Controls.Add(Me.LabelCustomZero)
        Me.GroupBoxDivingDevices.Controls.Add(Me.PanelDevices)
        Me.GroupBoxDivingDevices.Controls.Add(Me.LabelTempInfo)
        Me.GroupBoxDivingDevices.Controls.Add(Me.LabelDefaultZero)
        Me.GroupBoxDivingDevices.Controls.Add(Me.LabelSensorAdress)
        Me.GroupBoxDivingDevices.Controls.Add(Me.LabelPressureInfo)
        Me.GroupBoxDivingDevices.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDivingDevices.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxDivingDevices.Location = New System.Drawing.Point(5, 20)
        Me.GroupBoxDivingDevices.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDivingDevices.Name = "GroupBoxDivingDevices"
        Me.GroupBoxDivingDevices.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDivingDevices.Size = New System.Drawing.Size(540, 295)
        Me.GroupBoxDivingDevices.TabIndex = 34
        Me.GroupBoxDivingDevices.TabStop = False
        Me.GroupBoxDivingDevices.Text = "Main Depth Devices"
        '
        'LabelSensorName
        '
        Me.LabelSensorName.AutoSize = True
        Me.LabelSensorName.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensorName.ForeColor = System.Drawing.Color.White
        Me.LabelSensorName.Location = New System.Drawing.Point(5, 29)
        Me.LabelSensorName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSensorName.Name = "LabelSensorName"
        Me.LabelSensorName.Size = New System.Drawing.Size(64, 18)
        Me.LabelSensorName.TabIndex = 41
        Me.LabelSensorName.Text = "Address"
        '
        'LabelCustomZero
        '
        Me.LabelCustomZero.AutoSize = True
        Me.LabelCustomZero.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCustomZero.ForeColor = System.Drawing.Color.White
        Me.LabelCustomZero.Location = New System.Drawing.Point(5, 243)
        Me.LabelCustomZero.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCustomZero.Name = "LabelCustomZero"
        Me.LabelCustomZero.Size = New System.Drawing.Size(102, 18)
        Me.LabelCustomZero.TabIndex = 31
        Me.LabelCustomZero.Text = "Pressure (hPa)"
        '
        'PanelDevices
        '
        Me.PanelDevices.AutoScroll = True
        Me.PanelDevices.Location = New System.Drawing.Point(145, 18)
        Me.PanelDevices.Name = "PanelDevices"
        Me.PanelDevices.Size = New System.Drawing.Size(393, 268)
        Me.PanelDevices.TabIndex = 30
        '
        'LabelTempInfo
        '
        Me.LabelTempInfo.AutoSize = True
        Me.LabelTempInfo.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTempInfo.ForeColor = System.Drawing.Color.White
        Me.LabelTempInfo.Location = New System.Drawing.Point(5, 181)
        Me.LabelTempInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTempInfo.Name = "LabelTempInfo"
        Me.LabelTempInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTempInfo.Size = New System.Drawing.Size(89, 15)
        Me.LabelTempInfo.TabIndex = 13
        Me.LabelTempInfo.Text = "Temperature"
        '
        'LabelSensorAdress
        '
        Me.LabelSensorAdress.AutoSize = True
        Me.LabelSensorAdress.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensorAdress.ForeColor = System.Drawing.Color.White
        Me.LabelSensorAdress.Location = New System.Drawing.Point(5, 117)
        Me.LabelSensorAdress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSensorAdress.Name = "LabelSensorAdress"
        Me.LabelSensorAdress.Size = New System.Drawing.Size(74, 18)
        Me.LabelSensorAdress.TabIndex = 29
        Me.LabelSensorAdress.Text = "Pressure"
        '
        'LabelPressureInfo
        '
        Me.LabelPressureInfo.AutoSize = True
        Me.LabelPressureInfo.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPressureInfo.ForeColor = System.Drawing.Color.White
        Me.LabelPressureInfo.Location = New System.Drawing.Point(5, 151)
        Me.LabelPressureInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPressureInfo.Name = "LabelPressureInfo"
        Me.LabelPressureInfo.Size = New System.Drawing.Size(136, 15)
        Me.LabelPressureInfo.TabIndex = 15
        Me.LabelPressureInfo.Text = "Default Atm. Press."
        '
        'B_AutoConfigure
        '
        Me.B_AutoConfigure.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_AutoConfigure.ForeColor = System.Drawing.Color.Black
        Me.B_AutoConfigure.Location = New System.Drawing.Point(550, 20)
        Me.B_AutoConfigure.Margin = New System.Windows.Forms.Padding(4)
        Me.B_AutoConfigure.Name = "B_AutoConfigure"
        Me.B_AutoConfigure.Size = New System.Drawing.Size(161, 55)
        Me.B_AutoConfigure.TabIndex = 8
        Me.B_AutoConfigure.Text = "AUTO CONFIGURE"
        Me.B_AutoConfigure.UseVisualStyleBackColor = True
        '
        'GroupBoxUnits
        '
        Me.GroupBoxUnits.Controls.Add(Me.GroupBoxTempUnits)
        Me.GroupBoxUnits.Controls.Add(Me.GroupBoxDepthUnit)
        Me.GroupBoxUnits.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxUnits.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxUnits.Location = New System.Drawing.Point(4, 4)
        Me.GroupBoxUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxUnits.Name = "GroupBoxUnits"
        Me.GroupBoxUnits.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxUnits.Size = New System.Drawing.Size(545, 110)
        Me.GroupBoxUnits.TabIndex = 35
        Me.GroupBoxUnits.TabStop = False
        Me.GroupBoxUnits.Text = "Units"
        '
        'GroupBoxTempUnits
        '
        Me.GroupBoxTempUnits.Controls.Add(Me.ButtonCelsius)
        Me.GroupBoxTempUnits.Controls.Add(Me.ButtonFarenheit)
        Me.GroupBoxTempUnits.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTempUnits.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxTempUnits.Location = New System.Drawing.Point(355, 15)
        Me.GroupBoxTempUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTempUnits.Name = "GroupBoxTempUnits"
        Me.GroupBoxTempUnits.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTempUnits.Size = New System.Drawing.Size(180, 85)
        Me.GroupBoxTempUnits.TabIndex = 14
        Me.GroupBoxTempUnits.TabStop = False
        Me.GroupBoxTempUnits.Text = "Temperature (°F, °C)"
        '
        'ButtonCelsius
        '
        Me.ButtonCelsius.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCelsius.ForeColor = System.Drawing.Color.Black
        Me.ButtonCelsius.Location = New System.Drawing.Point(93, 22)
        Me.ButtonCelsius.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCelsius.Name = "ButtonCelsius"
        Me.ButtonCelsius.Size = New System.Drawing.Size(80, 50)
        Me.ButtonCelsius.TabIndex = 6
        Me.ButtonCelsius.Text = "C"
        Me.ButtonCelsius.UseVisualStyleBackColor = True
        '
        'ButtonFarenheit
        '
        Me.ButtonFarenheit.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFarenheit.ForeColor = System.Drawing.Color.Black
        Me.ButtonFarenheit.Location = New System.Drawing.Point(5, 22)
        Me.ButtonFarenheit.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonFarenheit.Name = "ButtonFarenheit"
        Me.ButtonFarenheit.Size = New System.Drawing.Size(80, 50)
        Me.ButtonFarenheit.TabIndex = 5
        Me.ButtonFarenheit.Text = "F"
        Me.ButtonFarenheit.UseVisualStyleBackColor = True
        '
        'GroupBoxDepthUnit
        '
        Me.GroupBoxDepthUnit.Controls.Add(Me.ButtonFFW)
        Me.GroupBoxDepthUnit.Controls.Add(Me.ButtonFSW)
        Me.GroupBoxDepthUnit.Controls.Add(Me.ButtonMFW)
        Me.GroupBoxDepthUnit.Controls.Add(Me.ButtonMSW)
        Me.GroupBoxDepthUnit.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDepthUnit.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxDepthUnit.Location = New System.Drawing.Point(5, 15)
        Me.GroupBoxDepthUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDepthUnit.Name = "GroupBoxDepthUnit"
        Me.GroupBoxDepthUnit.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDepthUnit.Size = New System.Drawing.Size(346, 85)
        Me.GroupBoxDepthUnit.TabIndex = 11
        Me.GroupBoxDepthUnit.TabStop = False
        Me.GroupBoxDepthUnit.Text = "Depth/Pressure (ft, m)"
        '
        'ButtonFFW
        '
        Me.ButtonFFW.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFFW.ForeColor = System.Drawing.Color.Black
        Me.ButtonFFW.Location = New System.Drawing.Point(90, 22)
        Me.ButtonFFW.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonFFW.Name = "ButtonFFW"
        Me.ButtonFFW.Size = New System.Drawing.Size(80, 50)
        Me.ButtonFFW.TabIndex = 2
        Me.ButtonFFW.Text = "ffw"
        Me.ButtonFFW.UseVisualStyleBackColor = True
        '
        'ButtonFSW
        '
        Me.ButtonFSW.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFSW.ForeColor = System.Drawing.Color.Black
        Me.ButtonFSW.Location = New System.Drawing.Point(5, 22)
        Me.ButtonFSW.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonFSW.Name = "ButtonFSW"
        Me.ButtonFSW.Size = New System.Drawing.Size(80, 50)
        Me.ButtonFSW.TabIndex = 1
        Me.ButtonFSW.Text = "fsw"
        Me.ButtonFSW.UseVisualStyleBackColor = True
        '
        'ButtonMFW
        '
        Me.ButtonMFW.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMFW.ForeColor = System.Drawing.Color.Black
        Me.ButtonMFW.Location = New System.Drawing.Point(260, 22)
        Me.ButtonMFW.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMFW.Name = "ButtonMFW"
        Me.ButtonMFW.Size = New System.Drawing.Size(80, 50)
        Me.ButtonMFW.TabIndex = 4
        Me.ButtonMFW.Text = "mfw"
        Me.ButtonMFW.UseVisualStyleBackColor = True
        '
        'ButtonMSW
        '
        Me.ButtonMSW.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMSW.ForeColor = System.Drawing.Color.Black
        Me.ButtonMSW.Location = New System.Drawing.Point(175, 22)
        Me.ButtonMSW.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMSW.Name = "ButtonMSW"
        Me.ButtonMSW.Size = New System.Drawing.Size(80, 50)
        Me.ButtonMSW.TabIndex = 3
        Me.ButtonMSW.Text = "msw"
        Me.ButtonMSW.UseVisualStyleBackColor = True
        '
        'GroupBoxDevices
        '
        Me.GroupBoxDevices.Controls.Add(Me.ProgressBar1)
        Me.GroupBoxDevices.Controls.Add(Me.B_SuppDevices)
        Me.GroupBoxDevices.Controls.Add(Me.Gb_SuppDevices)
        Me.GroupBoxDevices.Controls.Add(Me.GroupBoxDivingDevices)
        Me.GroupBoxDevices.Controls.Add(Me.B_AutoConfigure)
        Me.GroupBoxDevices.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDevices.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxDevices.Location = New System.Drawing.Point(4, 122)
        Me.GroupBoxDevices.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDevices.Name = "GroupBoxDevices"
        Me.GroupBoxDevices.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDevices.Size = New System.Drawing.Size(719, 625)
        Me.GroupBoxDevices.TabIndex = 40
        Me.GroupBoxDevices.TabStop = False
        Me.GroupBoxDevices.Text = "Available Devices"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(550, 79)
        Me.ProgressBar1.Maximum = 101
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(161, 25)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 41
        Me.ProgressBar1.Visible = False
        '
        'B_SuppDevices
        '
        Me.B_SuppDevices.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_SuppDevices.BackColor = System.Drawing.Color.Maroon
        Me.B_SuppDevices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SuppDevices.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold)
        Me.B_SuppDevices.ForeColor = System.Drawing.Color.White
        Me.B_SuppDevices.Location = New System.Drawing.Point(549, 566)
        Me.B_SuppDevices.Name = "B_SuppDevices"
        Me.B_SuppDevices.Size = New System.Drawing.Size(163, 50)
        Me.B_SuppDevices.TabIndex = 9
        Me.B_SuppDevices.Text = "Supplementary Devices"
        Me.B_SuppDevices.UseVisualStyleBackColor = False
        '
        'Gb_SuppDevices
        '
        Me.Gb_SuppDevices.Controls.Add(Me.Lb_SuppDeviceNames)
        Me.Gb_SuppDevices.Controls.Add(Me.Lb_SuppDevicesCustomZero)
        Me.Gb_SuppDevices.Controls.Add(Me.Panel_SuppDevices)
        Me.Gb_SuppDevices.Controls.Add(Me.Lb_SuppDevicesTemperature)
        Me.Gb_SuppDevices.Controls.Add(Me.Lb_SuppDevicesInitialP)
        Me.Gb_SuppDevices.Controls.Add(Me.Lb_SuppDeviceAddresses)
        Me.Gb_SuppDevices.Controls.Add(Me.Lb_SuppDevicesActualP)
        Me.Gb_SuppDevices.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb_SuppDevices.ForeColor = System.Drawing.Color.DarkOrange
        Me.Gb_SuppDevices.Location = New System.Drawing.Point(5, 323)
        Me.Gb_SuppDevices.Margin = New System.Windows.Forms.Padding(4)
        Me.Gb_SuppDevices.Name = "Gb_SuppDevices"
        Me.Gb_SuppDevices.Padding = New System.Windows.Forms.Padding(4)
        Me.Gb_SuppDevices.Size = New System.Drawing.Size(540, 295)
        Me.Gb_SuppDevices.TabIndex = 39
        Me.Gb_SuppDevices.TabStop = False
        Me.Gb_SuppDevices.Text = "Supplementary Devices"
        '
        'Lb_SuppDeviceNames
        '
        Me.Lb_SuppDeviceNames.AutoSize = True
        Me.Lb_SuppDeviceNames.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SuppDeviceNames.ForeColor = System.Drawing.Color.White
        Me.Lb_SuppDeviceNames.Location = New System.Drawing.Point(5, 29)
        Me.Lb_SuppDeviceNames.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_SuppDeviceNames.Name = "Lb_SuppDeviceNames"
        Me.Lb_SuppDeviceNames.Size = New System.Drawing.Size(64, 18)
        Me.Lb_SuppDeviceNames.TabIndex = 36
        Me.Lb_SuppDeviceNames.Text = "Address"
        '
        'Lb_SuppDevicesCustomZero
        '
        Me.Lb_SuppDevicesCustomZero.AutoSize = True
        Me.Lb_SuppDevicesCustomZero.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SuppDevicesCustomZero.ForeColor = System.Drawing.Color.White
        Me.Lb_SuppDevicesCustomZero.Location = New System.Drawing.Point(5, 243)
        Me.Lb_SuppDevicesCustomZero.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_SuppDevicesCustomZero.Name = "Lb_SuppDevicesCustomZero"
        Me.Lb_SuppDevicesCustomZero.Size = New System.Drawing.Size(102, 18)
        Me.Lb_SuppDevicesCustomZero.TabIndex = 31
        Me.Lb_SuppDevicesCustomZero.Text = "Pressure (hPa)"
        '
        'Panel_SuppDevices
        '
        Me.Panel_SuppDevices.AutoScroll = True
        Me.Panel_SuppDevices.Location = New System.Drawing.Point(145, 21)
        Me.Panel_SuppDevices.Name = "Panel_SuppDevices"
        Me.Panel_SuppDevices.Size = New System.Drawing.Size(393, 268)
        Me.Panel_SuppDevices.TabIndex = 30
        '
        'Lb_SuppDevicesTemperature
        '
        Me.Lb_SuppDevicesTemperature.AutoSize = True
        Me.Lb_SuppDevicesTemperature.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SuppDevicesTemperature.ForeColor = System.Drawing.Color.White
        Me.Lb_SuppDevicesTemperature.Location = New System.Drawing.Point(5, 181)
        Me.Lb_SuppDevicesTemperature.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_SuppDevicesTemperature.Name = "Lb_SuppDevicesTemperature"
        Me.Lb_SuppDevicesTemperature.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_SuppDevicesTemperature.Size = New System.Drawing.Size(89, 15)
        Me.Lb_SuppDevicesTemperature.TabIndex = 13
        Me.Lb_SuppDevicesTemperature.Text = "Temperature"
        '
        'Lb_SuppDevicesInitialP
        '
        Me.Lb_SuppDevicesInitialP.AutoSize = True
        Me.Lb_SuppDevicesInitialP.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SuppDevicesInitialP.ForeColor = System.Drawing.Color.White
        Me.Lb_SuppDevicesInitialP.Location = New System.Drawing.Point(5, 166)
        Me.Lb_SuppDevicesInitialP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_SuppDevicesInitialP.Name = "Lb_SuppDevicesInitialP"
        Me.Lb_SuppDevicesInitialP.Size = New System.Drawing.Size(130, 15)
        Me.Lb_SuppDevicesInitialP.TabIndex = 15
        Me.Lb_SuppDevicesInitialP.Text = "Default Atm. Press."
        '
        'Lb_SuppDeviceAddresses
        '
        Me.Lb_SuppDeviceAddresses.AutoSize = True
        Me.Lb_SuppDeviceAddresses.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SuppDeviceAddresses.ForeColor = System.Drawing.Color.White
        Me.Lb_SuppDeviceAddresses.Location = New System.Drawing.Point(5, 117)
        Me.Lb_SuppDeviceAddresses.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_SuppDeviceAddresses.Name = "Lb_SuppDeviceAddresses"
        Me.Lb_SuppDeviceAddresses.Size = New System.Drawing.Size(74, 18)
        Me.Lb_SuppDeviceAddresses.TabIndex = 29
        Me.Lb_SuppDeviceAddresses.Text = "Pressure"
        '
        'Lb_SuppDevicesActualP
        '
        Me.Lb_SuppDevicesActualP.AutoSize = True
        Me.Lb_SuppDevicesActualP.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SuppDevicesActualP.ForeColor = System.Drawing.Color.White
        Me.Lb_SuppDevicesActualP.Location = New System.Drawing.Point(5, 151)
        Me.Lb_SuppDevicesActualP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_SuppDevicesActualP.Name = "Lb_SuppDevicesActualP"
        Me.Lb_SuppDevicesActualP.Size = New System.Drawing.Size(136, 15)
        Me.Lb_SuppDevicesActualP.TabIndex = 15
        Me.Lb_SuppDevicesActualP.Text = "Default Atm. Press."
        '
        'Gb_AutoGenReport
        '
        Me.Gb_AutoGenReport.Controls.Add(Me.B_AutoGenReport)
        Me.Gb_AutoGenReport.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb_AutoGenReport.ForeColor = System.Drawing.Color.DarkOrange
        Me.Gb_AutoGenReport.Location = New System.Drawing.Point(554, 0)
        Me.Gb_AutoGenReport.Margin = New System.Windows.Forms.Padding(4)
        Me.Gb_AutoGenReport.Name = "Gb_AutoGenReport"
        Me.Gb_AutoGenReport.Padding = New System.Windows.Forms.Padding(4)
        Me.Gb_AutoGenReport.Size = New System.Drawing.Size(130, 114)
        Me.Gb_AutoGenReport.TabIndex = 41
        Me.Gb_AutoGenReport.TabStop = False
        Me.Gb_AutoGenReport.Text = "Report"
        '
        'B_AutoGenReport
        '
        Me.B_AutoGenReport.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_AutoGenReport.ForeColor = System.Drawing.Color.Black
        Me.B_AutoGenReport.Location = New System.Drawing.Point(24, 64)
        Me.B_AutoGenReport.Margin = New System.Windows.Forms.Padding(4)
        Me.B_AutoGenReport.Name = "B_AutoGenReport"
        Me.B_AutoGenReport.Size = New System.Drawing.Size(80, 40)
        Me.B_AutoGenReport.TabIndex = 7
        Me.B_AutoGenReport.Text = "Report"
        Me.B_AutoGenReport.UseVisualStyleBackColor = True
        '
        'UC_OptionsDepthPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.Gb_AutoGenReport)
        Me.Controls.Add(Me.GroupBoxDevices)
        Me.Controls.Add(Me.GroupBoxUnits)
        Me.Font = New System.Drawing.Font(Shared_Module.GetWindowsFont, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UC_OptionsDepthPage"
        Me.Size = New System.Drawing.Size(750, 809)
        Me.GroupBoxDivingDevices.ResumeLayout(False)
        Me.GroupBoxDivingDevices.PerformLayout()
        Me.GroupBoxUnits.ResumeLayout(False)
        Me.GroupBoxTempUnits.ResumeLayout(False)
        Me.GroupBoxDepthUnit.ResumeLayout(False)
        Me.GroupBoxDevices.ResumeLayout(False)
        Me.Gb_SuppDevices.ResumeLayout(False)
        Me.Gb_SuppDevices.PerformLayout()
        Me.Gb_AutoGenReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelDefaultZero As Label
    Friend WithEvents GroupBoxDivingDevices As GroupBox
    Friend WithEvents LabelSensorAdress As Label
    Friend WithEvents LabelPressureInfo As Label
    Friend WithEvents LabelTempInfo As Label
    Friend WithEvents GroupBoxUnits As GroupBox
    Friend WithEvents GroupBoxTempUnits As GroupBox
    Friend WithEvents ButtonFarenheit As Button
    Friend WithEvents ButtonCelsius As Button
    Friend WithEvents GroupBoxDepthUnit As GroupBox
    Friend WithEvents ButtonMSW As Button
    Friend WithEvents ButtonFSW As Button
    Friend WithEvents B_AutoConfigure As Button
    Friend WithEvents PanelDevices As Panel
    Friend WithEvents ButtonMFW As Button
    Friend WithEvents ButtonFFW As Button
    Friend WithEvents LabelCustomZero As Label
    Friend WithEvents GroupBoxDevices As GroupBox
    Friend WithEvents B_SuppDevices As Button
    Friend WithEvents Gb_SuppDevices As GroupBox
    Friend WithEvents Lb_SuppDeviceNames As Label
    Friend WithEvents Lb_SuppDevicesCustomZero As Label
    Friend WithEvents Panel_SuppDevices As Panel
    Friend WithEvents Lb_SuppDevicesTemperature As Label
    Friend WithEvents Lb_SuppDevicesInitialP As Label
    Friend WithEvents Lb_SuppDeviceAddresses As Label
    Friend WithEvents Lb_SuppDevicesActualP As Label
    Friend WithEvents LabelSensorName As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Gb_AutoGenReport As GroupBox
    Friend WithEvents B_AutoGenReport As Button
End Class
