<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm2_ClientProfile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.TextBoxclientZipCode = New System.Windows.Forms.TextBox()
        Me.LabelZip = New System.Windows.Forms.Label()
        Me.TextBoxClientEmail = New System.Windows.Forms.TextBox()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.TextBoxClientPhoneNumber = New System.Windows.Forms.TextBox()
        Me.LabelPhone = New System.Windows.Forms.Label()
        Me.TextBoxClientCountry = New System.Windows.Forms.TextBox()
        Me.LabelCountry = New System.Windows.Forms.Label()
        Me.TextBoxclientCity = New System.Windows.Forms.TextBox()
        Me.LabelCity = New System.Windows.Forms.Label()
        Me.TextBoxClientAddress = New System.Windows.Forms.TextBox()
        Me.LabelAddress = New System.Windows.Forms.Label()
        Me.TextBoxClientContactName = New System.Windows.Forms.TextBox()
        Me.LabelContact = New System.Windows.Forms.Label()
        Me.TextBoxClientCompanyName = New System.Windows.Forms.TextBox()
        Me.LabelProfilName = New System.Windows.Forms.Label()
        Me.LabelCompany = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextBoxClientProfile = New System.Windows.Forms.TextBox()
        Me.ListBoxProfilClient = New System.Windows.Forms.ListBox()
        Me.ButtonDeleteClientProfile = New System.Windows.Forms.Button()
        Me.ButtonNewProfile = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.GroupBoxClientProfile = New System.Windows.Forms.GroupBox()
        Me.ButtonSaveProfile = New System.Windows.Forms.Button()
        Me.ButtonCancelProfile = New System.Windows.Forms.Button()
        Me.GroupBoxProfileList = New System.Windows.Forms.GroupBox()
        Me.ButtonUpdateClient = New System.Windows.Forms.Button()
        Me.GroupBoxClientProfile.SuspendLayout()
        Me.GroupBoxProfileList.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxclientZipCode
        '
        Me.TextBoxclientZipCode.Location = New System.Drawing.Point(476, 137)
        Me.TextBoxclientZipCode.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(68) & ChrW(83) & ChrW(45) & ChrW(20) & ChrW(1630) & ChrW(1640) & ChrW(32) & ChrW(20) & ChrW(1016) & ChrW(1025) & ChrW(0)
        Me.TextBoxclientZipCode.Size = New System.Drawing.Size(218, 26)
        Me.TextBoxclientZipCode.TabIndex = 13
        '
        'LabelZip
        '
        Me.LabelZip.AutoSize = True
        Me.LabelZip.ForeColor = System.Drawing.Color.White
        Me.LabelZip.Location = New System.Drawing.Point(368, 140)
        Me.LabelZip.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(85) & ChrW(97) & ChrW(98)
        Me.LabelZip.Size = New System.Drawing.Size(78, 19)
        Me.LabelZip.TabIndex = 19
        Me.LabelZip.Text = ChrW(1012) & ChrW(1037) & ChrW(1024) & ChrW(20) & ChrW(1014) & ChrW(1029) & ChrW(23) & ChrW(1043) & ChrW(1042) & ChrW(1055) & ChrW(0)
        '
        'TextBoxClientEmail
        '
        Me.TextBoxClientEmail.Location = New System.Drawing.Point(133, 165)
        Me.TextBoxClientEmail.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(69) & ChrW(109) & ChrW(97) & ChrW(105) & ChrW(108)
        Me.TextBoxClientEmail.Size = New System.Drawing.Size(228, 26)
        Me.TextBoxClientEmail.TabIndex = 10
        '
        'LabelEmail
        '
        Me.LabelEmail.AutoSize = True
        Me.LabelEmail.ForeColor = System.Drawing.Color.White
        Me.LabelEmail.Location = New System.Drawing.Point(2, 169)
        Me.LabelEmail.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(69) & ChrW(109) & ChrW(97) & ChrW(105) & ChrW(108)
        Me.LabelEmail.Size = New System.Drawing.Size(51, 19)
        Me.LabelEmail.TabIndex = 17
        Me.LabelEmail.Text = ChrW(1018) & ChrW(1024) & ChrW(1042) & ChrW(1038) & ChrW(0)
        '
        'TextBoxClientPhoneNumber
        '
        Me.TextBoxClientPhoneNumber.Location = New System.Drawing.Point(133, 137)
        Me.TextBoxClientPhoneNumber.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(80) & ChrW(104) & ChrW(111) & ChrW(110) & ChrW(101)
        Me.TextBoxClientPhoneNumber.Size = New System.Drawing.Size(228, 26)
        Me.TextBoxClientPhoneNumber.TabIndex = 9
        '
        'LabelPhone
        '
        Me.LabelPhone.AutoSize = True
        Me.LabelPhone.ForeColor = System.Drawing.Color.White
        Me.LabelPhone.Location = New System.Drawing.Point(2, 140)
        Me.LabelPhone.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(80) & ChrW(104) & ChrW(111) & ChrW(110) & ChrW(101)
        Me.LabelPhone.Size = New System.Drawing.Size(124, 19)
        Me.LabelPhone.TabIndex = 15
        Me.LabelPhone.Text = ChrW(1011) & ChrW(1031) & ChrW(1014) & ChrW(1004) & ChrW(1018) & ChrW(1015) & ChrW(1033) & ChrW(1042) & ChrW(1019) & ChrW(1038) & ChrW(1000) & ChrW(1033) & ChrW(0)
        '
        'TextBoxClientCountry
        '
        Me.TextBoxClientCountry.Location = New System.Drawing.Point(476, 165)
        Me.TextBoxClientCountry.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(117) & ChrW(110) & ChrW(116) & ChrW(114) & ChrW(121)
        Me.TextBoxClientCountry.Size = New System.Drawing.Size(218, 26)
        Me.TextBoxClientCountry.TabIndex = 14
        '
        'LabelCountry
        '
        Me.LabelCountry.AutoSize = True
        Me.LabelCountry.ForeColor = System.Drawing.Color.White
        Me.LabelCountry.Location = New System.Drawing.Point(368, 169)
        Me.LabelCountry.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(117) & ChrW(110) & ChrW(116) & ChrW(114) & ChrW(121)
        Me.LabelCountry.Size = New System.Drawing.Size(71, 19)
        Me.LabelCountry.TabIndex = 13
        Me.LabelCountry.Text = ChrW(1020) & ChrW(1032) & ChrW(1049) & ChrW(1000) & ChrW(0)
        '
        'TextBoxclientCity
        '
        Me.TextBoxclientCity.Location = New System.Drawing.Point(476, 107)
        Me.TextBoxclientCity.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(68) & ChrW(83) & ChrW(45) & ChrW(20) & ChrW(1030) & ChrW(24)
        Me.TextBoxclientCity.Size = New System.Drawing.Size(218, 26)
        Me.TextBoxclientCity.TabIndex = 12
        '
        'LabelCity
        '
        Me.LabelCity.AutoSize = True
        Me.LabelCity.ForeColor = System.Drawing.Color.White
        Me.LabelCity.Location = New System.Drawing.Point(368, 109)
        Me.LabelCity.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(85) & ChrW(114) & ChrW(98) & ChrW(97) & ChrW(110)
        Me.LabelCity.Size = New System.Drawing.Size(39, 19)
        Me.LabelCity.TabIndex = 11
        Me.LabelCity.Text = ChrW(1039) & ChrW(1030) & ChrW(0)
        '
        'TextBoxClientAddress
        '
        Me.TextBoxClientAddress.Location = New System.Drawing.Point(476, 77)
        Me.TextBoxClientAddress.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(117) & ChrW(110) & ChrW(116) & ChrW(114) & ChrW(121) & ChrW(65) & ChrW(100) & ChrW(100) & ChrW(114) & ChrW(101) & ChrW(115) & ChrW(115)
        Me.TextBoxClientAddress.Size = New System.Drawing.Size(218, 26)
        Me.TextBoxClientAddress.TabIndex = 11
        '
        'LabelAddress
        '
        Me.LabelAddress.AutoSize = True
        Me.LabelAddress.ForeColor = System.Drawing.Color.White
        Me.LabelAddress.Location = New System.Drawing.Point(368, 82)
        Me.LabelAddress.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(117) & ChrW(110) & ChrW(116) & ChrW(114) & ChrW(121) & ChrW(65) & ChrW(100) & ChrW(100) & ChrW(114) & ChrW(101) & ChrW(115) & ChrW(115)
        Me.LabelAddress.Size = New System.Drawing.Size(73, 19)
        Me.LabelAddress.TabIndex = 9
        Me.LabelAddress.Text = ChrW(1014) & ChrW(1029) & ChrW(23) & ChrW(1043) & ChrW(1042) & ChrW(1055) & ChrW(0)
        '
        'TextBoxClientContactName
        '
        Me.TextBoxClientContactName.Location = New System.Drawing.Point(133, 107)
        Me.TextBoxClientContactName.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(110) & ChrW(116) & ChrW(97) & ChrW(99) & ChrW(116) & ChrW(78) & ChrW(97) & ChrW(109) & ChrW(101)
        Me.TextBoxClientContactName.Size = New System.Drawing.Size(228, 26)
        Me.TextBoxClientContactName.TabIndex = 8
        '
        'LabelContact
        '
        Me.LabelContact.AutoSize = True
        Me.LabelContact.ForeColor = System.Drawing.Color.White
        Me.LabelContact.Location = New System.Drawing.Point(2, 111)
        Me.LabelContact.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(110) & ChrW(116) & ChrW(97) & ChrW(99) & ChrW(116) & ChrW(78) & ChrW(97) & ChrW(109) & ChrW(101)
        Me.LabelContact.Size = New System.Drawing.Size(117, 19)
        Me.LabelContact.TabIndex = 7
        Me.LabelContact.Text = ChrW(1004) & ChrW(1010) & ChrW(43) & ChrW(1021) & ChrW(1004) & ChrW(43) & ChrW(1040) & ChrW(1010) & ChrW(0)
        '
        'TextBoxClientCompanyName
        '
        Me.TextBoxClientCompanyName.Location = New System.Drawing.Point(133, 77)
        Me.TextBoxClientCompanyName.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(109) & ChrW(112) & ChrW(97) & ChrW(110) & ChrW(121) & ChrW(78) & ChrW(97) & ChrW(109) & ChrW(101)
        Me.TextBoxClientCompanyName.Size = New System.Drawing.Size(228, 26)
        Me.TextBoxClientCompanyName.TabIndex = 7
        '
        'LabelProfilName
        '
        Me.LabelProfilName.AutoSize = True
        Me.LabelProfilName.ForeColor = System.Drawing.Color.White
        Me.LabelProfilName.Location = New System.Drawing.Point(2, 23)
        Me.LabelProfilName.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(108) & ChrW(105) & ChrW(101) & ChrW(110) & ChrW(116) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.LabelProfilName.Size = New System.Drawing.Size(106, 19)
        Me.LabelProfilName.TabIndex = 5
        Me.LabelProfilName.Text = ChrW(1011) & ChrW(1054) & ChrW(1002) & ChrW(53)
        '
        'LabelCompany
        '
        Me.LabelCompany.AutoSize = True
        Me.LabelCompany.ForeColor = System.Drawing.Color.White
        Me.LabelCompany.Location = New System.Drawing.Point(2, 82)
        Me.LabelCompany.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(111) & ChrW(109) & ChrW(112) & ChrW(97) & ChrW(110) & ChrW(121) & ChrW(78) & ChrW(97) & ChrW(109) & ChrW(101)
        Me.LabelCompany.Size = New System.Drawing.Size(131, 19)
        Me.LabelCompany.TabIndex = 4
        Me.LabelCompany.Text = ChrW(1000) & ChrW(1030) & ChrW(1031) & ChrW(1037) & ChrW(1004) & ChrW(78) & ChrW(55) & ChrW(1004) & ChrW(1014) & ChrW(1004) & ChrW(48) & ChrW(1033) & ChrW(1028) & ChrW(1049) & ChrW(0)
        '
        'ButtonSave
        '
        Me.ButtonSave.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(583, 12)
        Me.ButtonSave.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(66) & ChrW(116) & ChrW(110) & ChrW(83) & ChrW(97) & ChrW(118) & ChrW(101)
        Me.ButtonSave.Size = New System.Drawing.Size(129, 41)
        Me.ButtonSave.TabIndex = 17
        Me.ButtonSave.Text = ChrW(4107) & ChrW(4119) & ChrW(4105) & ChrW(0)
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'TextBoxClientProfile
        '
        Me.TextBoxClientProfile.Location = New System.Drawing.Point(133, 20)
        Me.TextBoxClientProfile.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(108) & ChrW(105) & ChrW(101) & ChrW(110) & ChrW(116) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.TextBoxClientProfile.Size = New System.Drawing.Size(228, 26)
        Me.TextBoxClientProfile.TabIndex = 6
        '
        'ListBoxProfilClient
        '
        Me.ListBoxProfilClient.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxProfilClient.FormattingEnabled = True
        Me.ListBoxProfilClient.ItemHeight = 19
        Me.ListBoxProfilClient.Location = New System.Drawing.Point(10, 25)
        Me.ListBoxProfilClient.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(76) & ChrW(105) & ChrW(115) & ChrW(116) & ChrW(66) & ChrW(111) & ChrW(120) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(67) & ChrW(108) & ChrW(105) & ChrW(101) & ChrW(110) & ChrW(116)
        Me.ListBoxProfilClient.Size = New System.Drawing.Size(245, 137)
        Me.ListBoxProfilClient.Sorted = True
        Me.ListBoxProfilClient.TabIndex = 1
        '
        'ButtonDeleteClientProfile
        '
        Me.ButtonDeleteClientProfile.Enabled = False
        Me.ButtonDeleteClientProfile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteClientProfile.ForeColor = System.Drawing.Color.Black
        Me.ButtonDeleteClientProfile.Location = New System.Drawing.Point(261, 64)
        Me.ButtonDeleteClientProfile.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(68) & ChrW(101) & ChrW(108) & ChrW(101) & ChrW(116) & ChrW(101) & ChrW(67) & ChrW(108) & ChrW(105) & ChrW(101) & ChrW(110) & ChrW(116) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.ButtonDeleteClientProfile.Size = New System.Drawing.Size(141, 33)
        Me.ButtonDeleteClientProfile.TabIndex = 3
        Me.ButtonDeleteClientProfile.Text = ChrW(1028) & ChrW(1039) & ChrW(1004) & ChrW(26) & ChrW(1000) & ChrW(1004) & ChrW(35) & ChrW(1037) & ChrW(1004) & ChrW(1039) & ChrW(1004) & ChrW(9) & ChrW(1004) & ChrW(1054) & ChrW(1016) & ChrW(32) & ChrW(1029) & ChrW(1039) & ChrW(20) & ChrW(1016) & ChrW(1033) & ChrW(1025) & ChrW(9) & ChrW(1042) & ChrW(1032) & ChrW(0)
        Me.ButtonDeleteClientProfile.UseVisualStyleBackColor = True
        '
        'ButtonNewProfile
        '
        Me.ButtonNewProfile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNewProfile.ForeColor = System.Drawing.Color.Black
        Me.ButtonNewProfile.Location = New System.Drawing.Point(261, 25)
        Me.ButtonNewProfile.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(78) & ChrW(101) & ChrW(119) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.ButtonNewProfile.Size = New System.Drawing.Size(141, 33)
        Me.ButtonNewProfile.TabIndex = 2
        Me.ButtonNewProfile.Text = ChrW(1004) & ChrW(1040) & ChrW(1004) & ChrW(39) & ChrW(1039) & ChrW(9) & ChrW(1004) & ChrW(1033) & ChrW(1021) & ChrW(1038) & ChrW(1042) & ChrW(1039) & ChrW(1000) & ChrW(1004) & ChrW(1039)
        Me.ButtonNewProfile.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(583, 59)
        Me.ButtonCancel.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(68) & ChrW(68) & ChrW(101) & ChrW(108) & ChrW(101) & ChrW(116) & ChrW(101)
        Me.ButtonCancel.Size = New System.Drawing.Size(129, 41)
        Me.ButtonCancel.TabIndex = 18
        Me.ButtonCancel.Text = ChrW(1018) & ChrW(1005) & ChrW(39)
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'GroupBoxClientProfile
        '
        Me.GroupBoxClientProfile.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxclientZipCode)
        Me.GroupBoxClientProfile.Controls.Add(Me.ButtonSaveProfile)
        Me.GroupBoxClientProfile.Controls.Add(Me.ButtonCancelProfile)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxClientProfile)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelZip)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxClientEmail)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelEmail)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxClientPhoneNumber)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelPhone)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxClientCountry)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelCountry)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxclientCity)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelCompany)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelCity)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxClientAddress)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelProfilName)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelAddress)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxClientCompanyName)
        Me.GroupBoxClientProfile.Controls.Add(Me.TextBoxClientContactName)
        Me.GroupBoxClientProfile.Controls.Add(Me.LabelContact)
        Me.GroupBoxClientProfile.Enabled = False
        Me.GroupBoxClientProfile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxClientProfile.ForeColor = System.Drawing.Color.White
        Me.GroupBoxClientProfile.Location = New System.Drawing.Point(12, 185)
        Me.GroupBoxClientProfile.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.GroupBoxClientProfile.Size = New System.Drawing.Size(700, 201)
        Me.GroupBoxClientProfile.TabIndex = 5
        Me.GroupBoxClientProfile.TabStop = False
        Me.GroupBoxClientProfile.Text = ChrW(1035) & ChrW(1039) & ChrW(1033) & ChrW(9) & ChrW(1011) & ChrW(1054) & ChrW(1002) & ChrW(53)
        '
        'ButtonSaveProfile
        '
        Me.ButtonSaveProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSaveProfile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveProfile.ForeColor = System.Drawing.Color.Black
        Me.ButtonSaveProfile.Location = New System.Drawing.Point(495, 16)
        Me.ButtonSaveProfile.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(83) & ChrW(97) & ChrW(118) & ChrW(101) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.ButtonSaveProfile.Size = New System.Drawing.Size(96, 55)
        Me.ButtonSaveProfile.TabIndex = 15
        Me.ButtonSaveProfile.Text = ChrW(4107) & ChrW(4119) & ChrW(4105) & ChrW(9) & ChrW(4107) & ChrW(4123) & ChrW(4131) & ChrW(4154) & ChrW(4120) & ChrW(4154) & ChrW(0)
        Me.ButtonSaveProfile.UseVisualStyleBackColor = True
        '
        'ButtonCancelProfile
        '
        Me.ButtonCancelProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCancelProfile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancelProfile.ForeColor = System.Drawing.Color.Black
        Me.ButtonCancelProfile.Location = New System.Drawing.Point(597, 16)
        Me.ButtonCancelProfile.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(67) & ChrW(97) & ChrW(110) & ChrW(99) & ChrW(101) & ChrW(108) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.ButtonCancelProfile.Size = New System.Drawing.Size(97, 55)
        Me.ButtonCancelProfile.TabIndex = 16
        Me.ButtonCancelProfile.Text = ChrW(1018) & ChrW(1005) & ChrW(39)
        Me.ButtonCancelProfile.UseVisualStyleBackColor = True
        '
        'GroupBoxProfileList
        '
        Me.GroupBoxProfileList.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxProfileList.Controls.Add(Me.ButtonUpdateClient)
        Me.GroupBoxProfileList.Controls.Add(Me.ListBoxProfilClient)
        Me.GroupBoxProfileList.Controls.Add(Me.ButtonNewProfile)
        Me.GroupBoxProfileList.Controls.Add(Me.ButtonDeleteClientProfile)
        Me.GroupBoxProfileList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxProfileList.ForeColor = System.Drawing.Color.White
        Me.GroupBoxProfileList.Location = New System.Drawing.Point(12, 9)
        Me.GroupBoxProfileList.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(73) & ChrW(78) & ChrW(70) & ChrW(79)
        Me.GroupBoxProfileList.Size = New System.Drawing.Size(413, 170)
        Me.GroupBoxProfileList.TabIndex = 0
        Me.GroupBoxProfileList.TabStop = False
        Me.GroupBoxProfileList.Text = ChrW(1035) & ChrW(1039) & ChrW(1025) & ChrW(1031) & ChrW(1004) & ChrW(4110) & ChrW(23) & ChrW(1014) & ChrW(4114)
        '
        'ButtonUpdateClient
        '
        Me.ButtonUpdateClient.Enabled = False
        Me.ButtonUpdateClient.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdateClient.ForeColor = System.Drawing.Color.Black
        Me.ButtonUpdateClient.Location = New System.Drawing.Point(261, 129)
        Me.ButtonUpdateClient.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(85) & ChrW(112) & ChrW(100) & ChrW(97) & ChrW(116) & ChrW(101) & ChrW(67) & ChrW(108) & ChrW(105) & ChrW(101) & ChrW(110) & ChrW(116)
        Me.ButtonUpdateClient.Size = New System.Drawing.Size(141, 33)
        Me.ButtonUpdateClient.TabIndex = 4
        Me.ButtonUpdateClient.Text = ChrW(4102) & ChrW(4154) & ChrW(4121) & ChrW(4131) & ChrW(4098) & ChrW(37)
        Me.ButtonUpdateClient.UseVisualStyleBackColor = True
        '
        'Frm2_ClientProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(721, 396)
        Me.Controls.Add(Me.GroupBoxProfileList)
        Me.Controls.Add(Me.GroupBoxClientProfile)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonSave)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = ChrW(105) & ChrW(109) & ChrW(45) & ChrW(70) & ChrW(114) & ChrW(109) & ChrW(50) & ChrW(67) & ChrW(108) & ChrW(105) & ChrW(101) & ChrW(110) & ChrW(116) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(102) & ChrW(105) & ChrW(108) & ChrW(101)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBoxClientProfile.ResumeLayout(False)
        Me.GroupBoxClientProfile.PerformLayout()
        Me.GroupBoxProfileList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TextBoxclientZipCode As System.Windows.Forms.TextBox
    Friend WithEvents LabelZip As System.Windows.Forms.Label
    Friend WithEvents TextBoxClientEmail As System.Windows.Forms.TextBox
    Friend WithEvents LabelEmail As System.Windows.Forms.Label
    Friend WithEvents TextBoxClientPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelPhone As System.Windows.Forms.Label
    Friend WithEvents TextBoxClientCountry As System.Windows.Forms.TextBox
    Friend WithEvents LabelCountry As System.Windows.Forms.Label
    Friend WithEvents TextBoxclientCity As System.Windows.Forms.TextBox
    Friend WithEvents LabelCity As System.Windows.Forms.Label
    Friend WithEvents TextBoxClientAddress As System.Windows.Forms.TextBox
    Friend WithEvents LabelAddress As System.Windows.Forms.Label
    Friend WithEvents TextBoxClientContactName As System.Windows.Forms.TextBox
    Friend WithEvents LabelContact As System.Windows.Forms.Label
    Friend WithEvents TextBoxClientCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents LabelProfilName As System.Windows.Forms.Label
    Friend WithEvents LabelCompany As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TextBoxClientProfile As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxProfilClient As System.Windows.Forms.ListBox
    Friend WithEvents ButtonDeleteClientProfile As System.Windows.Forms.Button
    Friend WithEvents ButtonNewProfile As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBoxClientProfile As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSaveProfile As System.Windows.Forms.Button
    Friend WithEvents GroupBoxProfileList As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCancelProfile As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdateClient As System.Windows.Forms.Button
End Class
