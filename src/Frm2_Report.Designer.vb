<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm2_Report
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請務必不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Frm2_Report))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_Company = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Lb_Contact = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Lb_Email = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Lb_Phone = New System.Windows.Forms.Label()
        Me.Tb_Company = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lb_DiveLog = New System.Windows.Forms.Label()
        Me.Lb_Address = New System.Windows.Forms.Label()
        Me.Lb_City = New System.Windows.Forms.Label()
        Me.Lb_Country = New System.Windows.Forms.Label()
        Me.Lb_Zip = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = Global.TalneVik.My.Resources.Report.TB_1
        Me.Panel1.Size = New System.Drawing.Size(564, 646)
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Company, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Contact, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Email, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Phone, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Tb_Company, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox4, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox5, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox6, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox7, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Address, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_City, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Country, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Zip, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox8, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox9, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox10, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox11, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox12, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox13, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox14, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox15, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox16, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox17, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox18, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox19, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox20, 3, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 64)
        Me.TableLayoutPanel1.Name = Global.TalneVik.My.Resources.Report.TB_2
        Me.TableLayoutPanel1.RowCount = 13
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(555, 358)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'Lb_Company
        '
        Me.Lb_Company.AutoSize = True
        Me.Lb_Company.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Company.Location = New System.Drawing.Point(3, 0)
        Me.Lb_Company.Name = Global.TalneVik.My.Resources.Report.LB_Company
        Me.Lb_Company.Size = New System.Drawing.Size(68, 16)
        Me.Lb_Company.TabIndex = 2
        Me.Lb_Company.Text = Global.TalneVik.My.Resources.Report.Text_Company
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(112, 81)
        Me.TextBox3.Name = Global.TalneVik.My.Resources.Report.TbContact
        Me.TextBox3.Size = New System.Drawing.Size(150, 20)
        Me.TextBox3.TabIndex = 3
        '
        'Lb_Contact
        '
        Me.Lb_Contact.AutoSize = True
        Me.Lb_Contact.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Contact.Location = New System.Drawing.Point(3, 26)
        Me.Lb_Contact.Name = Global.TalneVik.My.Resources.Report.LB_Contact
        Me.Lb_Contact.Size = New System.Drawing.Size(97, 16)
        Me.Lb_Contact.TabIndex = 2
        Me.Lb_Contact.Text = Global.TalneVik.My.Resources.Report.Text_Contact
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(112, 55)
        Me.TextBox2.Name = Global.TalneVik.My.Resources.Report.TbPhone
        Me.TextBox2.Size = New System.Drawing.Size(150, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Lb_Email
        '
        Me.Lb_Email.AutoSize = True
        Me.Lb_Email.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Email.Location = New System.Drawing.Point(3, 78)
        Me.Lb_Email.Name = Global.TalneVik.My.Resources.Report.LB_Email
        Me.Lb_Email.Size = New System.Drawing.Size(44, 16)
        Me.Lb_Email.TabIndex = 2
        Me.Lb_Email.Text = Global.TalneVik.My.Resources.Report.Text_Email
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(112, 29)
        Me.TextBox1.Name = Global.TalneVik.My.Resources.Report.TbEmail
        Me.TextBox1.Size = New System.Drawing.Size(150, 20)
        Me.TextBox1.TabIndex = 3
        '
        'Lb_Phone
        '
        Me.Lb_Phone.AutoSize = True
        Me.Lb_Phone.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Phone.Location = New System.Drawing.Point(3, 52)
        Me.Lb_Phone.Name = Global.TalneVik.My.Resources.Report.LB_Phone
        Me.Lb_Phone.Size = New System.Drawing.Size(103, 16)
        Me.Lb_Phone.TabIndex = 2
        Me.Lb_Phone.Text = Global.TalneVik.My.Resources.Report.Text_Phone
        '
        'Tb_Company
        '
        Me.Tb_Company.Location = New System.Drawing.Point(112, 3)
        Me.Tb_Company.Name = Global.TalneVik.My.Resources.Report.TbDivelog
        Me.Tb_Company.Size = New System.Drawing.Size(150, 20)
        Me.Tb_Company.TabIndex = 3
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(370, 3)
        Me.TextBox4.Name = Global.TalneVik.My.Resources.Report.TbAddress
        Me.TextBox4.Size = New System.Drawing.Size(150, 20)
        Me.TextBox4.TabIndex = 3
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(370, 29)
        Me.TextBox5.Name = Global.TalneVik.My.Resources.Report.TbCity
        Me.TextBox5.Size = New System.Drawing.Size(150, 20)
        Me.TextBox5.TabIndex = 3
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(370, 55)
        Me.TextBox6.Name = Global.TalneVik.My.Resources.Report.TbCountry
        Me.TextBox6.Size = New System.Drawing.Size(150, 20)
        Me.TextBox6.TabIndex = 3
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(370, 81)
        Me.TextBox7.Name = Global.TalneVik.My.Resources.Report.TbWeb
        Me.TextBox7.Size = New System.Drawing.Size(150, 20)
        Me.TextBox7.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = Global.TalneVik.My.Resources.Report.PBImage
        Me.PictureBox1.Size = New System.Drawing.Size(78, 50)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Lb_DiveLog
        '
        Me.Lb_DiveLog.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_DiveLog.AutoSize = True
        Me.Lb_DiveLog.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_DiveLog.Location = New System.Drawing.Point(262, 15)
        Me.Lb_DiveLog.Name = Global.TalneVik.My.Resources.Report.LB_Divelog
        Me.Lb_DiveLog.Size = New System.Drawing.Size(115, 29)
        Me.Lb_DiveLog.TabIndex = 0
        Me.Lb_DiveLog.Text = Global.TalneVik.My.Resources.Report.Text_Divelog
        '
        'Lb_Address
        '
        Me.Lb_Address.AutoSize = True
        Me.Lb_Address.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Address.Location = New System.Drawing.Point(299, 0)
        Me.Lb_Address.Name = Global.TalneVik.My.Resources.Report.LB_Address
        Me.Lb_Address.Size = New System.Drawing.Size(58, 16)
        Me.Lb_Address.TabIndex = 2
        Me.Lb_Address.Text = Global.TalneVik.My.Resources.Report.Text_Address
        '
        'Lb_City
        '
        Me.Lb_City.AutoSize = True
        Me.Lb_City.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_City.Location = New System.Drawing.Point(299, 26)
        Me.Lb_City.Name = Global.TalneVik.My.Resources.Report.LB_City
        Me.Lb_City.Size = New System.Drawing.Size(32, 16)
        Me.Lb_City.TabIndex = 2
        Me.Lb_City.Text = Global.TalneVik.My.Resources.Report.Text_City
        '
        'Lb_Country
        '
        Me.Lb_Country.AutoSize = True
        Me.Lb_Country.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Country.Location = New System.Drawing.Point(299, 52)
        Me.Lb_Country.Name = Global.TalneVik.My.Resources.Report.LB_Country
        Me.Lb_Country.Size = New System.Drawing.Size(57, 16)
        Me.Lb_Country.TabIndex = 2
        Me.Lb_Country.Text = Global.TalneVik.My.Resources.Report.Text_Country
        '
        'Lb_Zip
        '
        Me.Lb_Zip.AutoSize = True
        Me.Lb_Zip.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Zip.Location = New System.Drawing.Point(299, 78)
        Me.Lb_Zip.Name = Global.TalneVik.My.Resources.Report.LB_Zip2
        Me.Lb_Zip.Size = New System.Drawing.Size(65, 16)
        Me.Lb_Zip.TabIndex = 2
        Me.Lb_Zip.Text = Global.TalneVik.My.Resources.Report.Text_Zip2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(299, 138)
        Me.Label1.Name = Global.TalneVik.My.Resources.Report.LB_Label1
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = Global.TalneVik.My.Resources.Report.Text_Zip2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(299, 164)
        Me.Label2.Name = Global.TalneVik.My.Resources.Report.LB_Label2
        Me.Label2.Size = New System.Drawing.Size(65, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = Global.TalneVik.My.Resources.Report.Text_Zip2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 114)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.Label3.Name = Global.TalneVik.My.Resources.Report.LB_Label3
        Me.Label3.Size = New System.Drawing.Size(81, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = Global.TalneVik.My.Resources.Report.Text_Label3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 138)
        Me.Label4.Name = Global.TalneVik.My.Resources.Report.LB_Label4
        Me.Label4.Size = New System.Drawing.Size(94, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = Global.TalneVik.My.Resources.Report.Text_Label4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 164)
        Me.Label5.Name = Global.TalneVik.My.Resources.Report.LB_Label5
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = Global.TalneVik.My.Resources.Report.Text_Label5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 190)
        Me.Label6.Name = Global.TalneVik.My.Resources.Report.LB_Label6
        Me.Label6.Size = New System.Drawing.Size(61, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = Global.TalneVik.My.Resources.Report.Text_Label6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 226)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.Label7.Name = Global.TalneVik.My.Resources.Report.LB_Label7
        Me.Label7.Size = New System.Drawing.Size(67, 24)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = Global.TalneVik.My.Resources.Report.Text_Label7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 250)
        Me.Label8.Name = Global.TalneVik.My.Resources.Report.LB_Label8
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = Global.TalneVik.My.Resources.Report.Text_Company
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 276)
        Me.Label9.Name = Global.TalneVik.My.Resources.Report.LB_Label9
        Me.Label9.Size = New System.Drawing.Size(97, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = Global.TalneVik.My.Resources.Report.Text_Contact
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 302)
        Me.Label10.Name = Global.TalneVik.My.Resources.Report.LB_Label10
        Me.Label10.Size = New System.Drawing.Size(103, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = Global.TalneVik.My.Resources.Report.Text_Phone
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 328)
        Me.Label11.Name = Global.TalneVik.My.Resources.Report.LB_Label11
        Me.Label11.Size = New System.Drawing.Size(44, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = Global.TalneVik.My.Resources.Report.Text_Email
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(299, 328)
        Me.Label12.Name = Global.TalneVik.My.Resources.Report.LB_Label12
        Me.Label12.Size = New System.Drawing.Size(65, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = Global.TalneVik.My.Resources.Report.Text_Zip2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(299, 302)
        Me.Label13.Name = Global.TalneVik.My.Resources.Report.LB_Label13
        Me.Label13.Size = New System.Drawing.Size(57, 16)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = Global.TalneVik.My.Resources.Report.Text_Country
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(299, 276)
        Me.Label14.Name = Global.TalneVik.My.Resources.Report.LB_Label14
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = Global.TalneVik.My.Resources.Report.Text_City
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(My.Resources.Report.Font_Ms_UI, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(299, 250)
        Me.Label15.Name = Global.TalneVik.My.Resources.Report.LB_Label15
        Me.Label15.Size = New System.Drawing.Size(58, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = Global.TalneVik.My.Resources.Report.Text_Address
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(112, 141)
        Me.TextBox8.Name = Global.TalneVik.My.Resources.Report.TbZip
        Me.TextBox8.Size = New System.Drawing.Size(150, 20)
        Me.TextBox8.TabIndex = 3
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(112, 167)
        Me.TextBox9.Name = Global.TalneVik.My.Resources.Report.TbSI
        Me.TextBox9.Size = New System.Drawing.Size(150, 20)
        Me.TextBox9.TabIndex = 3
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(112, 193)
        Me.TextBox10.Name = Global.TalneVik.My.Resources.Report.TbWater
        Me.TextBox10.Size = New System.Drawing.Size(150, 20)
        Me.TextBox10.TabIndex = 3
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(112, 253)
        Me.TextBox11.Name = Global.TalneVik.My.Resources.Report.TbTime
        Me.TextBox11.Size = New System.Drawing.Size(150, 20)
        Me.TextBox11.TabIndex = 3
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(112, 279)
        Me.TextBox12.Name = Global.TalneVik.My.Resources.Report.TbDepth
        Me.TextBox12.Size = New System.Drawing.Size(150, 20)
        Me.TextBox12.TabIndex = 3
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(112, 305)
        Me.TextBox13.Name = Global.TalneVik.My.Resources.Report.TbVis
        Me.TextBox13.Size = New System.Drawing.Size(150, 20)
        Me.TextBox13.TabIndex = 3
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(112, 331)
        Me.TextBox14.Name = Global.TalneVik.My.Resources.Report.TbTemp
        Me.TextBox14.Size = New System.Drawing.Size(150, 20)
        Me.TextBox14.TabIndex = 3
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(370, 331)
        Me.TextBox15.Name = Global.TalneVik.My.Resources.Report.TbPressureLoss
        Me.TextBox15.Size = New System.Drawing.Size(150, 20)
        Me.TextBox15.TabIndex = 3
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(370, 305)
        Me.TextBox16.Name = Global.TalneVik.My.Resources.Report.TbWeight
        Me.TextBox16.Size = New System.Drawing.Size(150, 20)
        Me.TextBox16.TabIndex = 3
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(370, 279)
        Me.TextBox17.Name = Global.TalneVik.My.Resources.Report.TbBuddy
        Me.TextBox17.Size = New System.Drawing.Size(150, 20)
        Me.TextBox17.TabIndex = 3
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(370, 253)
        Me.TextBox18.Name = Global.TalneVik.My.Resources.Report.TbGuide
        Me.TextBox18.Size = New System.Drawing.Size(150, 20)
        Me.TextBox18.TabIndex = 3
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(370, 167)
        Me.TextBox19.Name = Global.TalneVik.My.Resources.Report.TbRecorded
        Me.TextBox19.Size = New System.Drawing.Size(150, 20)
        Me.TextBox19.TabIndex = 3
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(370, 141)
        Me.TextBox20.Name = Global.TalneVik.My.Resources.Report.TbInstructor
        Me.TextBox20.Size = New System.Drawing.Size(150, 20)
        Me.TextBox20.TabIndex = 3
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Lb_DiveLog, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel2.Name = Global.TalneVik.My.Resources.Report.TB_0
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(555, 59)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'Frm2_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 837)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject(Global.TalneVik.My.Resources.Report.Garvibex_Icon), System.Drawing.Icon)
        Me.Name = Global.TalneVik.My.Resources.Report.Frm2_Report
        Me.Text = Global.TalneVik.My.Resources.Report.Text_Frm2_Report
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Lb_Company As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Lb_Contact As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Lb_Email As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Lb_Phone As Label
    Friend WithEvents Tb_Company As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lb_DiveLog As System.Windows.Forms.Label
    Friend WithEvents Lb_Address As System.Windows.Forms.Label
    Friend WithEvents Lb_City As System.Windows.Forms.Label
    Friend WithEvents Lb_Country As System.Windows.Forms.Label
    Friend WithEvents Lb_Zip As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
End Class
