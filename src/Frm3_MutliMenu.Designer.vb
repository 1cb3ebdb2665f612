<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm3_MutliMenu
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm3_MutliMenu))
        Me.ButtonMulti2 = New System.Windows.Forms.Button()
        Me.ButtonMulti4 = New System.Windows.Forms.Button()
        Me.ButtonMulti1 = New System.Windows.Forms.Button()
        Me.ButtonMulti3 = New System.Windows.Forms.Button()
        Me.ButtonMulti5 = New System.Windows.Forms.Button()
        Me.GB_4Vids = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonMulti33 = New System.Windows.Forms.Button()
        Me.ButtonMulti30 = New System.Windows.Forms.Button()
        Me.ButtonMulti36 = New System.Windows.Forms.Button()
        Me.ButtonMulti38 = New System.Windows.Forms.Button()
        Me.ButtonMulti40 = New System.Windows.Forms.Button()
        Me.ButtonMulti32 = New System.Windows.Forms.Button()
        Me.ButtonMulti37 = New System.Windows.Forms.Button()
        Me.ButtonMulti31 = New System.Windows.Forms.Button()
        Me.ButtonMulti41 = New System.Windows.Forms.Button()
        Me.ButtonMulti39 = New System.Windows.Forms.Button()
        Me.ButtonMulti35 = New System.Windows.Forms.Button()
        Me.ButtonMulti34 = New System.Windows.Forms.Button()
        Me.Gb_3Vids = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TLP_3Vid_4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonMulti21 = New System.Windows.Forms.Button()
        Me.ButtonMulti18 = New System.Windows.Forms.Button()
        Me.ButtonMulti25 = New System.Windows.Forms.Button()
        Me.ButtonMulti12 = New System.Windows.Forms.Button()
        Me.ButtonMulti24 = New System.Windows.Forms.Button()
        Me.ButtonMulti6 = New System.Windows.Forms.Button()
        Me.ButtonMulti22 = New System.Windows.Forms.Button()
        Me.ButtonMulti19 = New System.Windows.Forms.Button()
        Me.ButtonMulti9 = New System.Windows.Forms.Button()
        Me.ButtonMulti15 = New System.Windows.Forms.Button()
        Me.ButtonMulti7 = New System.Windows.Forms.Button()
        Me.ButtonMulti13 = New System.Windows.Forms.Button()
        Me.ButtonMulti29 = New System.Windows.Forms.Button()
        Me.ButtonMulti28 = New System.Windows.Forms.Button()
        Me.ButtonMulti17 = New System.Windows.Forms.Button()
        Me.ButtonMulti27 = New System.Windows.Forms.Button()
        Me.ButtonMulti14 = New System.Windows.Forms.Button()
        Me.ButtonMulti11 = New System.Windows.Forms.Button()
        Me.ButtonMulti23 = New System.Windows.Forms.Button()
        Me.ButtonMulti26 = New System.Windows.Forms.Button()
        Me.ButtonMulti8 = New System.Windows.Forms.Button()
        Me.ButtonMulti20 = New System.Windows.Forms.Button()
        Me.ButtonMulti16 = New System.Windows.Forms.Button()
        Me.ButtonMulti10 = New System.Windows.Forms.Button()
        Me.GB_2Vids = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TLP_2Vid_4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GB_Fav1 = New System.Windows.Forms.GroupBox()
        Me.ButtonSelectFav1 = New System.Windows.Forms.Button()
        Me.ButtonFav1 = New System.Windows.Forms.Button()
        Me.GB_Fav2 = New System.Windows.Forms.GroupBox()
        Me.ButtonSelectFav2 = New System.Windows.Forms.Button()
        Me.ButtonFav2 = New System.Windows.Forms.Button()
        Me.GB_Fav3 = New System.Windows.Forms.GroupBox()
        Me.ButtonSelectFav3 = New System.Windows.Forms.Button()
        Me.ButtonFav3 = New System.Windows.Forms.Button()
        Me.GB_FavMain = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GB_4Vids.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.Gb_3Vids.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TLP_3Vid_4.SuspendLayout()
        Me.GB_2Vids.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TLP_2Vid_4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GB_Fav1.SuspendLayout()
        Me.GB_Fav2.SuspendLayout()
        Me.GB_Fav3.SuspendLayout()
        Me.GB_FavMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonMulti2
        '
        Me.ButtonMulti2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti2.BackgroundImage = CType(resources.GetObject("ButtonMulti2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti2.Location = New System.Drawing.Point(3, 109)
        Me.ButtonMulti2.Name = "ButtonMulti2"
        Me.ButtonMulti2.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti2.TabIndex = 6
        Me.ButtonMulti2.UseVisualStyleBackColor = True
        '
        'ButtonMulti4
        '
        Me.ButtonMulti4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti4.BackgroundImage = CType(resources.GetObject("ButtonMulti4.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti4.Location = New System.Drawing.Point(109, 3)
        Me.ButtonMulti4.Name = "ButtonMulti4"
        Me.ButtonMulti4.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti4.TabIndex = 5
        Me.ButtonMulti4.UseVisualStyleBackColor = True
        '
        'ButtonMulti1
        '
        Me.ButtonMulti1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti1.BackgroundImage = CType(resources.GetObject("ButtonMulti1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti1.Location = New System.Drawing.Point(3, 3)
        Me.ButtonMulti1.Name = "ButtonMulti1"
        Me.ButtonMulti1.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti1.TabIndex = 4
        Me.ButtonMulti1.UseVisualStyleBackColor = True
        '
        'ButtonMulti3
        '
        Me.ButtonMulti3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti3.BackgroundImage = CType(resources.GetObject("ButtonMulti3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti3.Location = New System.Drawing.Point(3, 215)
        Me.ButtonMulti3.Name = "ButtonMulti3"
        Me.ButtonMulti3.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti3.TabIndex = 3
        Me.ButtonMulti3.UseVisualStyleBackColor = True
        '
        'ButtonMulti5
        '
        Me.ButtonMulti5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti5.BackgroundImage = CType(resources.GetObject("ButtonMulti5.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti5.Location = New System.Drawing.Point(109, 109)
        Me.ButtonMulti5.Name = "ButtonMulti5"
        Me.ButtonMulti5.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti5.TabIndex = 2
        Me.ButtonMulti5.UseVisualStyleBackColor = True
        '
        'GB_4Vids
        '
        Me.GB_4Vids.AutoSize = True
        Me.GB_4Vids.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GB_4Vids.Controls.Add(Me.TableLayoutPanel8)
        Me.GB_4Vids.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_4Vids.ForeColor = System.Drawing.Color.White
        Me.GB_4Vids.Location = New System.Drawing.Point(1333, 3)
        Me.GB_4Vids.Name = "GB_4Vids"
        Me.GB_4Vids.Size = New System.Drawing.Size(223, 371)
        Me.GB_4Vids.TabIndex = 0
        Me.GB_4Vids.TabStop = False
        Me.GB_4Vids.Text = "4 Video"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.AutoSize = True
        Me.TableLayoutPanel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.ButtonMulti3, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.ButtonMulti5, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.ButtonMulti2, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.ButtonMulti1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.ButtonMulti4, 1, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(212, 318)
        Me.TableLayoutPanel8.TabIndex = 3
        '
        'ButtonMulti33
        '
        Me.ButtonMulti33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti33.BackgroundImage = CType(resources.GetObject("ButtonMulti33.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti33.Location = New System.Drawing.Point(3, 109)
        Me.ButtonMulti33.Name = "ButtonMulti33"
        Me.ButtonMulti33.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti33.TabIndex = 1
        Me.ButtonMulti33.UseVisualStyleBackColor = True
        '
        'ButtonMulti30
        '
        Me.ButtonMulti30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti30.BackgroundImage = CType(resources.GetObject("ButtonMulti30.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti30.Location = New System.Drawing.Point(3, 3)
        Me.ButtonMulti30.Name = "ButtonMulti30"
        Me.ButtonMulti30.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti30.TabIndex = 1
        Me.ButtonMulti30.UseVisualStyleBackColor = True
        '
        'ButtonMulti36
        '
        Me.ButtonMulti36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti36.BackgroundImage = CType(resources.GetObject("ButtonMulti36.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti36.Location = New System.Drawing.Point(3, 215)
        Me.ButtonMulti36.Name = "ButtonMulti36"
        Me.ButtonMulti36.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti36.TabIndex = 1
        Me.ButtonMulti36.UseVisualStyleBackColor = True
        '
        'ButtonMulti38
        '
        Me.ButtonMulti38.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti38.BackgroundImage = CType(resources.GetObject("ButtonMulti38.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti38.Location = New System.Drawing.Point(109, 215)
        Me.ButtonMulti38.Name = "ButtonMulti38"
        Me.ButtonMulti38.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti38.TabIndex = 1
        Me.ButtonMulti38.UseVisualStyleBackColor = True
        '
        'ButtonMulti40
        '
        Me.ButtonMulti40.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti40.BackgroundImage = CType(resources.GetObject("ButtonMulti40.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti40.Location = New System.Drawing.Point(215, 109)
        Me.ButtonMulti40.Name = "ButtonMulti40"
        Me.ButtonMulti40.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti40.TabIndex = 1
        Me.ButtonMulti40.UseVisualStyleBackColor = True
        '
        'ButtonMulti32
        '
        Me.ButtonMulti32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti32.BackgroundImage = CType(resources.GetObject("ButtonMulti32.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti32.Location = New System.Drawing.Point(109, 3)
        Me.ButtonMulti32.Name = "ButtonMulti32"
        Me.ButtonMulti32.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti32.TabIndex = 1
        Me.ButtonMulti32.UseVisualStyleBackColor = True
        '
        'ButtonMulti37
        '
        Me.ButtonMulti37.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti37.BackgroundImage = CType(resources.GetObject("ButtonMulti37.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti37.Location = New System.Drawing.Point(3, 215)
        Me.ButtonMulti37.Name = "ButtonMulti37"
        Me.ButtonMulti37.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti37.TabIndex = 1
        Me.ButtonMulti37.UseVisualStyleBackColor = True
        '
        'ButtonMulti31
        '
        Me.ButtonMulti31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti31.BackgroundImage = CType(resources.GetObject("ButtonMulti31.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti31.Location = New System.Drawing.Point(3, 3)
        Me.ButtonMulti31.Name = "ButtonMulti31"
        Me.ButtonMulti31.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti31.TabIndex = 1
        Me.ButtonMulti31.UseVisualStyleBackColor = True
        '
        'ButtonMulti41
        '
        Me.ButtonMulti41.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti41.BackgroundImage = CType(resources.GetObject("ButtonMulti41.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti41.Location = New System.Drawing.Point(215, 215)
        Me.ButtonMulti41.Name = "ButtonMulti41"
        Me.ButtonMulti41.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti41.TabIndex = 1
        Me.ButtonMulti41.UseVisualStyleBackColor = True
        '
        'ButtonMulti39
        '
        Me.ButtonMulti39.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti39.BackgroundImage = CType(resources.GetObject("ButtonMulti39.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti39.Location = New System.Drawing.Point(215, 3)
        Me.ButtonMulti39.Name = "ButtonMulti39"
        Me.ButtonMulti39.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti39.TabIndex = 1
        Me.ButtonMulti39.UseVisualStyleBackColor = True
        '
        'ButtonMulti35
        '
        Me.ButtonMulti35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti35.BackgroundImage = CType(resources.GetObject("ButtonMulti35.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti35.Location = New System.Drawing.Point(109, 109)
        Me.ButtonMulti35.Name = "ButtonMulti35"
        Me.ButtonMulti35.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti35.TabIndex = 1
        Me.ButtonMulti35.UseVisualStyleBackColor = True
        '
        'ButtonMulti34
        '
        Me.ButtonMulti34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti34.BackgroundImage = CType(resources.GetObject("ButtonMulti34.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti34.Location = New System.Drawing.Point(3, 109)
        Me.ButtonMulti34.Name = "ButtonMulti34"
        Me.ButtonMulti34.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti34.TabIndex = 1
        Me.ButtonMulti34.UseVisualStyleBackColor = True
        '
        'Gb_3Vids
        '
        Me.Gb_3Vids.AutoSize = True
        Me.Gb_3Vids.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Gb_3Vids.Controls.Add(Me.TableLayoutPanel7)
        Me.Gb_3Vids.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb_3Vids.ForeColor = System.Drawing.Color.White
        Me.Gb_3Vids.Location = New System.Drawing.Point(880, 3)
        Me.Gb_3Vids.Name = "Gb_3Vids"
        Me.Gb_3Vids.Size = New System.Drawing.Size(447, 372)
        Me.Gb_3Vids.TabIndex = 0
        Me.Gb_3Vids.TabStop = False
        Me.Gb_3Vids.Text = "3 Video"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AutoSize = True
        Me.TableLayoutPanel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel5, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TLP_3Vid_4, 1, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(5, 20)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(436, 324)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonMulti36, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonMulti30, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonMulti33, 0, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(106, 318)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'TLP_3Vid_4
        '
        Me.TLP_3Vid_4.AutoSize = True
        Me.TLP_3Vid_4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TLP_3Vid_4.ColumnCount = 3
        Me.TLP_3Vid_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP_3Vid_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP_3Vid_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti41, 2, 2)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti31, 0, 0)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti38, 1, 2)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti40, 2, 1)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti37, 0, 2)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti32, 1, 0)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti39, 2, 0)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti34, 0, 1)
        Me.TLP_3Vid_4.Controls.Add(Me.ButtonMulti35, 1, 1)
        Me.TLP_3Vid_4.Location = New System.Drawing.Point(115, 3)
        Me.TLP_3Vid_4.Name = "TLP_3Vid_4"
        Me.TLP_3Vid_4.RowCount = 3
        Me.TLP_3Vid_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP_3Vid_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP_3Vid_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP_3Vid_4.Size = New System.Drawing.Size(318, 318)
        Me.TLP_3Vid_4.TabIndex = 3
        '
        'ButtonMulti21
        '
        Me.ButtonMulti21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti21.BackgroundImage = CType(resources.GetObject("ButtonMulti21.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti21.Location = New System.Drawing.Point(215, 215)
        Me.ButtonMulti21.Name = "ButtonMulti21"
        Me.ButtonMulti21.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti21.TabIndex = 1
        Me.ButtonMulti21.UseVisualStyleBackColor = True
        '
        'ButtonMulti18
        '
        Me.ButtonMulti18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti18.BackgroundImage = CType(resources.GetObject("ButtonMulti18.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti18.Location = New System.Drawing.Point(215, 3)
        Me.ButtonMulti18.Name = "ButtonMulti18"
        Me.ButtonMulti18.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti18.TabIndex = 1
        Me.ButtonMulti18.UseVisualStyleBackColor = True
        '
        'ButtonMulti25
        '
        Me.ButtonMulti25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti25.BackgroundImage = CType(resources.GetObject("ButtonMulti25.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti25.Location = New System.Drawing.Point(321, 215)
        Me.ButtonMulti25.Name = "ButtonMulti25"
        Me.ButtonMulti25.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti25.TabIndex = 1
        Me.ButtonMulti25.UseVisualStyleBackColor = True
        '
        'ButtonMulti12
        '
        Me.ButtonMulti12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti12.BackgroundImage = CType(resources.GetObject("ButtonMulti12.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti12.Location = New System.Drawing.Point(109, 3)
        Me.ButtonMulti12.Name = "ButtonMulti12"
        Me.ButtonMulti12.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti12.TabIndex = 1
        Me.ButtonMulti12.UseVisualStyleBackColor = True
        '
        'ButtonMulti24
        '
        Me.ButtonMulti24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti24.BackgroundImage = CType(resources.GetObject("ButtonMulti24.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti24.Location = New System.Drawing.Point(321, 109)
        Me.ButtonMulti24.Name = "ButtonMulti24"
        Me.ButtonMulti24.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti24.TabIndex = 1
        Me.ButtonMulti24.UseVisualStyleBackColor = True
        '
        'ButtonMulti6
        '
        Me.ButtonMulti6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti6.BackgroundImage = CType(resources.GetObject("ButtonMulti6.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti6.Location = New System.Drawing.Point(3, 3)
        Me.ButtonMulti6.Name = "ButtonMulti6"
        Me.ButtonMulti6.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti6.TabIndex = 1
        Me.ButtonMulti6.UseVisualStyleBackColor = True
        '
        'ButtonMulti22
        '
        Me.ButtonMulti22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti22.BackgroundImage = CType(resources.GetObject("ButtonMulti22.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti22.Location = New System.Drawing.Point(321, 3)
        Me.ButtonMulti22.Name = "ButtonMulti22"
        Me.ButtonMulti22.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti22.TabIndex = 1
        Me.ButtonMulti22.UseVisualStyleBackColor = True
        '
        'ButtonMulti19
        '
        Me.ButtonMulti19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti19.BackgroundImage = CType(resources.GetObject("ButtonMulti19.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti19.Location = New System.Drawing.Point(215, 109)
        Me.ButtonMulti19.Name = "ButtonMulti19"
        Me.ButtonMulti19.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti19.TabIndex = 1
        Me.ButtonMulti19.UseVisualStyleBackColor = True
        '
        'ButtonMulti9
        '
        Me.ButtonMulti9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti9.BackgroundImage = CType(resources.GetObject("ButtonMulti9.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti9.Location = New System.Drawing.Point(3, 215)
        Me.ButtonMulti9.Name = "ButtonMulti9"
        Me.ButtonMulti9.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti9.TabIndex = 1
        Me.ButtonMulti9.UseVisualStyleBackColor = True
        '
        'ButtonMulti15
        '
        Me.ButtonMulti15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti15.BackgroundImage = CType(resources.GetObject("ButtonMulti15.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti15.Location = New System.Drawing.Point(109, 215)
        Me.ButtonMulti15.Name = "ButtonMulti15"
        Me.ButtonMulti15.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti15.TabIndex = 1
        Me.ButtonMulti15.UseVisualStyleBackColor = True
        '
        'ButtonMulti7
        '
        Me.ButtonMulti7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti7.BackgroundImage = CType(resources.GetObject("ButtonMulti7.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti7.Location = New System.Drawing.Point(3, 109)
        Me.ButtonMulti7.Name = "ButtonMulti7"
        Me.ButtonMulti7.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti7.TabIndex = 1
        Me.ButtonMulti7.UseVisualStyleBackColor = True
        '
        'ButtonMulti13
        '
        Me.ButtonMulti13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti13.BackgroundImage = CType(resources.GetObject("ButtonMulti13.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti13.Location = New System.Drawing.Point(109, 109)
        Me.ButtonMulti13.Name = "ButtonMulti13"
        Me.ButtonMulti13.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti13.TabIndex = 1
        Me.ButtonMulti13.UseVisualStyleBackColor = True
        '
        'ButtonMulti29
        '
        Me.ButtonMulti29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti29.BackgroundImage = CType(resources.GetObject("ButtonMulti29.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti29.Location = New System.Drawing.Point(321, 215)
        Me.ButtonMulti29.Name = "ButtonMulti29"
        Me.ButtonMulti29.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti29.TabIndex = 1
        Me.ButtonMulti29.UseVisualStyleBackColor = True
        '
        'ButtonMulti28
        '
        Me.ButtonMulti28.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti28.BackgroundImage = CType(resources.GetObject("ButtonMulti28.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti28.Location = New System.Drawing.Point(321, 109)
        Me.ButtonMulti28.Name = "ButtonMulti28"
        Me.ButtonMulti28.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti28.TabIndex = 1
        Me.ButtonMulti28.UseVisualStyleBackColor = True
        '
        'ButtonMulti17
        '
        Me.ButtonMulti17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti17.BackgroundImage = CType(resources.GetObject("ButtonMulti17.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti17.Location = New System.Drawing.Point(109, 215)
        Me.ButtonMulti17.Name = "ButtonMulti17"
        Me.ButtonMulti17.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti17.TabIndex = 1
        Me.ButtonMulti17.UseVisualStyleBackColor = True
        '
        'ButtonMulti27
        '
        Me.ButtonMulti27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti27.BackgroundImage = CType(resources.GetObject("ButtonMulti27.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti27.Location = New System.Drawing.Point(321, 3)
        Me.ButtonMulti27.Name = "ButtonMulti27"
        Me.ButtonMulti27.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti27.TabIndex = 1
        Me.ButtonMulti27.UseVisualStyleBackColor = True
        '
        'ButtonMulti14
        '
        Me.ButtonMulti14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti14.BackgroundImage = CType(resources.GetObject("ButtonMulti14.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti14.Location = New System.Drawing.Point(109, 3)
        Me.ButtonMulti14.Name = "ButtonMulti14"
        Me.ButtonMulti14.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti14.TabIndex = 1
        Me.ButtonMulti14.UseVisualStyleBackColor = True
        '
        'ButtonMulti11
        '
        Me.ButtonMulti11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti11.BackgroundImage = CType(resources.GetObject("ButtonMulti11.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti11.Location = New System.Drawing.Point(3, 215)
        Me.ButtonMulti11.Name = "ButtonMulti11"
        Me.ButtonMulti11.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti11.TabIndex = 1
        Me.ButtonMulti11.UseVisualStyleBackColor = True
        '
        'ButtonMulti23
        '
        Me.ButtonMulti23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti23.BackgroundImage = CType(resources.GetObject("ButtonMulti23.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti23.Location = New System.Drawing.Point(215, 109)
        Me.ButtonMulti23.Name = "ButtonMulti23"
        Me.ButtonMulti23.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti23.TabIndex = 1
        Me.ButtonMulti23.UseVisualStyleBackColor = True
        '
        'ButtonMulti26
        '
        Me.ButtonMulti26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti26.BackgroundImage = CType(resources.GetObject("ButtonMulti26.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti26.Location = New System.Drawing.Point(215, 215)
        Me.ButtonMulti26.Name = "ButtonMulti26"
        Me.ButtonMulti26.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti26.TabIndex = 1
        Me.ButtonMulti26.UseVisualStyleBackColor = True
        '
        'ButtonMulti8
        '
        Me.ButtonMulti8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti8.BackgroundImage = CType(resources.GetObject("ButtonMulti8.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti8.Location = New System.Drawing.Point(3, 3)
        Me.ButtonMulti8.Name = "ButtonMulti8"
        Me.ButtonMulti8.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti8.TabIndex = 1
        Me.ButtonMulti8.UseVisualStyleBackColor = True
        '
        'ButtonMulti20
        '
        Me.ButtonMulti20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti20.BackgroundImage = CType(resources.GetObject("ButtonMulti20.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti20.Location = New System.Drawing.Point(215, 3)
        Me.ButtonMulti20.Name = "ButtonMulti20"
        Me.ButtonMulti20.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti20.TabIndex = 1
        Me.ButtonMulti20.UseVisualStyleBackColor = True
        '
        'ButtonMulti16
        '
        Me.ButtonMulti16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti16.BackgroundImage = CType(resources.GetObject("ButtonMulti16.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti16.Location = New System.Drawing.Point(109, 109)
        Me.ButtonMulti16.Name = "ButtonMulti16"
        Me.ButtonMulti16.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti16.TabIndex = 1
        Me.ButtonMulti16.UseVisualStyleBackColor = True
        '
        'ButtonMulti10
        '
        Me.ButtonMulti10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMulti10.BackgroundImage = CType(resources.GetObject("ButtonMulti10.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMulti10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMulti10.Location = New System.Drawing.Point(3, 109)
        Me.ButtonMulti10.Name = "ButtonMulti10"
        Me.ButtonMulti10.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMulti10.TabIndex = 1
        Me.ButtonMulti10.UseVisualStyleBackColor = True
        '
        'GB_2Vids
        '
        Me.GB_2Vids.AutoSize = True
        Me.GB_2Vids.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GB_2Vids.Controls.Add(Me.TableLayoutPanel4)
        Me.GB_2Vids.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_2Vids.ForeColor = System.Drawing.Color.White
        Me.GB_2Vids.Location = New System.Drawing.Point(3, 3)
        Me.GB_2Vids.Name = "GB_2Vids"
        Me.GB_2Vids.Size = New System.Drawing.Size(871, 372)
        Me.GB_2Vids.TabIndex = 0
        Me.GB_2Vids.TabStop = False
        Me.GB_2Vids.Text = "2 Video"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.TLP_2Vid_4, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 20)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(860, 324)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'TLP_2Vid_4
        '
        Me.TLP_2Vid_4.AutoSize = True
        Me.TLP_2Vid_4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TLP_2Vid_4.ColumnCount = 4
        Me.TLP_2Vid_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP_2Vid_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP_2Vid_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP_2Vid_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti27, 3, 0)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti8, 0, 0)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti20, 2, 0)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti14, 1, 0)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti29, 3, 2)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti10, 0, 1)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti28, 3, 1)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti11, 0, 2)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti23, 2, 1)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti17, 1, 2)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti16, 1, 1)
        Me.TLP_2Vid_4.Controls.Add(Me.ButtonMulti26, 2, 2)
        Me.TLP_2Vid_4.Location = New System.Drawing.Point(433, 3)
        Me.TLP_2Vid_4.Name = "TLP_2Vid_4"
        Me.TLP_2Vid_4.RowCount = 3
        Me.TLP_2Vid_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP_2Vid_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP_2Vid_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP_2Vid_4.Size = New System.Drawing.Size(424, 318)
        Me.TLP_2Vid_4.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti25, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti6, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti24, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti15, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti22, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti21, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti7, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti9, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti19, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti18, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti12, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonMulti13, 1, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(424, 318)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'GB_Fav1
        '
        Me.GB_Fav1.Controls.Add(Me.ButtonSelectFav1)
        Me.GB_Fav1.Controls.Add(Me.ButtonFav1)
        Me.GB_Fav1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Fav1.ForeColor = System.Drawing.Color.DarkOrange
        Me.GB_Fav1.Location = New System.Drawing.Point(5, 28)
        Me.GB_Fav1.Name = "GB_Fav1"
        Me.GB_Fav1.Size = New System.Drawing.Size(195, 130)
        Me.GB_Fav1.TabIndex = 1
        Me.GB_Fav1.TabStop = False
        Me.GB_Fav1.Text = "Favorite 1"
        '
        'ButtonSelectFav1
        '
        Me.ButtonSelectFav1.ForeColor = System.Drawing.Color.Black
        Me.ButtonSelectFav1.Location = New System.Drawing.Point(9, 50)
        Me.ButtonSelectFav1.Name = "ButtonSelectFav1"
        Me.ButtonSelectFav1.Size = New System.Drawing.Size(75, 32)
        Me.ButtonSelectFav1.TabIndex = 2
        Me.ButtonSelectFav1.Text = "Select"
        Me.ButtonSelectFav1.UseVisualStyleBackColor = True
        '
        'ButtonFav1
        '
        Me.ButtonFav1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFav1.Location = New System.Drawing.Point(90, 25)
        Me.ButtonFav1.Name = "ButtonFav1"
        Me.ButtonFav1.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFav1.TabIndex = 3
        Me.ButtonFav1.UseVisualStyleBackColor = True
        '
        'GB_Fav2
        '
        Me.GB_Fav2.Controls.Add(Me.ButtonSelectFav2)
        Me.GB_Fav2.Controls.Add(Me.ButtonFav2)
        Me.GB_Fav2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Fav2.ForeColor = System.Drawing.Color.DarkOrange
        Me.GB_Fav2.Location = New System.Drawing.Point(5, 164)
        Me.GB_Fav2.Name = "GB_Fav2"
        Me.GB_Fav2.Size = New System.Drawing.Size(195, 130)
        Me.GB_Fav2.TabIndex = 4
        Me.GB_Fav2.TabStop = False
        Me.GB_Fav2.Text = "Favorite 2"
        '
        'ButtonSelectFav2
        '
        Me.ButtonSelectFav2.ForeColor = System.Drawing.Color.Black
        Me.ButtonSelectFav2.Location = New System.Drawing.Point(9, 50)
        Me.ButtonSelectFav2.Name = "ButtonSelectFav2"
        Me.ButtonSelectFav2.Size = New System.Drawing.Size(75, 32)
        Me.ButtonSelectFav2.TabIndex = 5
        Me.ButtonSelectFav2.Text = "Select"
        Me.ButtonSelectFav2.UseVisualStyleBackColor = True
        '
        'ButtonFav2
        '
        Me.ButtonFav2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFav2.Location = New System.Drawing.Point(90, 25)
        Me.ButtonFav2.Name = "ButtonFav2"
        Me.ButtonFav2.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFav2.TabIndex = 6
        Me.ButtonFav2.UseVisualStyleBackColor = True
        '
        'GB_Fav3
        '
        Me.GB_Fav3.Controls.Add(Me.ButtonSelectFav3)
        Me.GB_Fav3.Controls.Add(Me.ButtonFav3)
        Me.GB_Fav3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Fav3.ForeColor = System.Drawing.Color.DarkOrange
        Me.GB_Fav3.Location = New System.Drawing.Point(5, 300)
        Me.GB_Fav3.Name = "GB_Fav3"
        Me.GB_Fav3.Size = New System.Drawing.Size(195, 130)
        Me.GB_Fav3.TabIndex = 7
        Me.GB_Fav3.TabStop = False
        Me.GB_Fav3.Text = "Favorite 3"
        '
        'ButtonSelectFav3
        '
        Me.ButtonSelectFav3.ForeColor = System.Drawing.Color.Black
        Me.ButtonSelectFav3.Location = New System.Drawing.Point(9, 50)
        Me.ButtonSelectFav3.Name = "ButtonSelectFav3"
        Me.ButtonSelectFav3.Size = New System.Drawing.Size(75, 32)
        Me.ButtonSelectFav3.TabIndex = 8
        Me.ButtonSelectFav3.Text = "Select"
        Me.ButtonSelectFav3.UseVisualStyleBackColor = True
        '
        'ButtonFav3
        '
        Me.ButtonFav3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFav3.Location = New System.Drawing.Point(90, 24)
        Me.ButtonFav3.Name = "ButtonFav3"
        Me.ButtonFav3.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFav3.TabIndex = 9
        Me.ButtonFav3.UseVisualStyleBackColor = True
        '
        'GB_FavMain
        '
        Me.GB_FavMain.Controls.Add(Me.GB_Fav3)
        Me.GB_FavMain.Controls.Add(Me.GB_Fav2)
        Me.GB_FavMain.Controls.Add(Me.GB_Fav1)
        Me.GB_FavMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_FavMain.ForeColor = System.Drawing.Color.White
        Me.GB_FavMain.Location = New System.Drawing.Point(3, 4)
        Me.GB_FavMain.Name = "GB_FavMain"
        Me.GB_FavMain.Size = New System.Drawing.Size(206, 436)
        Me.GB_FavMain.TabIndex = 0
        Me.GB_FavMain.TabStop = False
        Me.GB_FavMain.Text = "Favorite"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.GB_4Vids, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GB_2Vids, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Gb_3Vids, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 23)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1559, 378)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(212, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1567, 763)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.Controls.Add(Me.GB_FavMain)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(212, 763)
        Me.Panel2.TabIndex = 5
        '
        'Frm3_MutliMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1779, 763)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 480)
        Me.Name = "Frm3_MutliMenu"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multi-Video Mode, Select Setup"
        Me.GB_4Vids.ResumeLayout(False)
        Me.GB_4Vids.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.Gb_3Vids.ResumeLayout(False)
        Me.Gb_3Vids.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TLP_3Vid_4.ResumeLayout(False)
        Me.GB_2Vids.ResumeLayout(False)
        Me.GB_2Vids.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TLP_2Vid_4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GB_Fav1.ResumeLayout(False)
        Me.GB_Fav2.ResumeLayout(False)
        Me.GB_Fav3.ResumeLayout(False)
        Me.GB_FavMain.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonMulti2 As Button
    Friend WithEvents ButtonMulti4 As Button
    Friend WithEvents ButtonMulti1 As Button
    Friend WithEvents ButtonMulti3 As Button
    Friend WithEvents ButtonMulti5 As Button
    Friend WithEvents GB_4Vids As GroupBox
    Friend WithEvents ButtonMulti33 As Button
    Friend WithEvents ButtonMulti30 As Button
    Friend WithEvents ButtonMulti36 As Button
    Friend WithEvents ButtonMulti38 As Button
    Friend WithEvents ButtonMulti40 As Button
    Friend WithEvents ButtonMulti32 As Button
    Friend WithEvents ButtonMulti37 As Button
    Friend WithEvents ButtonMulti31 As Button
    Friend WithEvents ButtonMulti41 As Button
    Friend WithEvents ButtonMulti39 As Button
    Friend WithEvents ButtonMulti35 As Button
    Friend WithEvents ButtonMulti34 As Button
    Friend WithEvents Gb_3Vids As GroupBox
    Friend WithEvents ButtonMulti21 As Button
    Friend WithEvents ButtonMulti18 As Button
    Friend WithEvents ButtonMulti25 As Button
    Friend WithEvents ButtonMulti12 As Button
    Friend WithEvents ButtonMulti24 As Button
    Friend WithEvents ButtonMulti6 As Button
    Friend WithEvents ButtonMulti22 As Button
    Friend WithEvents ButtonMulti19 As Button
    Friend WithEvents ButtonMulti9 As Button
    Friend WithEvents ButtonMulti15 As Button
    Friend WithEvents ButtonMulti7 As Button
    Friend WithEvents ButtonMulti13 As Button
    Friend WithEvents ButtonMulti29 As Button
    Friend WithEvents ButtonMulti28 As Button
    Friend WithEvents ButtonMulti17 As Button
    Friend WithEvents ButtonMulti27 As Button
    Friend WithEvents ButtonMulti14 As Button
    Friend WithEvents ButtonMulti11 As Button
    Friend WithEvents ButtonMulti23 As Button
    Friend WithEvents ButtonMulti26 As Button
    Friend WithEvents ButtonMulti8 As Button
    Friend WithEvents ButtonMulti20 As Button
    Friend WithEvents ButtonMulti16 As Button
    Friend WithEvents ButtonMulti10 As Button
    Friend WithEvents GB_2Vids As GroupBox
    Friend WithEvents GB_Fav1 As GroupBox
    Friend WithEvents ButtonSelectFav1 As Button
    Friend WithEvents ButtonFav1 As Button
    Friend WithEvents GB_Fav2 As GroupBox
    Friend WithEvents ButtonSelectFav2 As Button
    Friend WithEvents ButtonFav2 As Button
    Friend WithEvents GB_Fav3 As GroupBox
    Friend WithEvents ButtonSelectFav3 As Button
    Friend WithEvents ButtonFav3 As Button
    Friend WithEvents GB_FavMain As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents TLP_3Vid_4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TLP_2Vid_4 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
End Class
