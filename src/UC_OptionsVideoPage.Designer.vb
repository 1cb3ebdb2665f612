<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_OptionsVideoPage
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_OptionsVideoPage))
        Me.GroupBoxAssignCameras = New System.Windows.Forms.GroupBox()
        Me.ButtonApplyAssign = New System.Windows.Forms.Button()
        Me.ButtonAssignDown = New System.Windows.Forms.Button()
        Me.ListBoxCameraAssign = New System.Windows.Forms.ListBox()
        Me.ButtonAssignUp = New System.Windows.Forms.Button()
        Me.GroupBoxSnapshotPreview = New System.Windows.Forms.GroupBox()
        Me.ButtonSnapshotTimePlus = New System.Windows.Forms.Button()
        Me.LabelSnapshotPreview = New System.Windows.Forms.Label()
        Me.NumericUpDownSnapshotTime = New System.Windows.Forms.NumericUpDown()
        Me.ButtonSnapshotTimeMinus = New System.Windows.Forms.Button()
        Me.GroupBoxFailureOptions = New System.Windows.Forms.GroupBox()
        Me.ButtonAutoRecordRestart = New System.Windows.Forms.Button()
        Me.LabelFailureOptions = New System.Windows.Forms.Label()
        Me.GroupBoxLevels = New System.Windows.Forms.GroupBox()
        Me.ButtonDefaults = New System.Windows.Forms.Button()
        Me.sldHue = New System.Windows.Forms.TrackBar()
        Me.sldSaturation = New System.Windows.Forms.TrackBar()
        Me.sldContrast = New System.Windows.Forms.TrackBar()
        Me.LabelBrigthness = New System.Windows.Forms.Label()
        Me.LabelHue = New System.Windows.Forms.Label()
        Me.sldBrightness = New System.Windows.Forms.TrackBar()
        Me.LabelSaturation = New System.Windows.Forms.Label()
        Me.LabelContrast = New System.Windows.Forms.Label()
        Me.GroupBoxRecording = New System.Windows.Forms.GroupBox()
        Me.GroupBoxEncoding = New System.Windows.Forms.GroupBox()
        Me.LabelRecordDefault = New System.Windows.Forms.Label()
        Me.ButtonRecordFFmpeg = New System.Windows.Forms.Button()
        Me.LabelRecordFFmpeg = New System.Windows.Forms.Label()
        Me.ButtonRecordSensoray = New System.Windows.Forms.Button()
        Me.ButtonMinutesByFilePlus = New System.Windows.Forms.Button()
        Me.GroupBoxQuality = New System.Windows.Forms.GroupBox()
        Me.ButtonQ0 = New System.Windows.Forms.Button()
        Me.ButtonQ2 = New System.Windows.Forms.Button()
        Me.LabelVideoRemaining = New System.Windows.Forms.Label()
        Me.ButtonQ1 = New System.Windows.Forms.Button()
        Me.LabelHDD = New System.Windows.Forms.Label()
        Me.LabelSpaceFree = New System.Windows.Forms.Label()
        Me.LabelMinuteByFile = New System.Windows.Forms.Label()
        Me.NumericUpDownMaxMinutesFile = New System.Windows.Forms.NumericUpDown()
        Me.ButtonMinutesByFileMinus = New System.Windows.Forms.Button()
        Me.GroupBoxVideoColor = New System.Windows.Forms.GroupBox()
        Me.ButtonBW = New System.Windows.Forms.Button()
        Me.ButtonColor = New System.Windows.Forms.Button()
        Me.GroupBoxCameraType = New System.Windows.Forms.GroupBox()
        Me.ButtonPAL = New System.Windows.Forms.Button()
        Me.ButtonNTSC = New System.Windows.Forms.Button()
        Me.GroupBoxAudio = New System.Windows.Forms.GroupBox()
        Me.PanelAudio = New System.Windows.Forms.Panel()
        Me.GroupBoxStreaming = New System.Windows.Forms.GroupBox()
        Me.ButtonApplyStreamParams = New System.Windows.Forms.Button()
        Me.TabControlStreaming = New System.Windows.Forms.TabControl()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.GroupBoxHD = New System.Windows.Forms.GroupBox()
        Me.Lb_CamStatus = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.TextBoxHDAddress3 = New System.Windows.Forms.TextBox()
        Me.LabelHDAddress3 = New System.Windows.Forms.Label()
        Me.TextBoxHDAddress2 = New System.Windows.Forms.TextBox()
        Me.LabelHDAddress2 = New System.Windows.Forms.Label()
        Me.TextBoxHDAddress1 = New System.Windows.Forms.TextBox()
        Me.LabelHDAddress1 = New System.Windows.Forms.Label()
        Me.TextBoxHDAddress0 = New System.Windows.Forms.TextBox()
        Me.LabelHDAddress0 = New System.Windows.Forms.Label()
        Me.ButtonHDconfig = New System.Windows.Forms.Button()
        Me.Gb_Popup = New System.Windows.Forms.GroupBox()
        Me.CB_SCREEN = New System.Windows.Forms.ComboBox()
        Me.GroupBoxVidPreview = New System.Windows.Forms.GroupBox()
        Me.ComboBoxVidPreview = New System.Windows.Forms.ComboBox()
        Me.GroupBoxAssignCameras.SuspendLayout()
        Me.GroupBoxSnapshotPreview.SuspendLayout()
        CType(Me.NumericUpDownSnapshotTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFailureOptions.SuspendLayout()
        Me.GroupBoxLevels.SuspendLayout()
        CType(Me.sldHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRecording.SuspendLayout()
        Me.GroupBoxEncoding.SuspendLayout()
        Me.GroupBoxQuality.SuspendLayout()
        CType(Me.NumericUpDownMaxMinutesFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxVideoColor.SuspendLayout()
        Me.GroupBoxCameraType.SuspendLayout()
        Me.GroupBoxAudio.SuspendLayout()
        Me.GroupBoxStreaming.SuspendLayout()
        Me.TabControlStreaming.SuspendLayout()
        Me.GroupBoxHD.SuspendLayout()
        Me.Gb_Popup.SuspendLayout()
        Me.GroupBoxVidPreview.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxAssignCameras
        '
        Me.GroupBoxAssignCameras.Controls.Add(Me.ButtonApplyAssign)
        Me.GroupBoxAssignCameras.Controls.Add(Me.ButtonAssignDown)
        Me.GroupBoxAssignCameras.Controls.Add(Me.ListBoxCameraAssign)
        Me.GroupBoxAssignCameras.Controls.Add(Me.ButtonAssignUp)
        Me.GroupBoxAssignCameras.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAssignCameras.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxAssignCameras.Location = New System.Drawing.Point(543, 4)
        Me.GroupBoxAssignCameras.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxAssignCameras.Name = ObjGralLng.Zz
        Me.GroupBoxAssignCameras.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxAssignCameras.Size = New System.Drawing.Size(128, 138)
        Me.GroupBoxAssignCameras.TabIndex = 29
        Me.GroupBoxAssignCameras.TabStop = False
        Me.GroupBoxAssignCameras.Text = ObjGralLng.zA
        '
        'ButtonApplyAssign
        '
        Me.ButtonApplyAssign.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonApplyAssign.ForeColor = System.Drawing.Color.Black
        Me.ButtonApplyAssign.Location = New System.Drawing.Point(7, 108)
        Me.ButtonApplyAssign.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonApplyAssign.Name = ObjGralLng.za
        Me.ButtonApplyAssign.Size = New System.Drawing.Size(111, 27)
        Me.ButtonApplyAssign.TabIndex = 8
        Me.ButtonApplyAssign.Text = ObjGralLng.dI
        Me.ButtonApplyAssign.UseVisualStyleBackColor = True
        '
        'ButtonAssignDown
        '
        Me.ButtonAssignDown.BackgroundImage = CType(resources.GetObject(ObjGralLng.zB), System.Drawing.Image)
        Me.ButtonAssignDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonAssignDown.Enabled = False
        Me.ButtonAssignDown.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAssignDown.ForeColor = System.Drawing.Color.Black
        Me.ButtonAssignDown.Location = New System.Drawing.Point(89, 71)
        Me.ButtonAssignDown.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAssignDown.Name = ObjGralLng.zb
        Me.ButtonAssignDown.Size = New System.Drawing.Size(35, 35)
        Me.ButtonAssignDown.TabIndex = 7
        Me.ButtonAssignDown.UseVisualStyleBackColor = True
        '
        'ListBoxCameraAssign
        '
        Me.ListBoxCameraAssign.Enabled = False
        Me.ListBoxCameraAssign.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxCameraAssign.FormattingEnabled = True
        Me.ListBoxCameraAssign.ItemHeight = 16
        Me.ListBoxCameraAssign.Items.AddRange(New Object() {ObjGralLng.Ho, ObjGralLng.zC, ObjGralLng.zc, ObjGralLng.zD})
        Me.ListBoxCameraAssign.Location = New System.Drawing.Point(4, 38)
        Me.ListBoxCameraAssign.Name = ObjGralLng.zd
        Me.ListBoxCameraAssign.Size = New System.Drawing.Size(81, 68)
        Me.ListBoxCameraAssign.TabIndex = 5
        '
        'ButtonAssignUp
        '
        Me.ButtonAssignUp.BackgroundImage = CType(resources.GetObject(ObjGralLng.zE), System.Drawing.Image)
        Me.ButtonAssignUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonAssignUp.Enabled = False
        Me.ButtonAssignUp.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAssignUp.ForeColor = System.Drawing.Color.Black
        Me.ButtonAssignUp.Location = New System.Drawing.Point(89, 36)
        Me.ButtonAssignUp.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAssignUp.Name = ObjGralLng.ze
        Me.ButtonAssignUp.Size = New System.Drawing.Size(35, 35)
        Me.ButtonAssignUp.TabIndex = 6
        Me.ButtonAssignUp.UseVisualStyleBackColor = True
        '
        'GroupBoxSnapshotPreview
        '
        Me.GroupBoxSnapshotPreview.Controls.Add(Me.ButtonSnapshotTimePlus)
        Me.GroupBoxSnapshotPreview.Controls.Add(Me.LabelSnapshotPreview)
        Me.GroupBoxSnapshotPreview.Controls.Add(Me.NumericUpDownSnapshotTime)
        Me.GroupBoxSnapshotPreview.Controls.Add(Me.ButtonSnapshotTimeMinus)
        Me.GroupBoxSnapshotPreview.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSnapshotPreview.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxSnapshotPreview.Location = New System.Drawing.Point(371, 111)
        Me.GroupBoxSnapshotPreview.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSnapshotPreview.Name = ObjGralLng.zF
        Me.GroupBoxSnapshotPreview.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSnapshotPreview.Size = New System.Drawing.Size(166, 149)
        Me.GroupBoxSnapshotPreview.TabIndex = 26
        Me.GroupBoxSnapshotPreview.TabStop = False
        Me.GroupBoxSnapshotPreview.Text = ObjGralLng.zf
        '
        'ButtonSnapshotTimePlus
        '
        Me.ButtonSnapshotTimePlus.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSnapshotTimePlus.ForeColor = System.Drawing.Color.Black
        Me.ButtonSnapshotTimePlus.Location = New System.Drawing.Point(124, 71)
        Me.ButtonSnapshotTimePlus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSnapshotTimePlus.Name = ObjGralLng.zG
        Me.ButtonSnapshotTimePlus.Size = New System.Drawing.Size(35, 35)
        Me.ButtonSnapshotTimePlus.TabIndex = 16
        Me.ButtonSnapshotTimePlus.Text = ObjGralLng.cM
        Me.ButtonSnapshotTimePlus.UseVisualStyleBackColor = True
        '
        'LabelSnapshotPreview
        '
        Me.LabelSnapshotPreview.ForeColor = System.Drawing.Color.White
        Me.LabelSnapshotPreview.Location = New System.Drawing.Point(4, 21)
        Me.LabelSnapshotPreview.Name = ObjGralLng.zg
        Me.LabelSnapshotPreview.Size = New System.Drawing.Size(159, 61)
        Me.LabelSnapshotPreview.TabIndex = 1
        Me.LabelSnapshotPreview.Text = ObjGralLng.zH
        '
        'NumericUpDownSnapshotTime
        '
        Me.NumericUpDownSnapshotTime.Font = New System.Drawing.Font(ObjGralLng.aC, 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownSnapshotTime.Location = New System.Drawing.Point(31, 87)
        Me.NumericUpDownSnapshotTime.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDownSnapshotTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSnapshotTime.Name = ObjGralLng.zh
        Me.NumericUpDownSnapshotTime.Size = New System.Drawing.Size(73, 41)
        Me.NumericUpDownSnapshotTime.TabIndex = 15
        Me.NumericUpDownSnapshotTime.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'ButtonSnapshotTimeMinus
        '
        Me.ButtonSnapshotTimeMinus.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSnapshotTimeMinus.ForeColor = System.Drawing.Color.Black
        Me.ButtonSnapshotTimeMinus.Location = New System.Drawing.Point(124, 110)
        Me.ButtonSnapshotTimeMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSnapshotTimeMinus.Name = ObjGralLng.zI
        Me.ButtonSnapshotTimeMinus.Size = New System.Drawing.Size(35, 35)
        Me.ButtonSnapshotTimeMinus.TabIndex = 17
        Me.ButtonSnapshotTimeMinus.Text = ObjGralLng.aj
        Me.ButtonSnapshotTimeMinus.UseVisualStyleBackColor = True
        '
        'GroupBoxFailureOptions
        '
        Me.GroupBoxFailureOptions.Controls.Add(Me.ButtonAutoRecordRestart)
        Me.GroupBoxFailureOptions.Controls.Add(Me.LabelFailureOptions)
        Me.GroupBoxFailureOptions.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxFailureOptions.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxFailureOptions.Location = New System.Drawing.Point(338, 386)
        Me.GroupBoxFailureOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxFailureOptions.Name = ObjGralLng.zi
        Me.GroupBoxFailureOptions.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxFailureOptions.Size = New System.Drawing.Size(199, 183)
        Me.GroupBoxFailureOptions.TabIndex = 27
        Me.GroupBoxFailureOptions.TabStop = False
        Me.GroupBoxFailureOptions.Text = ObjGralLng.zJ
        '
        'ButtonAutoRecordRestart
        '
        Me.ButtonAutoRecordRestart.ForeColor = System.Drawing.Color.Black
        Me.ButtonAutoRecordRestart.Location = New System.Drawing.Point(26, 131)
        Me.ButtonAutoRecordRestart.Name = ObjGralLng.zj
        Me.ButtonAutoRecordRestart.Size = New System.Drawing.Size(148, 30)
        Me.ButtonAutoRecordRestart.TabIndex = 28
        Me.ButtonAutoRecordRestart.Text = ObjGralLng.zK
        Me.ButtonAutoRecordRestart.UseVisualStyleBackColor = True
        '
        'LabelFailureOptions
        '
        Me.LabelFailureOptions.ForeColor = System.Drawing.Color.White
        Me.LabelFailureOptions.Location = New System.Drawing.Point(5, 26)
        Me.LabelFailureOptions.Name = ObjGralLng.zk
        Me.LabelFailureOptions.Size = New System.Drawing.Size(185, 104)
        Me.LabelFailureOptions.TabIndex = 1
        Me.LabelFailureOptions.Text = ObjGralLng.zL
        '
        'GroupBoxLevels
        '
        Me.GroupBoxLevels.Controls.Add(Me.ButtonDefaults)
        Me.GroupBoxLevels.Controls.Add(Me.sldHue)
        Me.GroupBoxLevels.Controls.Add(Me.sldSaturation)
        Me.GroupBoxLevels.Controls.Add(Me.sldContrast)
        Me.GroupBoxLevels.Controls.Add(Me.LabelBrigthness)
        Me.GroupBoxLevels.Controls.Add(Me.LabelHue)
        Me.GroupBoxLevels.Controls.Add(Me.sldBrightness)
        Me.GroupBoxLevels.Controls.Add(Me.LabelSaturation)
        Me.GroupBoxLevels.Controls.Add(Me.LabelContrast)
        Me.GroupBoxLevels.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxLevels.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxLevels.Location = New System.Drawing.Point(5, 386)
        Me.GroupBoxLevels.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxLevels.Name = ObjGralLng.zl
        Me.GroupBoxLevels.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxLevels.Size = New System.Drawing.Size(326, 183)
        Me.GroupBoxLevels.TabIndex = 28
        Me.GroupBoxLevels.TabStop = False
        Me.GroupBoxLevels.Text = ObjGralLng.zM
        '
        'ButtonDefaults
        '
        Me.ButtonDefaults.ForeColor = System.Drawing.Color.Black
        Me.ButtonDefaults.Location = New System.Drawing.Point(232, 116)
        Me.ButtonDefaults.Name = ObjGralLng.zm
        Me.ButtonDefaults.Size = New System.Drawing.Size(86, 44)
        Me.ButtonDefaults.TabIndex = 27
        Me.ButtonDefaults.Text = ObjGralLng.zN
        Me.ButtonDefaults.UseVisualStyleBackColor = True
        '
        'sldHue
        '
        Me.sldHue.AutoSize = False
        Me.sldHue.Location = New System.Drawing.Point(79, 134)
        Me.sldHue.Maximum = 50
        Me.sldHue.Name = ObjGralLng.zn
        Me.sldHue.Size = New System.Drawing.Size(151, 26)
        Me.sldHue.TabIndex = 26
        Me.sldHue.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'sldSaturation
        '
        Me.sldSaturation.AutoSize = False
        Me.sldSaturation.Location = New System.Drawing.Point(79, 99)
        Me.sldSaturation.Maximum = 255
        Me.sldSaturation.Name = ObjGralLng.zO
        Me.sldSaturation.Size = New System.Drawing.Size(151, 26)
        Me.sldSaturation.TabIndex = 25
        Me.sldSaturation.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sldSaturation.Value = 128
        '
        'sldContrast
        '
        Me.sldContrast.AutoSize = False
        Me.sldContrast.Location = New System.Drawing.Point(79, 59)
        Me.sldContrast.Maximum = 255
        Me.sldContrast.Name = ObjGralLng.zo
        Me.sldContrast.Size = New System.Drawing.Size(151, 26)
        Me.sldContrast.TabIndex = 24
        Me.sldContrast.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sldContrast.Value = 128
        '
        'LabelBrigthness
        '
        Me.LabelBrigthness.AutoSize = True
        Me.LabelBrigthness.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBrigthness.ForeColor = System.Drawing.Color.White
        Me.LabelBrigthness.Location = New System.Drawing.Point(8, 29)
        Me.LabelBrigthness.Name = ObjGralLng.zP
        Me.LabelBrigthness.Size = New System.Drawing.Size(73, 16)
        Me.LabelBrigthness.TabIndex = 1
        Me.LabelBrigthness.Text = ObjGralLng.zp
        '
        'LabelHue
        '
        Me.LabelHue.AutoSize = True
        Me.LabelHue.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHue.ForeColor = System.Drawing.Color.White
        Me.LabelHue.Location = New System.Drawing.Point(8, 134)
        Me.LabelHue.Name = ObjGralLng.zQ
        Me.LabelHue.Size = New System.Drawing.Size(32, 16)
        Me.LabelHue.TabIndex = 4
        Me.LabelHue.Text = ObjGralLng.zq
        '
        'sldBrightness
        '
        Me.sldBrightness.AutoSize = False
        Me.sldBrightness.Location = New System.Drawing.Point(79, 24)
        Me.sldBrightness.Maximum = 255
        Me.sldBrightness.Name = ObjGralLng.zR
        Me.sldBrightness.Size = New System.Drawing.Size(151, 26)
        Me.sldBrightness.TabIndex = 23
        Me.sldBrightness.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sldBrightness.Value = 128
        '
        'LabelSaturation
        '
        Me.LabelSaturation.AutoSize = True
        Me.LabelSaturation.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSaturation.ForeColor = System.Drawing.Color.White
        Me.LabelSaturation.Location = New System.Drawing.Point(8, 99)
        Me.LabelSaturation.Name = ObjGralLng.zr
        Me.LabelSaturation.Size = New System.Drawing.Size(73, 16)
        Me.LabelSaturation.TabIndex = 3
        Me.LabelSaturation.Text = ObjGralLng.zS
        '
        'LabelContrast
        '
        Me.LabelContrast.AutoSize = True
        Me.LabelContrast.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContrast.ForeColor = System.Drawing.Color.White
        Me.LabelContrast.Location = New System.Drawing.Point(8, 64)
        Me.LabelContrast.Name = ObjGralLng.zs
        Me.LabelContrast.Size = New System.Drawing.Size(59, 16)
        Me.LabelContrast.TabIndex = 2
        Me.LabelContrast.Text = ObjGralLng.zT
        '
        'GroupBoxRecording
        '
        Me.GroupBoxRecording.Controls.Add(Me.GroupBoxEncoding)
        Me.GroupBoxRecording.Controls.Add(Me.ButtonMinutesByFilePlus)
        Me.GroupBoxRecording.Controls.Add(Me.GroupBoxQuality)
        Me.GroupBoxRecording.Controls.Add(Me.LabelMinuteByFile)
        Me.GroupBoxRecording.Controls.Add(Me.NumericUpDownMaxMinutesFile)
        Me.GroupBoxRecording.Controls.Add(Me.ButtonMinutesByFileMinus)
        Me.GroupBoxRecording.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRecording.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxRecording.Location = New System.Drawing.Point(4, 111)
        Me.GroupBoxRecording.Name = ObjGralLng.zt
        Me.GroupBoxRecording.Size = New System.Drawing.Size(365, 268)
        Me.GroupBoxRecording.TabIndex = 24
        Me.GroupBoxRecording.TabStop = False
        Me.GroupBoxRecording.Text = ObjGralLng.zU
        '
        'GroupBoxEncoding
        '
        Me.GroupBoxEncoding.Controls.Add(Me.LabelRecordDefault)
        Me.GroupBoxEncoding.Controls.Add(Me.ButtonRecordFFmpeg)
        Me.GroupBoxEncoding.Controls.Add(Me.LabelRecordFFmpeg)
        Me.GroupBoxEncoding.Controls.Add(Me.ButtonRecordSensoray)
        Me.GroupBoxEncoding.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxEncoding.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxEncoding.Location = New System.Drawing.Point(5, 150)
        Me.GroupBoxEncoding.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxEncoding.Name = ObjGralLng.zu
        Me.GroupBoxEncoding.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxEncoding.Size = New System.Drawing.Size(353, 111)
        Me.GroupBoxEncoding.TabIndex = 62
        Me.GroupBoxEncoding.TabStop = False
        Me.GroupBoxEncoding.Text = ObjGralLng.zV
        '
        'LabelRecordDefault
        '
        Me.LabelRecordDefault.Font = New System.Drawing.Font(ObjGralLng.aC, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRecordDefault.ForeColor = System.Drawing.Color.White
        Me.LabelRecordDefault.Location = New System.Drawing.Point(47, 73)
        Me.LabelRecordDefault.Name = ObjGralLng.zv
        Me.LabelRecordDefault.Size = New System.Drawing.Size(180, 22)
        Me.LabelRecordDefault.TabIndex = 30
        Me.LabelRecordDefault.Text = ObjGralLng.TB
        '
        'ButtonRecordFFmpeg
        '
        Me.ButtonRecordFFmpeg.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRecordFFmpeg.Font = New System.Drawing.Font(ObjGralLng.aC, 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRecordFFmpeg.ForeColor = System.Drawing.Color.Black
        Me.ButtonRecordFFmpeg.Location = New System.Drawing.Point(4, 20)
        Me.ButtonRecordFFmpeg.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonRecordFFmpeg.Name = ObjGralLng.zW
        Me.ButtonRecordFFmpeg.Size = New System.Drawing.Size(40, 40)
        Me.ButtonRecordFFmpeg.TabIndex = 20
        Me.ButtonRecordFFmpeg.UseVisualStyleBackColor = False
        '
        'LabelRecordFFmpeg
        '
        Me.LabelRecordFFmpeg.Font = New System.Drawing.Font(ObjGralLng.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRecordFFmpeg.ForeColor = System.Drawing.Color.White
        Me.LabelRecordFFmpeg.Location = New System.Drawing.Point(46, 30)
        Me.LabelRecordFFmpeg.Name = ObjGralLng.zw
        Me.LabelRecordFFmpeg.Size = New System.Drawing.Size(181, 20)
        Me.LabelRecordFFmpeg.TabIndex = 29
        Me.LabelRecordFFmpeg.Text = ObjGralLng.zX
        '
        'ButtonRecordSensoray
        '
        Me.ButtonRecordSensoray.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRecordSensoray.Font = New System.Drawing.Font(ObjGralLng.aC, 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRecordSensoray.ForeColor = System.Drawing.Color.Black
        Me.ButtonRecordSensoray.Location = New System.Drawing.Point(4, 63)
        Me.ButtonRecordSensoray.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonRecordSensoray.Name = ObjGralLng.zx
        Me.ButtonRecordSensoray.Size = New System.Drawing.Size(40, 40)
        Me.ButtonRecordSensoray.TabIndex = 20
        Me.ButtonRecordSensoray.UseVisualStyleBackColor = False
        '
        'ButtonMinutesByFilePlus
        '
        Me.ButtonMinutesByFilePlus.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMinutesByFilePlus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMinutesByFilePlus.Location = New System.Drawing.Point(325, 64)
        Me.ButtonMinutesByFilePlus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMinutesByFilePlus.Name = ObjGralLng.zY
        Me.ButtonMinutesByFilePlus.Size = New System.Drawing.Size(35, 35)
        Me.ButtonMinutesByFilePlus.TabIndex = 13
        Me.ButtonMinutesByFilePlus.Text = ObjGralLng.cM
        Me.ButtonMinutesByFilePlus.UseVisualStyleBackColor = True
        '
        'GroupBoxQuality
        '
        Me.GroupBoxQuality.Controls.Add(Me.ButtonQ0)
        Me.GroupBoxQuality.Controls.Add(Me.ButtonQ2)
        Me.GroupBoxQuality.Controls.Add(Me.LabelVideoRemaining)
        Me.GroupBoxQuality.Controls.Add(Me.ButtonQ1)
        Me.GroupBoxQuality.Controls.Add(Me.LabelHDD)
        Me.GroupBoxQuality.Controls.Add(Me.LabelSpaceFree)
        Me.GroupBoxQuality.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxQuality.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxQuality.Location = New System.Drawing.Point(5, 27)
        Me.GroupBoxQuality.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxQuality.Name = ObjGralLng.zy
        Me.GroupBoxQuality.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxQuality.Size = New System.Drawing.Size(234, 115)
        Me.GroupBoxQuality.TabIndex = 10
        Me.GroupBoxQuality.TabStop = False
        Me.GroupBoxQuality.Text = ObjGralLng.zZ
        '
        'ButtonQ0
        '
        Me.ButtonQ0.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQ0.ForeColor = System.Drawing.Color.Black
        Me.ButtonQ0.Location = New System.Drawing.Point(5, 20)
        Me.ButtonQ0.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonQ0.Name = ObjGralLng.zz
        Me.ButtonQ0.Size = New System.Drawing.Size(75, 35)
        Me.ButtonQ0.TabIndex = 9
        Me.ButtonQ0.Text = ObjGralLng.aAA
        Me.ButtonQ0.UseVisualStyleBackColor = True
        '
        'ButtonQ2
        '
        Me.ButtonQ2.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQ2.ForeColor = System.Drawing.Color.Black
        Me.ButtonQ2.Location = New System.Drawing.Point(155, 20)
        Me.ButtonQ2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonQ2.Name = ObjGralLng.aAa
        Me.ButtonQ2.Size = New System.Drawing.Size(75, 35)
        Me.ButtonQ2.TabIndex = 11
        Me.ButtonQ2.Text = ObjGralLng.aAB
        Me.ButtonQ2.UseVisualStyleBackColor = True
        '
        'LabelVideoRemaining
        '
        Me.LabelVideoRemaining.AutoSize = True
        Me.LabelVideoRemaining.Font = New System.Drawing.Font(ObjGralLng.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVideoRemaining.ForeColor = System.Drawing.Color.White
        Me.LabelVideoRemaining.Location = New System.Drawing.Point(16, 93)
        Me.LabelVideoRemaining.Name = ObjGralLng.aAb
        Me.LabelVideoRemaining.Size = New System.Drawing.Size(35, 15)
        Me.LabelVideoRemaining.TabIndex = 58
        Me.LabelVideoRemaining.Text = ObjGralLng.aAC
        Me.LabelVideoRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonQ1
        '
        Me.ButtonQ1.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQ1.ForeColor = System.Drawing.Color.Black
        Me.ButtonQ1.Location = New System.Drawing.Point(80, 20)
        Me.ButtonQ1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonQ1.Name = ObjGralLng.aAc
        Me.ButtonQ1.Size = New System.Drawing.Size(75, 35)
        Me.ButtonQ1.TabIndex = 10
        Me.ButtonQ1.Text = ObjGralLng.aAD
        Me.ButtonQ1.UseVisualStyleBackColor = True
        '
        'LabelHDD
        '
        Me.LabelHDD.AutoSize = True
        Me.LabelHDD.Font = New System.Drawing.Font(ObjGralLng.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHDD.ForeColor = System.Drawing.Color.White
        Me.LabelHDD.Location = New System.Drawing.Point(8, 61)
        Me.LabelHDD.Name = ObjGralLng.aAd
        Me.LabelHDD.Size = New System.Drawing.Size(69, 15)
        Me.LabelHDD.TabIndex = 61
        Me.LabelHDD.Text = ObjGralLng.aAE
        '
        'LabelSpaceFree
        '
        Me.LabelSpaceFree.AutoSize = True
        Me.LabelSpaceFree.Font = New System.Drawing.Font(ObjGralLng.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpaceFree.ForeColor = System.Drawing.Color.White
        Me.LabelSpaceFree.Location = New System.Drawing.Point(16, 77)
        Me.LabelSpaceFree.Name = ObjGralLng.aAe
        Me.LabelSpaceFree.Size = New System.Drawing.Size(35, 15)
        Me.LabelSpaceFree.TabIndex = 60
        Me.LabelSpaceFree.Text = ObjGralLng.aAC
        Me.LabelSpaceFree.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelMinuteByFile
        '
        Me.LabelMinuteByFile.BackColor = System.Drawing.Color.Transparent
        Me.LabelMinuteByFile.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinuteByFile.ForeColor = System.Drawing.Color.White
        Me.LabelMinuteByFile.Location = New System.Drawing.Point(241, 30)
        Me.LabelMinuteByFile.Name = ObjGralLng.aAF
        Me.LabelMinuteByFile.Size = New System.Drawing.Size(102, 36)
        Me.LabelMinuteByFile.TabIndex = 2
        Me.LabelMinuteByFile.Text = ObjGralLng.aAf
        Me.LabelMinuteByFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDownMaxMinutesFile
        '
        Me.NumericUpDownMaxMinutesFile.Font = New System.Drawing.Font(ObjGralLng.aC, 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownMaxMinutesFile.Location = New System.Drawing.Point(245, 84)
        Me.NumericUpDownMaxMinutesFile.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NumericUpDownMaxMinutesFile.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownMaxMinutesFile.Name = ObjGralLng.aAG
        Me.NumericUpDownMaxMinutesFile.Size = New System.Drawing.Size(73, 41)
        Me.NumericUpDownMaxMinutesFile.TabIndex = 12
        Me.NumericUpDownMaxMinutesFile.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ButtonMinutesByFileMinus
        '
        Me.ButtonMinutesByFileMinus.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMinutesByFileMinus.ForeColor = System.Drawing.Color.Black
        Me.ButtonMinutesByFileMinus.Location = New System.Drawing.Point(325, 107)
        Me.ButtonMinutesByFileMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMinutesByFileMinus.Name = ObjGralLng.aAg
        Me.ButtonMinutesByFileMinus.Size = New System.Drawing.Size(35, 35)
        Me.ButtonMinutesByFileMinus.TabIndex = 14
        Me.ButtonMinutesByFileMinus.Text = ObjGralLng.aj
        Me.ButtonMinutesByFileMinus.UseVisualStyleBackColor = True
        '
        'GroupBoxVideoColor
        '
        Me.GroupBoxVideoColor.Controls.Add(Me.ButtonBW)
        Me.GroupBoxVideoColor.Controls.Add(Me.ButtonColor)
        Me.GroupBoxVideoColor.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxVideoColor.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxVideoColor.Location = New System.Drawing.Point(140, 4)
        Me.GroupBoxVideoColor.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxVideoColor.Name = ObjGralLng.aAH
        Me.GroupBoxVideoColor.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxVideoColor.Size = New System.Drawing.Size(195, 100)
        Me.GroupBoxVideoColor.TabIndex = 22
        Me.GroupBoxVideoColor.TabStop = False
        Me.GroupBoxVideoColor.Text = ObjGralLng.aAh
        '
        'ButtonBW
        '
        Me.ButtonBW.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBW.ForeColor = System.Drawing.Color.Black
        Me.ButtonBW.Location = New System.Drawing.Point(89, 42)
        Me.ButtonBW.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonBW.Name = ObjGralLng.aAI
        Me.ButtonBW.Size = New System.Drawing.Size(100, 50)
        Me.ButtonBW.TabIndex = 4
        Me.ButtonBW.Text = ObjGralLng.aAi
        Me.ButtonBW.UseVisualStyleBackColor = True
        '
        'ButtonColor
        '
        Me.ButtonColor.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonColor.ForeColor = System.Drawing.Color.Black
        Me.ButtonColor.Location = New System.Drawing.Point(6, 42)
        Me.ButtonColor.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonColor.Name = ObjGralLng.aAJ
        Me.ButtonColor.Size = New System.Drawing.Size(80, 50)
        Me.ButtonColor.TabIndex = 3
        Me.ButtonColor.Text = ObjGralLng.Ew
        Me.ButtonColor.UseVisualStyleBackColor = True
        '
        'GroupBoxCameraType
        '
        Me.GroupBoxCameraType.Controls.Add(Me.ButtonPAL)
        Me.GroupBoxCameraType.Controls.Add(Me.ButtonNTSC)
        Me.GroupBoxCameraType.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCameraType.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxCameraType.Location = New System.Drawing.Point(4, 4)
        Me.GroupBoxCameraType.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxCameraType.Name = ObjGralLng.aAj
        Me.GroupBoxCameraType.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxCameraType.Size = New System.Drawing.Size(133, 100)
        Me.GroupBoxCameraType.TabIndex = 21
        Me.GroupBoxCameraType.TabStop = False
        Me.GroupBoxCameraType.Text = ObjGralLng.aAK
        '
        'ButtonPAL
        '
        Me.ButtonPAL.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPAL.ForeColor = System.Drawing.Color.Black
        Me.ButtonPAL.Location = New System.Drawing.Point(66, 40)
        Me.ButtonPAL.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonPAL.Name = ObjGralLng.aAk
        Me.ButtonPAL.Size = New System.Drawing.Size(60, 50)
        Me.ButtonPAL.TabIndex = 2
        Me.ButtonPAL.Text = ObjGralLng.aAL
        Me.ButtonPAL.UseVisualStyleBackColor = True
        '
        'ButtonNTSC
        '
        Me.ButtonNTSC.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNTSC.ForeColor = System.Drawing.Color.Black
        Me.ButtonNTSC.Location = New System.Drawing.Point(5, 40)
        Me.ButtonNTSC.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNTSC.Name = ObjGralLng.aAl
        Me.ButtonNTSC.Size = New System.Drawing.Size(60, 50)
        Me.ButtonNTSC.TabIndex = 1
        Me.ButtonNTSC.Text = ObjGralLng.aAM
        Me.ButtonNTSC.UseVisualStyleBackColor = True
        '
        'GroupBoxAudio
        '
        Me.GroupBoxAudio.Controls.Add(Me.PanelAudio)
        Me.GroupBoxAudio.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAudio.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxAudio.Location = New System.Drawing.Point(340, 4)
        Me.GroupBoxAudio.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxAudio.Name = ObjGralLng.aAm
        Me.GroupBoxAudio.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxAudio.Size = New System.Drawing.Size(196, 100)
        Me.GroupBoxAudio.TabIndex = 23
        Me.GroupBoxAudio.TabStop = False
        Me.GroupBoxAudio.Text = ObjGralLng.aAN
        '
        'PanelAudio
        '
        Me.PanelAudio.AutoScroll = True
        Me.PanelAudio.Location = New System.Drawing.Point(3, 21)
        Me.PanelAudio.Name = ObjGralLng.aAn
        Me.PanelAudio.Size = New System.Drawing.Size(190, 75)
        Me.PanelAudio.TabIndex = 0
        '
        'GroupBoxStreaming
        '
        Me.GroupBoxStreaming.Controls.Add(Me.ButtonApplyStreamParams)
        Me.GroupBoxStreaming.Controls.Add(Me.TabControlStreaming)
        Me.GroupBoxStreaming.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStreaming.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxStreaming.Location = New System.Drawing.Point(4, 577)
        Me.GroupBoxStreaming.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxStreaming.Name = ObjGralLng.aAO
        Me.GroupBoxStreaming.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxStreaming.Size = New System.Drawing.Size(663, 199)
        Me.GroupBoxStreaming.TabIndex = 30
        Me.GroupBoxStreaming.TabStop = False
        Me.GroupBoxStreaming.Text = ObjGralLng.aAo
        '
        'ButtonApplyStreamParams
        '
        Me.ButtonApplyStreamParams.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonApplyStreamParams.ForeColor = System.Drawing.Color.Black
        Me.ButtonApplyStreamParams.Location = New System.Drawing.Point(553, 20)
        Me.ButtonApplyStreamParams.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonApplyStreamParams.Name = ObjGralLng.aAP
        Me.ButtonApplyStreamParams.Size = New System.Drawing.Size(105, 45)
        Me.ButtonApplyStreamParams.TabIndex = 30
        Me.ButtonApplyStreamParams.Text = ObjGralLng.dI
        Me.ButtonApplyStreamParams.UseVisualStyleBackColor = True
        '
        'TabControlStreaming
        '
        Me.TabControlStreaming.Controls.Add(Me.TabPage0)
        Me.TabControlStreaming.Location = New System.Drawing.Point(7, 63)
        Me.TabControlStreaming.Name = ObjGralLng.aAp
        Me.TabControlStreaming.SelectedIndex = 0
        Me.TabControlStreaming.Size = New System.Drawing.Size(645, 130)
        Me.TabControlStreaming.TabIndex = 31
        '
        'TabPage0
        '
        Me.TabPage0.Location = New System.Drawing.Point(4, 28)
        Me.TabPage0.Name = ObjGralLng.aAQ
        Me.TabPage0.Size = New System.Drawing.Size(637, 98)
        Me.TabPage0.TabIndex = 1
        Me.TabPage0.Text = ObjGralLng.aAQ
        Me.TabPage0.UseVisualStyleBackColor = True
        '
        'GroupBoxHD
        '
        Me.GroupBoxHD.Controls.Add(Me.Lb_CamStatus)
        Me.GroupBoxHD.Controls.Add(Me.ProgressBar2)
        Me.GroupBoxHD.Controls.Add(Me.TextBoxHDAddress3)
        Me.GroupBoxHD.Controls.Add(Me.LabelHDAddress3)
        Me.GroupBoxHD.Controls.Add(Me.TextBoxHDAddress2)
        Me.GroupBoxHD.Controls.Add(Me.LabelHDAddress2)
        Me.GroupBoxHD.Controls.Add(Me.TextBoxHDAddress1)
        Me.GroupBoxHD.Controls.Add(Me.LabelHDAddress1)
        Me.GroupBoxHD.Controls.Add(Me.TextBoxHDAddress0)
        Me.GroupBoxHD.Controls.Add(Me.LabelHDAddress0)
        Me.GroupBoxHD.Controls.Add(Me.ButtonHDconfig)
        Me.GroupBoxHD.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxHD.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxHD.Location = New System.Drawing.Point(543, 144)
        Me.GroupBoxHD.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxHD.Name = ObjGralLng.aAq
        Me.GroupBoxHD.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxHD.Size = New System.Drawing.Size(128, 251)
        Me.GroupBoxHD.TabIndex = 31
        Me.GroupBoxHD.TabStop = False
        Me.GroupBoxHD.Text = ObjGralLng.aAR
        '
        'Lb_CamStatus
        '
        Me.Lb_CamStatus.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CamStatus.ForeColor = System.Drawing.Color.White
        Me.Lb_CamStatus.Location = New System.Drawing.Point(7, 182)
        Me.Lb_CamStatus.Name = ObjGralLng.BS
        Me.Lb_CamStatus.Size = New System.Drawing.Size(117, 65)
        Me.Lb_CamStatus.TabIndex = 99
        Me.Lb_CamStatus.Text = ObjGralLng.BB
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(7, 154)
        Me.ProgressBar2.Name = ObjGralLng.BU
        Me.ProgressBar2.Size = New System.Drawing.Size(111, 23)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 97
        Me.ProgressBar2.Visible = False
        '
        'TextBoxHDAddress3
        '
        Me.TextBoxHDAddress3.Enabled = False
        Me.TextBoxHDAddress3.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDAddress3.Location = New System.Drawing.Point(89, 96)
        Me.TextBoxHDAddress3.Name = ObjGralLng.aAr
        Me.TextBoxHDAddress3.Size = New System.Drawing.Size(29, 22)
        Me.TextBoxHDAddress3.TabIndex = 21
        Me.TextBoxHDAddress3.Text = ObjGralLng.BO
        '
        'LabelHDAddress3
        '
        Me.LabelHDAddress3.AutoSize = True
        Me.LabelHDAddress3.Enabled = False
        Me.LabelHDAddress3.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHDAddress3.ForeColor = System.Drawing.Color.White
        Me.LabelHDAddress3.Location = New System.Drawing.Point(12, 99)
        Me.LabelHDAddress3.Name = ObjGralLng.aAS
        Me.LabelHDAddress3.Size = New System.Drawing.Size(72, 16)
        Me.LabelHDAddress3.TabIndex = 12
        Me.LabelHDAddress3.Text = ObjGralLng.aAs
        '
        'TextBoxHDAddress2
        '
        Me.TextBoxHDAddress2.Enabled = False
        Me.TextBoxHDAddress2.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDAddress2.Location = New System.Drawing.Point(89, 70)
        Me.TextBoxHDAddress2.Name = ObjGralLng.aAT
        Me.TextBoxHDAddress2.Size = New System.Drawing.Size(29, 22)
        Me.TextBoxHDAddress2.TabIndex = 20
        Me.TextBoxHDAddress2.Text = ObjGralLng.BP
        '
        'LabelHDAddress2
        '
        Me.LabelHDAddress2.AutoSize = True
        Me.LabelHDAddress2.Enabled = False
        Me.LabelHDAddress2.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHDAddress2.ForeColor = System.Drawing.Color.White
        Me.LabelHDAddress2.Location = New System.Drawing.Point(12, 73)
        Me.LabelHDAddress2.Name = ObjGralLng.aAt
        Me.LabelHDAddress2.Size = New System.Drawing.Size(72, 16)
        Me.LabelHDAddress2.TabIndex = 10
        Me.LabelHDAddress2.Text = ObjGralLng.aAU
        '
        'TextBoxHDAddress1
        '
        Me.TextBoxHDAddress1.Enabled = False
        Me.TextBoxHDAddress1.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDAddress1.Location = New System.Drawing.Point(89, 44)
        Me.TextBoxHDAddress1.Name = ObjGralLng.aAu
        Me.TextBoxHDAddress1.Size = New System.Drawing.Size(29, 22)
        Me.TextBoxHDAddress1.TabIndex = 19
        Me.TextBoxHDAddress1.Text = ObjGralLng.BQ
        '
        'LabelHDAddress1
        '
        Me.LabelHDAddress1.AutoSize = True
        Me.LabelHDAddress1.Enabled = False
        Me.LabelHDAddress1.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHDAddress1.ForeColor = System.Drawing.Color.White
        Me.LabelHDAddress1.Location = New System.Drawing.Point(12, 47)
        Me.LabelHDAddress1.Name = ObjGralLng.aAV
        Me.LabelHDAddress1.Size = New System.Drawing.Size(72, 16)
        Me.LabelHDAddress1.TabIndex = 8
        Me.LabelHDAddress1.Text = ObjGralLng.aAv
        '
        'TextBoxHDAddress0
        '
        Me.TextBoxHDAddress0.Enabled = False
        Me.TextBoxHDAddress0.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDAddress0.Location = New System.Drawing.Point(89, 18)
        Me.TextBoxHDAddress0.Name = ObjGralLng.aAW
        Me.TextBoxHDAddress0.Size = New System.Drawing.Size(29, 22)
        Me.TextBoxHDAddress0.TabIndex = 18
        Me.TextBoxHDAddress0.Text = ObjGralLng.BR
        '
        'LabelHDAddress0
        '
        Me.LabelHDAddress0.AutoSize = True
        Me.LabelHDAddress0.Enabled = False
        Me.LabelHDAddress0.Font = New System.Drawing.Font(ObjGralLng.aC, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHDAddress0.ForeColor = System.Drawing.Color.White
        Me.LabelHDAddress0.Location = New System.Drawing.Point(12, 21)
        Me.LabelHDAddress0.Name = ObjGralLng.aAw
        Me.LabelHDAddress0.Size = New System.Drawing.Size(72, 16)
        Me.LabelHDAddress0.TabIndex = 6
        Me.LabelHDAddress0.Text = ObjGralLng.aAX
        '
        'ButtonHDconfig
        '
        Me.ButtonHDconfig.ForeColor = System.Drawing.Color.Black
        Me.ButtonHDconfig.Location = New System.Drawing.Point(7, 120)
        Me.ButtonHDconfig.Name = ObjGralLng.aAx
        Me.ButtonHDconfig.Size = New System.Drawing.Size(111, 30)
        Me.ButtonHDconfig.TabIndex = 22
        Me.ButtonHDconfig.Text = ObjGralLng.aAY
        Me.ButtonHDconfig.UseVisualStyleBackColor = True
        '
        'Gb_Popup
        '
        Me.Gb_Popup.Controls.Add(Me.CB_SCREEN)
        Me.Gb_Popup.Font = New System.Drawing.Font(ObjGralLng.aC, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb_Popup.ForeColor = System.Drawing.Color.DarkOrange
        Me.Gb_Popup.Location = New System.Drawing.Point(543, 398)
        Me.Gb_Popup.Name = ObjGralLng.aAy
        Me.Gb_Popup.Size = New System.Drawing.Size(128, 50)
        Me.Gb_Popup.TabIndex = 55
        Me.Gb_Popup.TabStop = False
        Me.Gb_Popup.Text = ObjGralLng.aAZ
        '
        'CB_SCREEN
        '
        Me.CB_SCREEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_SCREEN.ForeColor = System.Drawing.Color.Black
        Me.CB_SCREEN.FormattingEnabled = True
        Me.CB_SCREEN.Location = New System.Drawing.Point(6, 19)
        Me.CB_SCREEN.Name = ObjGralLng.EH
        Me.CB_SCREEN.Size = New System.Drawing.Size(118, 26)
        Me.CB_SCREEN.TabIndex = 29
        '
        'GroupBoxVidPreview
        '
        Me.GroupBoxVidPreview.Controls.Add(Me.ComboBoxVidPreview)
        Me.GroupBoxVidPreview.Font = New System.Drawing.Font(ObjGralLng.aC, 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxVidPreview.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxVidPreview.Location = New System.Drawing.Point(371, 268)
        Me.GroupBoxVidPreview.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxVidPreview.Name = ObjGralLng.aAz
        Me.GroupBoxVidPreview.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxVidPreview.Size = New System.Drawing.Size(166, 77)
        Me.GroupBoxVidPreview.TabIndex = 56
        Me.GroupBoxVidPreview.TabStop = False
        Me.GroupBoxVidPreview.Text = ObjGralLng.aaA
        '
        'ComboBoxVidPreview
        '
        Me.ComboBoxVidPreview.BackColor = System.Drawing.Color.White
        Me.ComboBoxVidPreview.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVidPreview.Font = New System.Drawing.Font(ObjGralLng.aC, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVidPreview.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxVidPreview.FormattingEnabled = True
        Me.ComboBoxVidPreview.Items.AddRange(New Object() {ObjGralLng.aaa, ObjGralLng.aaB, ObjGralLng.aab})
        Me.ComboBoxVidPreview.Location = New System.Drawing.Point(17, 37)
        Me.ComboBoxVidPreview.Name = ObjGralLng.aaC
        Me.ComboBoxVidPreview.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxVidPreview.TabIndex = 10
        '
        'UC_OptionsVideoPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.GroupBoxVidPreview)
        Me.Controls.Add(Me.Gb_Popup)
        Me.Controls.Add(Me.GroupBoxHD)
        Me.Controls.Add(Me.GroupBoxStreaming)
        Me.Controls.Add(Me.GroupBoxAssignCameras)
        Me.Controls.Add(Me.GroupBoxSnapshotPreview)
        Me.Controls.Add(Me.GroupBoxFailureOptions)
        Me.Controls.Add(Me.GroupBoxLevels)
        Me.Controls.Add(Me.GroupBoxRecording)
        Me.Controls.Add(Me.GroupBoxVideoColor)
        Me.Controls.Add(Me.GroupBoxCameraType)
        Me.Controls.Add(Me.GroupBoxAudio)
        Me.Font = New System.Drawing.Font(ObjGralLng.aC, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = ObjGralLng.aac
        Me.Size = New System.Drawing.Size(676, 780)
        Me.GroupBoxAssignCameras.ResumeLayout(False)
        Me.GroupBoxSnapshotPreview.ResumeLayout(False)
        CType(Me.NumericUpDownSnapshotTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFailureOptions.ResumeLayout(False)
        Me.GroupBoxLevels.ResumeLayout(False)
        Me.GroupBoxLevels.PerformLayout()
        CType(Me.sldHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRecording.ResumeLayout(False)
        Me.GroupBoxEncoding.ResumeLayout(False)
        Me.GroupBoxQuality.ResumeLayout(False)
        Me.GroupBoxQuality.PerformLayout()
        CType(Me.NumericUpDownMaxMinutesFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxVideoColor.ResumeLayout(False)
        Me.GroupBoxCameraType.ResumeLayout(False)
        Me.GroupBoxAudio.ResumeLayout(False)
        Me.GroupBoxStreaming.ResumeLayout(False)
        Me.TabControlStreaming.ResumeLayout(False)
        Me.GroupBoxHD.ResumeLayout(False)
        Me.GroupBoxHD.PerformLayout()
        Me.Gb_Popup.ResumeLayout(False)
        Me.GroupBoxVidPreview.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelAudio As Panel
    Friend WithEvents GroupBoxAssignCameras As GroupBox
    Friend WithEvents ButtonApplyAssign As Button
    Friend WithEvents ButtonAssignDown As Button
    Friend WithEvents ListBoxCameraAssign As ListBox
    Friend WithEvents ButtonAssignUp As Button
    Friend WithEvents GroupBoxSnapshotPreview As GroupBox
    Friend WithEvents ButtonSnapshotTimePlus As Button
    Friend WithEvents LabelSnapshotPreview As Label
    Friend WithEvents NumericUpDownSnapshotTime As NumericUpDown
    Friend WithEvents ButtonSnapshotTimeMinus As Button
    Friend WithEvents GroupBoxFailureOptions As GroupBox
    Friend WithEvents ButtonAutoRecordRestart As Button
    Friend WithEvents LabelFailureOptions As Label
    Friend WithEvents GroupBoxLevels As GroupBox
    Friend WithEvents ButtonDefaults As Button
    Friend WithEvents sldHue As TrackBar
    Friend WithEvents sldSaturation As TrackBar
    Friend WithEvents sldContrast As TrackBar
    Friend WithEvents LabelBrigthness As Label
    Friend WithEvents LabelHue As Label
    Friend WithEvents sldBrightness As TrackBar
    Friend WithEvents LabelSaturation As Label
    Friend WithEvents LabelContrast As Label
    Friend WithEvents GroupBoxRecording As GroupBox
    Friend WithEvents ButtonMinutesByFilePlus As Button
    Friend WithEvents GroupBoxQuality As GroupBox
    Friend WithEvents ButtonQ0 As Button
    Friend WithEvents ButtonQ2 As Button
    Friend WithEvents LabelVideoRemaining As Label
    Friend WithEvents ButtonQ1 As Button
    Friend WithEvents LabelHDD As Label
    Friend WithEvents LabelSpaceFree As Label
    Friend WithEvents LabelMinuteByFile As Label
    Friend WithEvents NumericUpDownMaxMinutesFile As NumericUpDown
    Friend WithEvents ButtonMinutesByFileMinus As Button
    Friend WithEvents GroupBoxVideoColor As GroupBox
    Friend WithEvents ButtonBW As Button
    Friend WithEvents ButtonColor As Button
    Friend WithEvents GroupBoxCameraType As GroupBox
    Friend WithEvents ButtonPAL As Button
    Friend WithEvents ButtonNTSC As Button
    Friend WithEvents GroupBoxAudio As GroupBox
    Friend WithEvents GroupBoxStreaming As GroupBox
    Friend WithEvents TabControlStreaming As TabControl
    Friend WithEvents ButtonApplyStreamParams As Button
    Friend WithEvents TabPage0 As TabPage
    Friend WithEvents GroupBoxHD As GroupBox
    Friend WithEvents ButtonHDconfig As Button
    Friend WithEvents TextBoxHDAddress0 As TextBox
    Friend WithEvents LabelHDAddress0 As Label
    Friend WithEvents TextBoxHDAddress3 As TextBox
    Friend WithEvents LabelHDAddress3 As Label
    Friend WithEvents TextBoxHDAddress2 As TextBox
    Friend WithEvents LabelHDAddress2 As Label
    Friend WithEvents TextBoxHDAddress1 As TextBox
    Friend WithEvents LabelHDAddress1 As Label
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Lb_CamStatus As Label
    Friend WithEvents Gb_Popup As GroupBox
    Friend WithEvents CB_SCREEN As ComboBox
    Friend WithEvents LabelRecordFFmpeg As Label
    Friend WithEvents ButtonRecordFFmpeg As Button
    Friend WithEvents ButtonRecordSensoray As Button
    Friend WithEvents GroupBoxEncoding As GroupBox
    Friend WithEvents LabelRecordDefault As Label
    Friend WithEvents GroupBoxVidPreview As GroupBox
    Friend WithEvents ComboBoxVidPreview As ComboBox
End Class
