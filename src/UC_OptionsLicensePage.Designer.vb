<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_OptionsLicensePage
    Inherits System.Windows.Forms.UserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.ButtonErrorLog = New System.Windows.Forms.Button()
        Me.GroupBoxLanguage = New System.Windows.Forms.GroupBox()
        Me.ComboBoxLanguage = New System.Windows.Forms.ComboBox()
        Me.GroupBoxLicense = New System.Windows.Forms.GroupBox()
        Me.B_ApplyLicense = New System.Windows.Forms.Button()
        Me.ButtonLicenseDelete = New System.Windows.Forms.Button()
        Me.GroupBoxLicenseNew = New System.Windows.Forms.GroupBox()
        Me.ButtonLicenceStoreNew = New System.Windows.Forms.Button()
        Me.ButtonLicenceValidateNew = New System.Windows.Forms.Button()
        Me.TextBoxLicenceKeyNew = New System.Windows.Forms.TextBox()
        Me.LabelLicenseStatus1New = New System.Windows.Forms.Label()
        Me.LabelLicenseExpDate1New = New System.Windows.Forms.Label()
        Me.LabelLicenseStatus0New = New System.Windows.Forms.Label()
        Me.LabelLicenseKeyNew = New System.Windows.Forms.Label()
        Me.LabelLicenseDaysLeft1New = New System.Windows.Forms.Label()
        Me.LabelLicenseExpDate0New = New System.Windows.Forms.Label()
        Me.LabelLicenseDaysLeft0New = New System.Windows.Forms.Label()
        Me.ComboBoxLicenceKey = New System.Windows.Forms.ComboBox()
        Me.LabelLicenseExpDate1 = New System.Windows.Forms.Label()
        Me.LabelLicenseDaysLeft1 = New System.Windows.Forms.Label()
        Me.LabelLicenseDaysLeft0 = New System.Windows.Forms.Label()
        Me.LabelLicenseExpDate0 = New System.Windows.Forms.Label()
        Me.LabelLicenseStatus0 = New System.Windows.Forms.Label()
        Me.LabelLicenseStatus1 = New System.Windows.Forms.Label()
        Me.LabelLicenseKey = New System.Windows.Forms.Label()
        Me.GroupBoxTechnical = New System.Windows.Forms.GroupBox()
        Me.Lb_DataSerials = New System.Windows.Forms.Label()
        Me.LabelDataSerials = New System.Windows.Forms.Label()
        Me.LabelSoftWareVersion1 = New System.Windows.Forms.Label()
        Me.LabelSoftWareVersion0 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GB_Startup = New System.Windows.Forms.GroupBox()
        Me.CB_ShowGasAnalyser = New System.Windows.Forms.CheckBox()
        Me.CB_ShowCamera = New System.Windows.Forms.CheckBox()
        Me.CB_ShowSensor = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.B_Touch = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CB_DateFormat = New System.Windows.Forms.ComboBox()
        Me.GroupBoxLanguage.SuspendLayout()
        Me.GroupBoxLicense.SuspendLayout()
        Me.GroupBoxLicenseNew.SuspendLayout()
        Me.GroupBoxTechnical.SuspendLayout()
        Me.GB_Startup.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonErrorLog
        '
        Me.ButtonErrorLog.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonErrorLog.ForeColor = System.Drawing.Color.Black
        Me.ButtonErrorLog.Location = New System.Drawing.Point(701, 408)
        Me.ButtonErrorLog.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonErrorLog.Name = ajd.alo.xY()
        Me.ButtonErrorLog.Size = New System.Drawing.Size(90, 109)
        Me.ButtonErrorLog.TabIndex = 11
        Me.ButtonErrorLog.Text = ajd.alo.Ju()
        Me.ButtonErrorLog.UseVisualStyleBackColor = True
        '
        'GroupBoxLanguage
        '
        Me.GroupBoxLanguage.Controls.Add(Me.ComboBoxLanguage)
        Me.GroupBoxLanguage.Font = New System.Drawing.Font(ajd.alo.aC(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxLanguage.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxLanguage.Location = New System.Drawing.Point(556, 279)
        Me.GroupBoxLanguage.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBoxLanguage.Name = ajd.alo.xy()
        Me.GroupBoxLanguage.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBoxLanguage.Size = New System.Drawing.Size(235, 100)
        Me.GroupBoxLanguage.TabIndex = 13
        Me.GroupBoxLanguage.TabStop = False
        Me.GroupBoxLanguage.Text = ajd.alo.xZ()
        '
        'ComboBoxLanguage
        '
        Me.ComboBoxLanguage.BackColor = System.Drawing.Color.White
        Me.ComboBoxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLanguage.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLanguage.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxLanguage.FormattingEnabled = True
        Me.ComboBoxLanguage.Items.AddRange(New Object() {ajd.alo.FD(), ajd.alo.bE(), LCase(ajd.alo.be()), ajd.alo.bF()})
        Me.ComboBoxLanguage.Location = New System.Drawing.Point(20, 49)
        Me.ComboBoxLanguage.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxLanguage.Name = ajd.alo.xz()
        Me.ComboBoxLanguage.Size = New System.Drawing.Size(194, 26)
        Me.ComboBoxLanguage.TabIndex = 10
        '
        'GroupBoxLicense
        '
        Me.GroupBoxLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.GroupBoxLicense.Controls.Add(Me.B_ApplyLicense)
        Me.GroupBoxLicense.Controls.Add(Me.ButtonLicenseDelete)
        Me.GroupBoxLicense.Controls.Add(Me.GroupBoxLicenseNew)
        Me.GroupBoxLicense.Controls.Add(Me.ComboBoxLicenceKey)
        Me.GroupBoxLicense.Controls.Add(Me.LabelLicenseExpDate1)
        Me.GroupBoxLicense.Controls.Add(Me.LabelLicenseDaysLeft1)
        Me.GroupBoxLicense.Controls.Add(Me.LabelLicenseDaysLeft0)
        Me.GroupBoxLicense.Controls.Add(Me.LabelLicenseExpDate0)
        Me.GroupBoxLicense.Controls.Add(Me.LabelLicenseStatus0)
        Me.GroupBoxLicense.Controls.Add(Me.LabelLicenseStatus1)
        Me.GroupBoxLicense.Controls.Add(Me.LabelLicenseKey)
        Me.GroupBoxLicense.Font = New System.Drawing.Font(ajd.alo.aC(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxLicense.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxLicense.Location = New System.Drawing.Point(5, 5)
        Me.GroupBoxLicense.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBoxLicense.Name = ajd.alo.YA()
        Me.GroupBoxLicense.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBoxLicense.Size = New System.Drawing.Size(786, 265)
        Me.GroupBoxLicense.TabIndex = 12
        Me.GroupBoxLicense.TabStop = False
        Me.GroupBoxLicense.Text = ajd.alo.Ya()
        '
        'B_ApplyLicense
        '
        Me.B_ApplyLicense.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ApplyLicense.ForeColor = System.Drawing.Color.Black
        Me.B_ApplyLicense.Location = New System.Drawing.Point(592, 28)
        Me.B_ApplyLicense.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_ApplyLicense.Name = ajd.alo.YB()
        Me.B_ApplyLicense.Size = New System.Drawing.Size(175, 44)
        Me.B_ApplyLicense.TabIndex = 2
        Me.B_ApplyLicense.Text = ajd.alo.Yb()
        Me.B_ApplyLicense.UseVisualStyleBackColor = True
        '
        'ButtonLicenseDelete
        '
        Me.ButtonLicenseDelete.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLicenseDelete.ForeColor = System.Drawing.Color.Black
        Me.ButtonLicenseDelete.Location = New System.Drawing.Point(592, 85)
        Me.ButtonLicenseDelete.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonLicenseDelete.Name = ajd.alo.YC()
        Me.ButtonLicenseDelete.Size = New System.Drawing.Size(175, 44)
        Me.ButtonLicenseDelete.TabIndex = 3
        Me.ButtonLicenseDelete.Text = ajd.alo.Yc()
        Me.ButtonLicenseDelete.UseVisualStyleBackColor = True
        '
        'GroupBoxLicenseNew
        '
        Me.GroupBoxLicenseNew.Controls.Add(Me.ButtonLicenceStoreNew)
        Me.GroupBoxLicenseNew.Controls.Add(Me.ButtonLicenceValidateNew)
        Me.GroupBoxLicenseNew.Controls.Add(Me.TextBoxLicenceKeyNew)
        Me.GroupBoxLicenseNew.Controls.Add(Me.LabelLicenseStatus1New)
        Me.GroupBoxLicenseNew.Controls.Add(Me.LabelLicenseExpDate1New)
        Me.GroupBoxLicenseNew.Controls.Add(Me.LabelLicenseStatus0New)
        Me.GroupBoxLicenseNew.Controls.Add(Me.LabelLicenseKeyNew)
        Me.GroupBoxLicenseNew.Controls.Add(Me.LabelLicenseDaysLeft1New)
        Me.GroupBoxLicenseNew.Controls.Add(Me.LabelLicenseExpDate0New)
        Me.GroupBoxLicenseNew.Controls.Add(Me.LabelLicenseDaysLeft0New)
        Me.GroupBoxLicenseNew.Font = New System.Drawing.Font(ajd.alo.aC(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxLicenseNew.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxLicenseNew.Location = New System.Drawing.Point(9, 121)
        Me.GroupBoxLicenseNew.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBoxLicenseNew.Name = ajd.alo.YD()
        Me.GroupBoxLicenseNew.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBoxLicenseNew.Size = New System.Drawing.Size(768, 134)
        Me.GroupBoxLicenseNew.TabIndex = 16
        Me.GroupBoxLicenseNew.TabStop = False
        Me.GroupBoxLicenseNew.Text = ajd.alo.Yd()
        '
        'ButtonLicenceStoreNew
        '
        Me.ButtonLicenceStoreNew.Enabled = False
        Me.ButtonLicenceStoreNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLicenceStoreNew.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLicenceStoreNew.ForeColor = System.Drawing.Color.Black
        Me.ButtonLicenceStoreNew.Location = New System.Drawing.Point(584, 84)
        Me.ButtonLicenceStoreNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonLicenceStoreNew.Name = ajd.alo.YE()
        Me.ButtonLicenceStoreNew.Size = New System.Drawing.Size(175, 44)
        Me.ButtonLicenceStoreNew.TabIndex = 6
        Me.ButtonLicenceStoreNew.Text = ajd.alo.Ye()
        Me.ButtonLicenceStoreNew.UseVisualStyleBackColor = True
        '
        'ButtonLicenceValidateNew
        '
        Me.ButtonLicenceValidateNew.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLicenceValidateNew.ForeColor = System.Drawing.Color.Black
        Me.ButtonLicenceValidateNew.Location = New System.Drawing.Point(584, 31)
        Me.ButtonLicenceValidateNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonLicenceValidateNew.Name = ajd.alo.YF()
        Me.ButtonLicenceValidateNew.Size = New System.Drawing.Size(175, 44)
        Me.ButtonLicenceValidateNew.TabIndex = 5
        Me.ButtonLicenceValidateNew.Text = ajd.alo.Yf()
        Me.ButtonLicenceValidateNew.UseVisualStyleBackColor = True
        '
        'TextBoxLicenceKeyNew
        '
        Me.TextBoxLicenceKeyNew.BackColor = System.Drawing.Color.White
        Me.TextBoxLicenceKeyNew.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLicenceKeyNew.ForeColor = System.Drawing.Color.Black
        Me.TextBoxLicenceKeyNew.Location = New System.Drawing.Point(134, 36)
        Me.TextBoxLicenceKeyNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxLicenceKeyNew.Name = ajd.alo.YG()
        Me.TextBoxLicenceKeyNew.Size = New System.Drawing.Size(436, 25)
        Me.TextBoxLicenceKeyNew.TabIndex = 4
        '
        'LabelLicenseStatus1New
        '
        Me.LabelLicenseStatus1New.AutoSize = True
        Me.LabelLicenseStatus1New.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseStatus1New.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseStatus1New.Location = New System.Drawing.Point(129, 66)
        Me.LabelLicenseStatus1New.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseStatus1New.Name = ajd.alo.Yg()
        Me.LabelLicenseStatus1New.Size = New System.Drawing.Size(86, 18)
        Me.LabelLicenseStatus1New.TabIndex = 42
        Me.LabelLicenseStatus1New.Text = ajd.alo.xw()
        '
        'LabelLicenseExpDate1New
        '
        Me.LabelLicenseExpDate1New.AutoSize = True
        Me.LabelLicenseExpDate1New.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseExpDate1New.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseExpDate1New.Location = New System.Drawing.Point(159, 98)
        Me.LabelLicenseExpDate1New.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseExpDate1New.Name = ajd.alo.YH()
        Me.LabelLicenseExpDate1New.Size = New System.Drawing.Size(13, 18)
        Me.LabelLicenseExpDate1New.TabIndex = 43
        Me.LabelLicenseExpDate1New.Text = ajd.alo.aj()
        '
        'LabelLicenseStatus0New
        '
        Me.LabelLicenseStatus0New.AutoSize = True
        Me.LabelLicenseStatus0New.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseStatus0New.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseStatus0New.Location = New System.Drawing.Point(6, 64)
        Me.LabelLicenseStatus0New.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseStatus0New.Name = ajd.alo.Yh()
        Me.LabelLicenseStatus0New.Size = New System.Drawing.Size(61, 18)
        Me.LabelLicenseStatus0New.TabIndex = 41
        Me.LabelLicenseStatus0New.Text = ajd.alo.YI()
        '
        'LabelLicenseKeyNew
        '
        Me.LabelLicenseKeyNew.AutoSize = True
        Me.LabelLicenseKeyNew.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseKeyNew.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseKeyNew.Location = New System.Drawing.Point(6, 40)
        Me.LabelLicenseKeyNew.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseKeyNew.Name = ajd.alo.Yi()
        Me.LabelLicenseKeyNew.Size = New System.Drawing.Size(103, 18)
        Me.LabelLicenseKeyNew.TabIndex = 40
        Me.LabelLicenseKeyNew.Text = ajd.alo.YJ()
        '
        'LabelLicenseDaysLeft1New
        '
        Me.LabelLicenseDaysLeft1New.AutoSize = True
        Me.LabelLicenseDaysLeft1New.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseDaysLeft1New.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseDaysLeft1New.Location = New System.Drawing.Point(431, 98)
        Me.LabelLicenseDaysLeft1New.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseDaysLeft1New.Name = ajd.alo.Yj()
        Me.LabelLicenseDaysLeft1New.Size = New System.Drawing.Size(32, 18)
        Me.LabelLicenseDaysLeft1New.TabIndex = 44
        Me.LabelLicenseDaysLeft1New.Text = ajd.alo.YK()
        '
        'LabelLicenseExpDate0New
        '
        Me.LabelLicenseExpDate0New.AutoSize = True
        Me.LabelLicenseExpDate0New.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseExpDate0New.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseExpDate0New.Location = New System.Drawing.Point(6, 98)
        Me.LabelLicenseExpDate0New.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseExpDate0New.Name = ajd.alo.Yk()
        Me.LabelLicenseExpDate0New.Size = New System.Drawing.Size(129, 18)
        Me.LabelLicenseExpDate0New.TabIndex = 46
        Me.LabelLicenseExpDate0New.Text = ajd.alo.YL()
        '
        'LabelLicenseDaysLeft0New
        '
        Me.LabelLicenseDaysLeft0New.AutoSize = True
        Me.LabelLicenseDaysLeft0New.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseDaysLeft0New.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseDaysLeft0New.Location = New System.Drawing.Point(291, 98)
        Me.LabelLicenseDaysLeft0New.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseDaysLeft0New.Name = ajd.alo.Yl()
        Me.LabelLicenseDaysLeft0New.Size = New System.Drawing.Size(82, 18)
        Me.LabelLicenseDaysLeft0New.TabIndex = 45
        Me.LabelLicenseDaysLeft0New.Text = ajd.alo.YM()
        '
        'ComboBoxLicenceKey
        '
        Me.ComboBoxLicenceKey.BackColor = System.Drawing.Color.White
        Me.ComboBoxLicenceKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLicenceKey.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLicenceKey.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxLicenceKey.FormattingEnabled = True
        Me.ComboBoxLicenceKey.Items.AddRange(New Object() {ajd.alo.Ym()})
        Me.ComboBoxLicenceKey.Location = New System.Drawing.Point(141, 36)
        Me.ComboBoxLicenceKey.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxLicenceKey.Name = ajd.alo.YN()
        Me.ComboBoxLicenceKey.Size = New System.Drawing.Size(436, 26)
        Me.ComboBoxLicenceKey.TabIndex = 1
        '
        'LabelLicenseExpDate1
        '
        Me.LabelLicenseExpDate1.AutoSize = True
        Me.LabelLicenseExpDate1.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseExpDate1.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseExpDate1.Location = New System.Drawing.Point(160, 98)
        Me.LabelLicenseExpDate1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseExpDate1.Name = ajd.alo.Yn()
        Me.LabelLicenseExpDate1.Size = New System.Drawing.Size(13, 18)
        Me.LabelLicenseExpDate1.TabIndex = 38
        Me.LabelLicenseExpDate1.Text = ajd.alo.aj()
        '
        'LabelLicenseDaysLeft1
        '
        Me.LabelLicenseDaysLeft1.AutoSize = True
        Me.LabelLicenseDaysLeft1.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseDaysLeft1.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseDaysLeft1.Location = New System.Drawing.Point(432, 98)
        Me.LabelLicenseDaysLeft1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseDaysLeft1.Name = ajd.alo.YO()
        Me.LabelLicenseDaysLeft1.Size = New System.Drawing.Size(32, 18)
        Me.LabelLicenseDaysLeft1.TabIndex = 38
        Me.LabelLicenseDaysLeft1.Text = ajd.alo.YK()
        '
        'LabelLicenseDaysLeft0
        '
        Me.LabelLicenseDaysLeft0.AutoSize = True
        Me.LabelLicenseDaysLeft0.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseDaysLeft0.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseDaysLeft0.Location = New System.Drawing.Point(292, 98)
        Me.LabelLicenseDaysLeft0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseDaysLeft0.Name = ajd.alo.Yo()
        Me.LabelLicenseDaysLeft0.Size = New System.Drawing.Size(82, 18)
        Me.LabelLicenseDaysLeft0.TabIndex = 38
        Me.LabelLicenseDaysLeft0.Text = ajd.alo.YM()
        '
        'LabelLicenseExpDate0
        '
        Me.LabelLicenseExpDate0.AutoSize = True
        Me.LabelLicenseExpDate0.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseExpDate0.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseExpDate0.Location = New System.Drawing.Point(8, 98)
        Me.LabelLicenseExpDate0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseExpDate0.Name = ajd.alo.YP()
        Me.LabelLicenseExpDate0.Size = New System.Drawing.Size(129, 18)
        Me.LabelLicenseExpDate0.TabIndex = 38
        Me.LabelLicenseExpDate0.Text = ajd.alo.YL()
        '
        'LabelLicenseStatus0
        '
        Me.LabelLicenseStatus0.AutoSize = True
        Me.LabelLicenseStatus0.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseStatus0.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseStatus0.Location = New System.Drawing.Point(8, 64)
        Me.LabelLicenseStatus0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseStatus0.Name = ajd.alo.Yp()
        Me.LabelLicenseStatus0.Size = New System.Drawing.Size(61, 18)
        Me.LabelLicenseStatus0.TabIndex = 12
        Me.LabelLicenseStatus0.Text = ajd.alo.YI()
        '
        'LabelLicenseStatus1
        '
        Me.LabelLicenseStatus1.AutoSize = True
        Me.LabelLicenseStatus1.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseStatus1.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseStatus1.Location = New System.Drawing.Point(130, 66)
        Me.LabelLicenseStatus1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseStatus1.Name = ajd.alo.YQ()
        Me.LabelLicenseStatus1.Size = New System.Drawing.Size(86, 18)
        Me.LabelLicenseStatus1.TabIndex = 12
        Me.LabelLicenseStatus1.Text = ajd.alo.xw()
        '
        'LabelLicenseKey
        '
        Me.LabelLicenseKey.AutoSize = True
        Me.LabelLicenseKey.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseKey.ForeColor = System.Drawing.Color.White
        Me.LabelLicenseKey.Location = New System.Drawing.Point(8, 40)
        Me.LabelLicenseKey.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelLicenseKey.Name = ajd.alo.Yq()
        Me.LabelLicenseKey.Size = New System.Drawing.Size(103, 18)
        Me.LabelLicenseKey.TabIndex = 7
        Me.LabelLicenseKey.Text = ajd.alo.YJ()
        '
        'GroupBoxTechnical
        '
        Me.GroupBoxTechnical.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.GroupBoxTechnical.Controls.Add(Me.Lb_DataSerials)
        Me.GroupBoxTechnical.Controls.Add(Me.LabelDataSerials)
        Me.GroupBoxTechnical.Controls.Add(Me.LabelSoftWareVersion1)
        Me.GroupBoxTechnical.Controls.Add(Me.LabelSoftWareVersion0)
        Me.GroupBoxTechnical.Controls.Add(Me.Label23)
        Me.GroupBoxTechnical.Font = New System.Drawing.Font(ajd.alo.aC(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTechnical.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBoxTechnical.Location = New System.Drawing.Point(5, 416)
        Me.GroupBoxTechnical.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxTechnical.Name = ajd.alo.YR()
        Me.GroupBoxTechnical.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxTechnical.Size = New System.Drawing.Size(542, 100)
        Me.GroupBoxTechnical.TabIndex = 14
        Me.GroupBoxTechnical.TabStop = False
        Me.GroupBoxTechnical.Text = ajd.alo.Yr()
        '
        'Lb_DataSerials
        '
        Me.Lb_DataSerials.AutoSize = True
        Me.Lb_DataSerials.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_DataSerials.ForeColor = System.Drawing.Color.White
        Me.Lb_DataSerials.Location = New System.Drawing.Point(250, 55)
        Me.Lb_DataSerials.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_DataSerials.Name = ajd.alo.YS()
        Me.Lb_DataSerials.Size = New System.Drawing.Size(12, 18)
        Me.Lb_DataSerials.TabIndex = 13
        Me.Lb_DataSerials.Text = ajd.alo.Eu()
        '
        'LabelDataSerials
        '
        Me.LabelDataSerials.AutoSize = True
        Me.LabelDataSerials.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDataSerials.ForeColor = System.Drawing.Color.White
        Me.LabelDataSerials.Location = New System.Drawing.Point(11, 55)
        Me.LabelDataSerials.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDataSerials.Name = ajd.alo.Ys()
        Me.LabelDataSerials.Size = New System.Drawing.Size(97, 18)
        Me.LabelDataSerials.TabIndex = 12
        Me.LabelDataSerials.Text = ajd.alo.YT()
        '
        'LabelSoftWareVersion1
        '
        Me.LabelSoftWareVersion1.AutoSize = True
        Me.LabelSoftWareVersion1.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSoftWareVersion1.ForeColor = System.Drawing.Color.White
        Me.LabelSoftWareVersion1.Location = New System.Drawing.Point(246, 35)
        Me.LabelSoftWareVersion1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSoftWareVersion1.Name = ajd.alo.Yt()
        Me.LabelSoftWareVersion1.Size = New System.Drawing.Size(130, 23)
        Me.LabelSoftWareVersion1.TabIndex = 11
        Me.LabelSoftWareVersion1.Text = ajd.alo.YU()
        '
        'LabelSoftWareVersion0
        '
        Me.LabelSoftWareVersion0.AutoSize = True
        Me.LabelSoftWareVersion0.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSoftWareVersion0.ForeColor = System.Drawing.Color.White
        Me.LabelSoftWareVersion0.Location = New System.Drawing.Point(11, 35)
        Me.LabelSoftWareVersion0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSoftWareVersion0.Name = ajd.alo.Yu()
        Me.LabelSoftWareVersion0.Size = New System.Drawing.Size(131, 18)
        Me.LabelSoftWareVersion0.TabIndex = 1
        Me.LabelSoftWareVersion0.Text = ajd.alo.YV()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 24)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = ajd.alo.dE()
        Me.Label23.Size = New System.Drawing.Size(0, 32)
        Me.Label23.TabIndex = 0
        '
        'GB_Startup
        '
        Me.GB_Startup.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.GB_Startup.Controls.Add(Me.CB_ShowGasAnalyser)
        Me.GB_Startup.Controls.Add(Me.CB_ShowCamera)
        Me.GB_Startup.Controls.Add(Me.CB_ShowSensor)
        Me.GB_Startup.Controls.Add(Me.Label4)
        Me.GB_Startup.Font = New System.Drawing.Font(ajd.alo.aC(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Startup.ForeColor = System.Drawing.Color.DarkOrange
        Me.GB_Startup.Location = New System.Drawing.Point(5, 280)
        Me.GB_Startup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GB_Startup.Name = ajd.alo.Yv()
        Me.GB_Startup.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GB_Startup.Size = New System.Drawing.Size(542, 131)
        Me.GB_Startup.TabIndex = 15
        Me.GB_Startup.TabStop = False
        Me.GB_Startup.Text = ajd.alo.YW()
        '
        'CB_ShowGasAnalyser
        '
        Me.CB_ShowGasAnalyser.AutoSize = True
        Me.CB_ShowGasAnalyser.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ShowGasAnalyser.ForeColor = System.Drawing.Color.White
        Me.CB_ShowGasAnalyser.Location = New System.Drawing.Point(11, 99)
        Me.CB_ShowGasAnalyser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_ShowGasAnalyser.Name = ajd.alo.Yw()
        Me.CB_ShowGasAnalyser.Size = New System.Drawing.Size(290, 22)
        Me.CB_ShowGasAnalyser.TabIndex = 9
        Me.CB_ShowGasAnalyser.Text = ajd.alo.YX()
        Me.CB_ShowGasAnalyser.UseVisualStyleBackColor = True
        '
        'CB_ShowCamera
        '
        Me.CB_ShowCamera.AutoSize = True
        Me.CB_ShowCamera.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ShowCamera.ForeColor = System.Drawing.Color.White
        Me.CB_ShowCamera.Location = New System.Drawing.Point(11, 69)
        Me.CB_ShowCamera.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_ShowCamera.Name = ajd.alo.Yx()
        Me.CB_ShowCamera.Size = New System.Drawing.Size(246, 22)
        Me.CB_ShowCamera.TabIndex = 8
        Me.CB_ShowCamera.Text = ajd.alo.YY()
        Me.CB_ShowCamera.UseVisualStyleBackColor = True
        '
        'CB_ShowSensor
        '
        Me.CB_ShowSensor.AutoSize = True
        Me.CB_ShowSensor.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ShowSensor.ForeColor = System.Drawing.Color.White
        Me.CB_ShowSensor.Location = New System.Drawing.Point(11, 39)
        Me.CB_ShowSensor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_ShowSensor.Name = ajd.alo.Yy()
        Me.CB_ShowSensor.Size = New System.Drawing.Size(220, 22)
        Me.CB_ShowSensor.TabIndex = 7
        Me.CB_ShowSensor.Text = ajd.alo.YZ()
        Me.CB_ShowSensor.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = ajd.alo.Bx()
        Me.Label4.Size = New System.Drawing.Size(0, 32)
        Me.Label4.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Font = New System.Drawing.Font(ajd.alo.aC(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(560, 388)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = ajd.alo.BF()
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(134, 129)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ajd.alo.kT()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.B_Touch)
        Me.Panel1.Location = New System.Drawing.Point(36, 60)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = ajd.alo.aE()
        Me.Panel1.Size = New System.Drawing.Size(54, 54)
        Me.Panel1.TabIndex = 42
        '
        'B_Touch
        '
        Me.B_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.B_Touch.Font = New System.Drawing.Font(ajd.alo.aC(), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Touch.ForeColor = System.Drawing.Color.Black
        Me.B_Touch.Location = New System.Drawing.Point(0, 0)
        Me.B_Touch.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Touch.Name = ajd.alo.kt()
        Me.B_Touch.Size = New System.Drawing.Size(50, 50)
        Me.B_Touch.TabIndex = 19
        Me.B_Touch.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font(ajd.alo.aC(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox1.Location = New System.Drawing.Point(800, 5)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = ajd.alo.BE()
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(244, 101)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ajd.alo.Yz()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font(ajd.alo.aC(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(16, 39)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = ajd.alo.pU()
        Me.Button1.Size = New System.Drawing.Size(165, 44)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = ajd.alo.cs()
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 24)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = ajd.alo.al()
        Me.Label3.Size = New System.Drawing.Size(0, 32)
        Me.Label3.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CB_DateFormat)
        Me.GroupBox2.Font = New System.Drawing.Font(ajd.alo.aC(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox2.Location = New System.Drawing.Point(800, 126)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBox2.Name = ajd.alo.Be()
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(244, 85)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ajd.alo.yA()
        '
        'CB_DateFormat
        '
        Me.CB_DateFormat.BackColor = System.Drawing.Color.White
        Me.CB_DateFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DateFormat.Font = New System.Drawing.Font(ajd.alo.aC(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_DateFormat.ForeColor = System.Drawing.Color.Black
        Me.CB_DateFormat.FormattingEnabled = True
        Me.CB_DateFormat.Items.AddRange(New Object() {ajd.alo.ya(), ajd.alo.yB(), ajd.alo.yb(), ajd.alo.yC(), ajd.alo.yc(), ajd.alo.yD(), ajd.alo.yd(), ajd.alo.yE()})
        Me.CB_DateFormat.Location = New System.Drawing.Point(16, 36)
        Me.CB_DateFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_DateFormat.Name = ajd.alo.ye()
        Me.CB_DateFormat.Size = New System.Drawing.Size(150, 26)
        Me.CB_DateFormat.TabIndex = 10
        '
        'UC_OptionsLicensePage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GB_Startup)
        Me.Controls.Add(Me.ButtonErrorLog)
        Me.Controls.Add(Me.GroupBoxLanguage)
        Me.Controls.Add(Me.GroupBoxLicense)
        Me.Controls.Add(Me.GroupBoxTechnical)
        Me.Font = New System.Drawing.Font(ajd.alo.aC(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = ajd.alo.yF()
        Me.Size = New System.Drawing.Size(1049, 741)
        Me.GroupBoxLanguage.ResumeLayout(False)
        Me.GroupBoxLicense.ResumeLayout(False)
        Me.GroupBoxLicense.PerformLayout()
        Me.GroupBoxLicenseNew.ResumeLayout(False)
        Me.GroupBoxLicenseNew.PerformLayout()
        Me.GroupBoxTechnical.ResumeLayout(False)
        Me.GroupBoxTechnical.PerformLayout()
        Me.GB_Startup.ResumeLayout(False)
        Me.GB_Startup.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonErrorLog As Button
    Friend WithEvents GroupBoxLanguage As GroupBox
    Friend WithEvents ComboBoxLanguage As ComboBox
    Friend WithEvents GroupBoxLicense As GroupBox
    Friend WithEvents LabelLicenseExpDate1 As Label
    Friend WithEvents LabelLicenseDaysLeft1 As Label
    Friend WithEvents LabelLicenseDaysLeft0 As Label
    Friend WithEvents LabelLicenseExpDate0 As Label
    Friend WithEvents LabelLicenseStatus0 As Label
    Friend WithEvents LabelLicenseStatus1 As Label
    Friend WithEvents LabelLicenseKey As Label
    Friend WithEvents GroupBoxTechnical As GroupBox
    Friend WithEvents LabelSoftWareVersion1 As Label
    Friend WithEvents LabelSoftWareVersion0 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents GroupBoxLicenseNew As GroupBox
    Friend WithEvents ComboBoxLicenceKey As ComboBox
    Friend WithEvents LabelLicenseStatus1New As Label
    Friend WithEvents LabelLicenseExpDate1New As Label
    Friend WithEvents LabelLicenseStatus0New As Label
    Friend WithEvents LabelLicenseKeyNew As Label
    Friend WithEvents LabelLicenseDaysLeft1New As Label
    Friend WithEvents LabelLicenseExpDate0New As Label
    Friend WithEvents LabelLicenseDaysLeft0New As Label
    Friend WithEvents TextBoxLicenceKeyNew As TextBox
    Friend WithEvents ButtonLicenceStoreNew As Button
    Friend WithEvents ButtonLicenceValidateNew As Button
    Friend WithEvents ButtonLicenseDelete As Button
    Friend WithEvents B_ApplyLicense As Button
    Friend WithEvents GB_Startup As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_ShowCamera As CheckBox
    Friend WithEvents CB_ShowSensor As CheckBox
    Friend WithEvents CB_ShowGasAnalyser As CheckBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents B_Touch As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CB_DateFormat As ComboBox
    Friend WithEvents Lb_DataSerials As Label
    Friend WithEvents LabelDataSerials As Label
End Class
