Partial Class tanacsadas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tanacsadas))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ExportalasB = New System.Windows.Forms.Button
        Me.NyomtatasB = New System.Windows.Forms.Button
        Me.MentesG = New System.Windows.Forms.Button
        Me.ProjekttorleseB = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ProjektC = New System.Windows.Forms.ComboBox
        Me.ProjektidC = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.BiztonsagC = New System.Windows.Forms.ComboBox
        Me.EnergiavedelemC = New System.Windows.Forms.ComboBox
        Me.BelatasvedelemC = New System.Windows.Forms.ComboBox
        Me.MegjelenesC = New System.Windows.Forms.ComboBox
        Me.FenyszuresC = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.UvegrendszerC = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.FoliakD = New System.Windows.Forms.DataGridView
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.KivalasztottfoliakD = New System.Windows.Forms.DataGridView
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.HozzaadG = New System.Windows.Forms.Button
        Me.TorlesG = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.UgyfelidC = New System.Windows.Forms.ComboBox
        Me.FaxL = New System.Windows.Forms.Label
        Me.TelefonL = New System.Windows.Forms.Label
        Me.EmailL = New System.Windows.Forms.Label
        Me.KapcsolatL = New System.Windows.Forms.Label
        Me.CégjegyzékL = New System.Windows.Forms.Label
        Me.AdoszamL = New System.Windows.Forms.Label
        Me.CimL = New System.Windows.Forms.Label
        Me.CegnevL = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.FaxT = New System.Windows.Forms.TextBox
        Me.TelefonT = New System.Windows.Forms.TextBox
        Me.EmailT = New System.Windows.Forms.TextBox
        Me.KapcsolatT = New System.Windows.Forms.TextBox
        Me.CegjegyzekT = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.AdoszamT = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.CimT = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.UgyfelmentesG = New System.Windows.Forms.Button
        Me.UgyfeltorlesG = New System.Windows.Forms.Button
        Me.UgyfelC = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.MegjegyzesT = New System.Windows.Forms.TextBox
        Me.ProjektceljaT = New System.Windows.Forms.TextBox
        Me.LeirasT = New System.Windows.Forms.TextBox
        Me.EpuletCimT = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.EpuletT = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.EnergiamennyisegD = New System.Windows.Forms.DataGridView
        Me.besugarzottotel = New System.Windows.Forms.Label
        Me.besugarzotto = New System.Windows.Forms.Label
        Me.teruletoL = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.IdotartamC = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.FeluletT = New System.Windows.Forms.TextBox
        Me.DolesszogC = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.TajolasC = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.HozzaadEnergiaG = New System.Windows.Forms.Button
        Me.TorlesEnergiaG = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.AramaraT = New System.Windows.Forms.TextBox
        Me.FelvettenergiaT = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.HutoenergiaT = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.pdg = New System.Windows.Forms.PrintDialog
        Me.pd = New System.Drawing.Printing.PrintDocument
        Me.pre = New System.Windows.Forms.PrintPreviewDialog
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.FoliakD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.KivalasztottfoliakD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.EnergiamennyisegD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.Controls.Add(Me.PictureBox2)
        Me.Panel9.Controls.Add(Me.ExportalasB)
        Me.Panel9.Controls.Add(Me.NyomtatasB)
        Me.Panel9.Controls.Add(Me.MentesG)
        Me.Panel9.Controls.Add(Me.ProjekttorleseB)
        Me.Panel9.Controls.Add(Me.PictureBox1)
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.ProjektC)
        Me.Panel9.Controls.Add(Me.ProjektidC)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(884, 26)
        Me.Panel9.TabIndex = 54
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(635, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(2, 22)
        Me.PictureBox2.TabIndex = 130
        Me.PictureBox2.TabStop = False
        '
        'ExportalasB
        '
        Me.ExportalasB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportalasB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.ExportalasB.Image = CType(resources.GetObject("ExportalasB.Image"), System.Drawing.Image)
        Me.ExportalasB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExportalasB.Location = New System.Drawing.Point(766, 0)
        Me.ExportalasB.Name = "ExportalasB"
        Me.ExportalasB.Size = New System.Drawing.Size(102, 25)
        Me.ExportalasB.TabIndex = 129
        Me.ExportalasB.TabStop = False
        Me.ExportalasB.Text = "Exportálás"
        Me.ExportalasB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportalasB.UseVisualStyleBackColor = True
        '
        'NyomtatasB
        '
        Me.NyomtatasB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NyomtatasB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.NyomtatasB.ForeColor = System.Drawing.Color.Black
        Me.NyomtatasB.Image = CType(resources.GetObject("NyomtatasB.Image"), System.Drawing.Image)
        Me.NyomtatasB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NyomtatasB.Location = New System.Drawing.Point(658, 0)
        Me.NyomtatasB.Name = "NyomtatasB"
        Me.NyomtatasB.Size = New System.Drawing.Size(102, 25)
        Me.NyomtatasB.TabIndex = 105
        Me.NyomtatasB.TabStop = False
        Me.NyomtatasB.Text = "Nyomtatás"
        Me.NyomtatasB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NyomtatasB.UseVisualStyleBackColor = True
        '
        'MentesG
        '
        Me.MentesG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.MentesG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.MentesG.Image = CType(resources.GetObject("MentesG.Image"), System.Drawing.Image)
        Me.MentesG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MentesG.Location = New System.Drawing.Point(406, 0)
        Me.MentesG.Name = "MentesG"
        Me.MentesG.Size = New System.Drawing.Size(102, 25)
        Me.MentesG.TabIndex = 108
        Me.MentesG.TabStop = False
        Me.MentesG.Text = "Mentés"
        Me.MentesG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MentesG.UseVisualStyleBackColor = True
        '
        'ProjekttorleseB
        '
        Me.ProjekttorleseB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.ProjekttorleseB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.ProjekttorleseB.Image = CType(resources.GetObject("ProjekttorleseB.Image"), System.Drawing.Image)
        Me.ProjekttorleseB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ProjekttorleseB.Location = New System.Drawing.Point(514, 0)
        Me.ProjekttorleseB.Name = "ProjekttorleseB"
        Me.ProjekttorleseB.Size = New System.Drawing.Size(102, 25)
        Me.ProjekttorleseB.TabIndex = 107
        Me.ProjekttorleseB.TabStop = False
        Me.ProjekttorleseB.Text = "Törlés"
        Me.ProjekttorleseB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProjekttorleseB.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(398, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2, 22)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 15)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Projekt:"
        '
        'ProjektC
        '
        Me.ProjektC.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.ProjektC.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ProjektC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.ProjektC.FormattingEnabled = True
        Me.ProjektC.Location = New System.Drawing.Point(54, 0)
        Me.ProjektC.Name = "ProjektC"
        Me.ProjektC.Size = New System.Drawing.Size(333, 23)
        Me.ProjektC.TabIndex = 2
        Me.ProjektC.TabStop = False
        '
        'ProjektidC
        '
        Me.ProjektidC.FormattingEnabled = True
        Me.ProjektidC.Location = New System.Drawing.Point(635, 5)
        Me.ProjektidC.Name = "ProjektidC"
        Me.ProjektidC.Size = New System.Drawing.Size(184, 22)
        Me.ProjektidC.TabIndex = 143
        Me.ProjektidC.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 26)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(884, 547)
        Me.TabControl1.TabIndex = 55
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(876, 519)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fóliaadatok"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 29)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.BiztonsagC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.EnergiavedelemC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BelatasvedelemC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MegjelenesC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.FenyszuresC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UvegrendszerC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(870, 487)
        Me.SplitContainer1.SplitterDistance = 119
        Me.SplitContainer1.TabIndex = 47
        '
        'BiztonsagC
        '
        Me.BiztonsagC.FormattingEnabled = True
        Me.BiztonsagC.Location = New System.Drawing.Point(558, 74)
        Me.BiztonsagC.Name = "BiztonsagC"
        Me.BiztonsagC.Size = New System.Drawing.Size(232, 23)
        Me.BiztonsagC.TabIndex = 21
        '
        'EnergiavedelemC
        '
        Me.EnergiavedelemC.FormattingEnabled = True
        Me.EnergiavedelemC.Location = New System.Drawing.Point(558, 43)
        Me.EnergiavedelemC.Name = "EnergiavedelemC"
        Me.EnergiavedelemC.Size = New System.Drawing.Size(232, 23)
        Me.EnergiavedelemC.TabIndex = 20
        '
        'BelatasvedelemC
        '
        Me.BelatasvedelemC.FormattingEnabled = True
        Me.BelatasvedelemC.Location = New System.Drawing.Point(558, 12)
        Me.BelatasvedelemC.Name = "BelatasvedelemC"
        Me.BelatasvedelemC.Size = New System.Drawing.Size(232, 23)
        Me.BelatasvedelemC.TabIndex = 19
        '
        'MegjelenesC
        '
        Me.MegjelenesC.FormattingEnabled = True
        Me.MegjelenesC.Location = New System.Drawing.Point(148, 74)
        Me.MegjelenesC.Name = "MegjelenesC"
        Me.MegjelenesC.Size = New System.Drawing.Size(232, 23)
        Me.MegjelenesC.TabIndex = 18
        '
        'FenyszuresC
        '
        Me.FenyszuresC.FormattingEnabled = True
        Me.FenyszuresC.Location = New System.Drawing.Point(148, 43)
        Me.FenyszuresC.Name = "FenyszuresC"
        Me.FenyszuresC.Size = New System.Drawing.Size(232, 23)
        Me.FenyszuresC.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(494, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 15)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Biztonság:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(459, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Energiavédelem:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(459, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Belátásvédelem:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(74, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Megjelenés:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(74, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 15)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Fényszűrés:"
        '
        'UvegrendszerC
        '
        Me.UvegrendszerC.FormattingEnabled = True
        Me.UvegrendszerC.Location = New System.Drawing.Point(148, 12)
        Me.UvegrendszerC.Name = "UvegrendszerC"
        Me.UvegrendszerC.Size = New System.Drawing.Size(232, 23)
        Me.UvegrendszerC.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(62, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Üvegrendszer:"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.FoliakD)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.KivalasztottfoliakD)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Size = New System.Drawing.Size(870, 364)
        Me.SplitContainer2.SplitterDistance = 222
        Me.SplitContainer2.TabIndex = 58
        '
        'FoliakD
        '
        Me.FoliakD.AllowUserToAddRows = False
        Me.FoliakD.AllowUserToDeleteRows = False
        Me.FoliakD.AllowUserToResizeRows = False
        Me.FoliakD.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FoliakD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FoliakD.ColumnHeadersHeight = 24
        Me.FoliakD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FoliakD.Location = New System.Drawing.Point(0, 26)
        Me.FoliakD.Margin = New System.Windows.Forms.Padding(0)
        Me.FoliakD.Name = "FoliakD"
        Me.FoliakD.ReadOnly = True
        Me.FoliakD.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FoliakD.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.FoliakD.RowTemplate.Height = 18
        Me.FoliakD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FoliakD.Size = New System.Drawing.Size(870, 196)
        Me.FoliakD.TabIndex = 59
        Me.FoliakD.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(870, 26)
        Me.Panel3.TabIndex = 58
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Fóliák"
        '
        'KivalasztottfoliakD
        '
        Me.KivalasztottfoliakD.AllowUserToAddRows = False
        Me.KivalasztottfoliakD.AllowUserToDeleteRows = False
        Me.KivalasztottfoliakD.AllowUserToResizeRows = False
        Me.KivalasztottfoliakD.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.KivalasztottfoliakD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KivalasztottfoliakD.ColumnHeadersHeight = 24
        Me.KivalasztottfoliakD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KivalasztottfoliakD.Location = New System.Drawing.Point(0, 26)
        Me.KivalasztottfoliakD.Margin = New System.Windows.Forms.Padding(0)
        Me.KivalasztottfoliakD.Name = "KivalasztottfoliakD"
        Me.KivalasztottfoliakD.ReadOnly = True
        Me.KivalasztottfoliakD.RowHeadersVisible = False
        Me.KivalasztottfoliakD.RowTemplate.Height = 18
        Me.KivalasztottfoliakD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.KivalasztottfoliakD.Size = New System.Drawing.Size(870, 112)
        Me.KivalasztottfoliakD.TabIndex = 59
        Me.KivalasztottfoliakD.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Controls.Add(Me.HozzaadG)
        Me.Panel4.Controls.Add(Me.TorlesG)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(870, 26)
        Me.Panel4.TabIndex = 58
        '
        'HozzaadG
        '
        Me.HozzaadG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HozzaadG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.HozzaadG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.HozzaadG.Image = CType(resources.GetObject("HozzaadG.Image"), System.Drawing.Image)
        Me.HozzaadG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HozzaadG.Location = New System.Drawing.Point(759, -1)
        Me.HozzaadG.Name = "HozzaadG"
        Me.HozzaadG.Size = New System.Drawing.Size(102, 25)
        Me.HozzaadG.TabIndex = 107
        Me.HozzaadG.TabStop = False
        Me.HozzaadG.Text = "Hozzáad"
        Me.HozzaadG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HozzaadG.UseVisualStyleBackColor = True
        '
        'TorlesG
        '
        Me.TorlesG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TorlesG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.TorlesG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.TorlesG.Image = CType(resources.GetObject("TorlesG.Image"), System.Drawing.Image)
        Me.TorlesG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TorlesG.Location = New System.Drawing.Point(651, -1)
        Me.TorlesG.Name = "TorlesG"
        Me.TorlesG.Size = New System.Drawing.Size(102, 25)
        Me.TorlesG.TabIndex = 108
        Me.TorlesG.TabStop = False
        Me.TorlesG.Text = "Törlés"
        Me.TorlesG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TorlesG.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Kiválasztott fóliák"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(870, 26)
        Me.Panel2.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fólia tulajdonságai"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(876, 519)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Projektadatok"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer3.Panel1.Controls.Add(Me.UgyfelidC)
        Me.SplitContainer3.Panel1.Controls.Add(Me.FaxL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TelefonL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.EmailL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.KapcsolatL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CégjegyzékL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.AdoszamL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CimL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CegnevL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label26)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label27)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label28)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label29)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label30)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label31)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label32)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label33)
        Me.SplitContainer3.Panel1.Controls.Add(Me.FaxT)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TelefonT)
        Me.SplitContainer3.Panel1.Controls.Add(Me.EmailT)
        Me.SplitContainer3.Panel1.Controls.Add(Me.KapcsolatT)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CegjegyzekT)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label20)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label19)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label18)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer3.Panel1.Controls.Add(Me.AdoszamT)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CimT)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer3.Panel1.Controls.Add(Me.UgyfelmentesG)
        Me.SplitContainer3.Panel1.Controls.Add(Me.UgyfeltorlesG)
        Me.SplitContainer3.Panel1.Controls.Add(Me.UgyfelC)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel5)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer3.Panel2.Controls.Add(Me.MegjegyzesT)
        Me.SplitContainer3.Panel2.Controls.Add(Me.ProjektceljaT)
        Me.SplitContainer3.Panel2.Controls.Add(Me.LeirasT)
        Me.SplitContainer3.Panel2.Controls.Add(Me.EpuletCimT)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer3.Panel2.Controls.Add(Me.EpuletT)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer3.Size = New System.Drawing.Size(870, 513)
        Me.SplitContainer3.SplitterDistance = 295
        Me.SplitContainer3.TabIndex = 0
        '
        'UgyfelidC
        '
        Me.UgyfelidC.FormattingEnabled = True
        Me.UgyfelidC.Location = New System.Drawing.Point(291, 100)
        Me.UgyfelidC.Name = "UgyfelidC"
        Me.UgyfelidC.Size = New System.Drawing.Size(184, 23)
        Me.UgyfelidC.TabIndex = 141
        Me.UgyfelidC.Visible = False
        '
        'FaxL
        '
        Me.FaxL.AutoSize = True
        Me.FaxL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FaxL.Location = New System.Drawing.Point(598, 240)
        Me.FaxL.Name = "FaxL"
        Me.FaxL.Size = New System.Drawing.Size(23, 14)
        Me.FaxL.TabIndex = 140
        Me.FaxL.Text = "fax"
        '
        'TelefonL
        '
        Me.TelefonL.AutoSize = True
        Me.TelefonL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TelefonL.Location = New System.Drawing.Point(598, 212)
        Me.TelefonL.Name = "TelefonL"
        Me.TelefonL.Size = New System.Drawing.Size(46, 14)
        Me.TelefonL.TabIndex = 139
        Me.TelefonL.Text = "telefon"
        '
        'EmailL
        '
        Me.EmailL.AutoSize = True
        Me.EmailL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.EmailL.Location = New System.Drawing.Point(598, 184)
        Me.EmailL.Name = "EmailL"
        Me.EmailL.Size = New System.Drawing.Size(41, 14)
        Me.EmailL.TabIndex = 138
        Me.EmailL.Text = "e-mail"
        '
        'KapcsolatL
        '
        Me.KapcsolatL.AutoSize = True
        Me.KapcsolatL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KapcsolatL.Location = New System.Drawing.Point(598, 156)
        Me.KapcsolatL.Name = "KapcsolatL"
        Me.KapcsolatL.Size = New System.Drawing.Size(60, 14)
        Me.KapcsolatL.TabIndex = 137
        Me.KapcsolatL.Text = "Kapcsolat"
        '
        'CégjegyzékL
        '
        Me.CégjegyzékL.AutoSize = True
        Me.CégjegyzékL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CégjegyzékL.Location = New System.Drawing.Point(598, 128)
        Me.CégjegyzékL.Name = "CégjegyzékL"
        Me.CégjegyzékL.Size = New System.Drawing.Size(72, 14)
        Me.CégjegyzékL.TabIndex = 136
        Me.CégjegyzékL.Text = "Cégjegyzék"
        '
        'AdoszamL
        '
        Me.AdoszamL.AutoSize = True
        Me.AdoszamL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AdoszamL.Location = New System.Drawing.Point(598, 100)
        Me.AdoszamL.Name = "AdoszamL"
        Me.AdoszamL.Size = New System.Drawing.Size(59, 14)
        Me.AdoszamL.TabIndex = 135
        Me.AdoszamL.Text = "Adószám"
        '
        'CimL
        '
        Me.CimL.AutoSize = True
        Me.CimL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CimL.Location = New System.Drawing.Point(598, 72)
        Me.CimL.Name = "CimL"
        Me.CimL.Size = New System.Drawing.Size(29, 14)
        Me.CimL.TabIndex = 134
        Me.CimL.Text = "Cím"
        '
        'CegnevL
        '
        Me.CegnevL.AutoSize = True
        Me.CegnevL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CegnevL.Location = New System.Drawing.Point(598, 36)
        Me.CegnevL.Name = "CegnevL"
        Me.CegnevL.Size = New System.Drawing.Size(49, 14)
        Me.CegnevL.TabIndex = 133
        Me.CegnevL.Text = "Cégnév"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(571, 240)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 15)
        Me.Label26.TabIndex = 132
        Me.Label26.Text = "fax:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(553, 212)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 15)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "telefon:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(556, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 15)
        Me.Label28.TabIndex = 130
        Me.Label28.Text = "e-mail:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(539, 156)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 15)
        Me.Label29.TabIndex = 129
        Me.Label29.Text = "Kapcsolat:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(531, 128)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 15)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "Cégjegyzék:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(543, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 15)
        Me.Label31.TabIndex = 127
        Me.Label31.Text = "Adószám:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(566, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(33, 15)
        Me.Label32.TabIndex = 126
        Me.Label32.Text = "Cím:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(538, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 15)
        Me.Label33.TabIndex = 125
        Me.Label33.Text = "Kibocsátó:"
        '
        'FaxT
        '
        Me.FaxT.Location = New System.Drawing.Point(101, 237)
        Me.FaxT.Name = "FaxT"
        Me.FaxT.Size = New System.Drawing.Size(146, 21)
        Me.FaxT.TabIndex = 124
        '
        'TelefonT
        '
        Me.TelefonT.Location = New System.Drawing.Point(101, 208)
        Me.TelefonT.Name = "TelefonT"
        Me.TelefonT.Size = New System.Drawing.Size(146, 21)
        Me.TelefonT.TabIndex = 123
        '
        'EmailT
        '
        Me.EmailT.Location = New System.Drawing.Point(101, 181)
        Me.EmailT.Name = "EmailT"
        Me.EmailT.Size = New System.Drawing.Size(146, 21)
        Me.EmailT.TabIndex = 122
        '
        'KapcsolatT
        '
        Me.KapcsolatT.Location = New System.Drawing.Point(101, 152)
        Me.KapcsolatT.Name = "KapcsolatT"
        Me.KapcsolatT.Size = New System.Drawing.Size(195, 21)
        Me.KapcsolatT.TabIndex = 121
        '
        'CegjegyzekT
        '
        Me.CegjegyzekT.Location = New System.Drawing.Point(101, 125)
        Me.CegjegyzekT.Name = "CegjegyzekT"
        Me.CegjegyzekT.Size = New System.Drawing.Size(146, 21)
        Me.CegjegyzekT.TabIndex = 120
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(65, 240)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 15)
        Me.Label20.TabIndex = 119
        Me.Label20.Text = "fax:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(47, 212)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 15)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "telefon:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(50, 184)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 15)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "e-mail:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(33, 156)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 15)
        Me.Label17.TabIndex = 116
        Me.Label17.Text = "Kapcsolat:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(25, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 15)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "Cégjegyzék:"
        '
        'AdoszamT
        '
        Me.AdoszamT.Location = New System.Drawing.Point(101, 97)
        Me.AdoszamT.Name = "AdoszamT"
        Me.AdoszamT.Size = New System.Drawing.Size(146, 21)
        Me.AdoszamT.TabIndex = 114
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(37, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 15)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "Adószám:"
        '
        'CimT
        '
        Me.CimT.Location = New System.Drawing.Point(101, 68)
        Me.CimT.Name = "CimT"
        Me.CimT.Size = New System.Drawing.Size(303, 21)
        Me.CimT.TabIndex = 112
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(60, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 15)
        Me.Label13.TabIndex = 111
        Me.Label13.Text = "Cím:"
        '
        'UgyfelmentesG
        '
        Me.UgyfelmentesG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.UgyfelmentesG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.UgyfelmentesG.Image = CType(resources.GetObject("UgyfelmentesG.Image"), System.Drawing.Image)
        Me.UgyfelmentesG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UgyfelmentesG.Location = New System.Drawing.Point(291, 30)
        Me.UgyfelmentesG.Name = "UgyfelmentesG"
        Me.UgyfelmentesG.Size = New System.Drawing.Size(102, 25)
        Me.UgyfelmentesG.TabIndex = 110
        Me.UgyfelmentesG.TabStop = False
        Me.UgyfelmentesG.Text = "Mentés"
        Me.UgyfelmentesG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UgyfelmentesG.UseVisualStyleBackColor = True
        '
        'UgyfeltorlesG
        '
        Me.UgyfeltorlesG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.UgyfeltorlesG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.UgyfeltorlesG.Image = CType(resources.GetObject("UgyfeltorlesG.Image"), System.Drawing.Image)
        Me.UgyfeltorlesG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UgyfeltorlesG.Location = New System.Drawing.Point(399, 30)
        Me.UgyfeltorlesG.Name = "UgyfeltorlesG"
        Me.UgyfeltorlesG.Size = New System.Drawing.Size(102, 25)
        Me.UgyfeltorlesG.TabIndex = 109
        Me.UgyfeltorlesG.TabStop = False
        Me.UgyfeltorlesG.Text = "Törlés"
        Me.UgyfeltorlesG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UgyfeltorlesG.UseVisualStyleBackColor = True
        '
        'UgyfelC
        '
        Me.UgyfelC.FormattingEnabled = True
        Me.UgyfelC.Location = New System.Drawing.Point(101, 30)
        Me.UgyfelC.Name = "UgyfelC"
        Me.UgyfelC.Size = New System.Drawing.Size(184, 23)
        Me.UgyfelC.TabIndex = 49
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 15)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "Ügyfél neve:"
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(870, 26)
        Me.Panel5.TabIndex = 47
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Projekt adatai"
        '
        'MegjegyzesT
        '
        Me.MegjegyzesT.Location = New System.Drawing.Point(101, 177)
        Me.MegjegyzesT.Name = "MegjegyzesT"
        Me.MegjegyzesT.Size = New System.Drawing.Size(760, 21)
        Me.MegjegyzesT.TabIndex = 122
        '
        'ProjektceljaT
        '
        Me.ProjektceljaT.Location = New System.Drawing.Point(101, 151)
        Me.ProjektceljaT.Name = "ProjektceljaT"
        Me.ProjektceljaT.Size = New System.Drawing.Size(760, 21)
        Me.ProjektceljaT.TabIndex = 121
        '
        'LeirasT
        '
        Me.LeirasT.Location = New System.Drawing.Point(101, 88)
        Me.LeirasT.Multiline = True
        Me.LeirasT.Name = "LeirasT"
        Me.LeirasT.Size = New System.Drawing.Size(760, 55)
        Me.LeirasT.TabIndex = 120
        '
        'EpuletCimT
        '
        Me.EpuletCimT.Location = New System.Drawing.Point(101, 60)
        Me.EpuletCimT.Name = "EpuletCimT"
        Me.EpuletCimT.Size = New System.Drawing.Size(760, 21)
        Me.EpuletCimT.TabIndex = 119
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(23, 180)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 15)
        Me.Label25.TabIndex = 118
        Me.Label25.Text = "Megjegyzés:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 154)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 15)
        Me.Label24.TabIndex = 117
        Me.Label24.Text = "Projekt célja:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(49, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 15)
        Me.Label23.TabIndex = 116
        Me.Label23.Text = "Leírás:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(60, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 15)
        Me.Label22.TabIndex = 115
        Me.Label22.Text = "Cím:"
        '
        'EpuletT
        '
        Me.EpuletT.Location = New System.Drawing.Point(101, 32)
        Me.EpuletT.Name = "EpuletT"
        Me.EpuletT.Size = New System.Drawing.Size(758, 21)
        Me.EpuletT.TabIndex = 114
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(52, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 15)
        Me.Label21.TabIndex = 113
        Me.Label21.Text = "Épület:"
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(870, 26)
        Me.Panel6.TabIndex = 48
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(3, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Épület adatai"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(876, 519)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Energetika"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel7)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer4.Size = New System.Drawing.Size(870, 513)
        Me.SplitContainer4.SplitterDistance = 273
        Me.SplitContainer4.TabIndex = 0
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 26)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.EnergiamennyisegD)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer5.Panel2.Controls.Add(Me.besugarzottotel)
        Me.SplitContainer5.Panel2.Controls.Add(Me.besugarzotto)
        Me.SplitContainer5.Panel2.Controls.Add(Me.teruletoL)
        Me.SplitContainer5.Panel2.Controls.Add(Me.Label37)
        Me.SplitContainer5.Size = New System.Drawing.Size(870, 247)
        Me.SplitContainer5.SplitterDistance = 214
        Me.SplitContainer5.TabIndex = 49
        '
        'EnergiamennyisegD
        '
        Me.EnergiamennyisegD.AllowUserToAddRows = False
        Me.EnergiamennyisegD.AllowUserToDeleteRows = False
        Me.EnergiamennyisegD.AllowUserToResizeRows = False
        Me.EnergiamennyisegD.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.EnergiamennyisegD.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.EnergiamennyisegD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EnergiamennyisegD.ColumnHeadersHeight = 24
        Me.EnergiamennyisegD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EnergiamennyisegD.Location = New System.Drawing.Point(0, 0)
        Me.EnergiamennyisegD.Margin = New System.Windows.Forms.Padding(0)
        Me.EnergiamennyisegD.Name = "EnergiamennyisegD"
        Me.EnergiamennyisegD.ReadOnly = True
        Me.EnergiamennyisegD.RowHeadersVisible = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.EnergiamennyisegD.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.EnergiamennyisegD.RowTemplate.Height = 18
        Me.EnergiamennyisegD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.EnergiamennyisegD.Size = New System.Drawing.Size(870, 214)
        Me.EnergiamennyisegD.TabIndex = 60
        Me.EnergiamennyisegD.TabStop = False
        '
        'besugarzottotel
        '
        Me.besugarzottotel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.besugarzottotel.AutoSize = True
        Me.besugarzottotel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.besugarzottotel.Location = New System.Drawing.Point(301, 7)
        Me.besugarzottotel.Name = "besugarzottotel"
        Me.besugarzottotel.Size = New System.Drawing.Size(14, 13)
        Me.besugarzottotel.TabIndex = 137
        Me.besugarzottotel.Text = "0"
        '
        'besugarzotto
        '
        Me.besugarzotto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.besugarzotto.AutoSize = True
        Me.besugarzotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.besugarzotto.Location = New System.Drawing.Point(666, 8)
        Me.besugarzotto.Name = "besugarzotto"
        Me.besugarzotto.Size = New System.Drawing.Size(14, 13)
        Me.besugarzotto.TabIndex = 136
        Me.besugarzotto.Text = "0"
        '
        'teruletoL
        '
        Me.teruletoL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.teruletoL.AutoSize = True
        Me.teruletoL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.teruletoL.Location = New System.Drawing.Point(437, 7)
        Me.teruletoL.Name = "teruletoL"
        Me.teruletoL.Size = New System.Drawing.Size(14, 13)
        Me.teruletoL.TabIndex = 135
        Me.teruletoL.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(5, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 15)
        Me.Label37.TabIndex = 134
        Me.Label37.Text = "Összesen:"
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.Controls.Add(Me.IdotartamC)
        Me.Panel7.Controls.Add(Me.Label35)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(870, 26)
        Me.Panel7.TabIndex = 48
        '
        'IdotartamC
        '
        Me.IdotartamC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IdotartamC.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.IdotartamC.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.IdotartamC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.IdotartamC.FormattingEnabled = True
        Me.IdotartamC.Location = New System.Drawing.Point(713, 0)
        Me.IdotartamC.Name = "IdotartamC"
        Me.IdotartamC.Size = New System.Drawing.Size(157, 23)
        Me.IdotartamC.TabIndex = 133
        Me.IdotartamC.TabStop = False
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(648, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 15)
        Me.Label35.TabIndex = 132
        Me.Label35.Text = "Időtartam:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(3, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(184, 15)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Besugárzott energiamennyiség"
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.FeluletT)
        Me.SplitContainer6.Panel1.Controls.Add(Me.DolesszogC)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label39)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label40)
        Me.SplitContainer6.Panel1.Controls.Add(Me.TajolasC)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label41)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Panel8)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.AramaraT)
        Me.SplitContainer6.Panel2.Controls.Add(Me.FelvettenergiaT)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label44)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label45)
        Me.SplitContainer6.Panel2.Controls.Add(Me.HutoenergiaT)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label42)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Panel10)
        Me.SplitContainer6.Size = New System.Drawing.Size(870, 236)
        Me.SplitContainer6.SplitterDistance = 128
        Me.SplitContainer6.TabIndex = 0
        '
        'FeluletT
        '
        Me.FeluletT.Location = New System.Drawing.Point(144, 92)
        Me.FeluletT.Name = "FeluletT"
        Me.FeluletT.Size = New System.Drawing.Size(154, 21)
        Me.FeluletT.TabIndex = 123
        '
        'DolesszogC
        '
        Me.DolesszogC.FormattingEnabled = True
        Me.DolesszogC.Location = New System.Drawing.Point(144, 63)
        Me.DolesszogC.Name = "DolesszogC"
        Me.DolesszogC.Size = New System.Drawing.Size(154, 23)
        Me.DolesszogC.TabIndex = 54
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(63, 95)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(76, 15)
        Me.Label39.TabIndex = 53
        Me.Label39.Text = "Felület (m2):"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(57, 66)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(85, 15)
        Me.Label40.TabIndex = 52
        Me.Label40.Text = "Dőlésszög (°):"
        '
        'TajolasC
        '
        Me.TajolasC.FormattingEnabled = True
        Me.TajolasC.Location = New System.Drawing.Point(144, 32)
        Me.TajolasC.Name = "TajolasC"
        Me.TajolasC.Size = New System.Drawing.Size(154, 23)
        Me.TajolasC.TabIndex = 51
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(90, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(51, 15)
        Me.Label41.TabIndex = 50
        Me.Label41.Text = "Tájolás:"
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.Controls.Add(Me.HozzaadEnergiaG)
        Me.Panel8.Controls.Add(Me.TorlesEnergiaG)
        Me.Panel8.Controls.Add(Me.Label38)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(870, 26)
        Me.Panel8.TabIndex = 49
        '
        'HozzaadEnergiaG
        '
        Me.HozzaadEnergiaG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HozzaadEnergiaG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.HozzaadEnergiaG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.HozzaadEnergiaG.Image = CType(resources.GetObject("HozzaadEnergiaG.Image"), System.Drawing.Image)
        Me.HozzaadEnergiaG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HozzaadEnergiaG.Location = New System.Drawing.Point(759, 0)
        Me.HozzaadEnergiaG.Name = "HozzaadEnergiaG"
        Me.HozzaadEnergiaG.Size = New System.Drawing.Size(102, 25)
        Me.HozzaadEnergiaG.TabIndex = 109
        Me.HozzaadEnergiaG.TabStop = False
        Me.HozzaadEnergiaG.Text = "Hozzáad"
        Me.HozzaadEnergiaG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HozzaadEnergiaG.UseVisualStyleBackColor = True
        '
        'TorlesEnergiaG
        '
        Me.TorlesEnergiaG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TorlesEnergiaG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.TorlesEnergiaG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.TorlesEnergiaG.Image = CType(resources.GetObject("TorlesEnergiaG.Image"), System.Drawing.Image)
        Me.TorlesEnergiaG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TorlesEnergiaG.Location = New System.Drawing.Point(651, 0)
        Me.TorlesEnergiaG.Name = "TorlesEnergiaG"
        Me.TorlesEnergiaG.Size = New System.Drawing.Size(102, 25)
        Me.TorlesEnergiaG.TabIndex = 110
        Me.TorlesEnergiaG.TabStop = False
        Me.TorlesEnergiaG.Text = "Törlés"
        Me.TorlesEnergiaG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TorlesEnergiaG.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(3, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(141, 15)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Üvegfelület hozzáadása"
        '
        'AramaraT
        '
        Me.AramaraT.Location = New System.Drawing.Point(439, 65)
        Me.AramaraT.Name = "AramaraT"
        Me.AramaraT.Size = New System.Drawing.Size(146, 21)
        Me.AramaraT.TabIndex = 131
        '
        'FelvettenergiaT
        '
        Me.FelvettenergiaT.Location = New System.Drawing.Point(144, 68)
        Me.FelvettenergiaT.Name = "FelvettenergiaT"
        Me.FelvettenergiaT.Size = New System.Drawing.Size(146, 21)
        Me.FelvettenergiaT.TabIndex = 130
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(322, 68)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(111, 15)
        Me.Label44.TabIndex = 129
        Me.Label44.Text = "1 kW áram ára (Ft):"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(23, 72)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(118, 15)
        Me.Label45.TabIndex = 128
        Me.Label45.Text = "Felvett energia (kW):"
        '
        'HutoenergiaT
        '
        Me.HutoenergiaT.Location = New System.Drawing.Point(144, 36)
        Me.HutoenergiaT.Name = "HutoenergiaT"
        Me.HutoenergiaT.Size = New System.Drawing.Size(146, 21)
        Me.HutoenergiaT.TabIndex = 127
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 39)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(133, 15)
        Me.Label42.TabIndex = 125
        Me.Label42.Text = "Hűtő teljesítmény (kW):"
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.Controls.Add(Me.Label36)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(870, 26)
        Me.Panel10.TabIndex = 50
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(3, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(82, 15)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Hűtés adatok"
        '
        'pdg
        '
        Me.pdg.Document = Me.pd
        Me.pdg.UseEXDialog = True
        '
        'pre
        '
        Me.pre.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.pre.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.pre.ClientSize = New System.Drawing.Size(792, 677)
        Me.pre.Document = Me.pd
        Me.pre.Enabled = True
        Me.pre.Icon = CType(resources.GetObject("pre.Icon"), System.Drawing.Icon)
        Me.pre.MaximizeBox = False
        Me.pre.Name = "printPreviewDialog1"
        Me.pre.Visible = False
        '
        'tanacsadas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 573)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel9)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "tanacsadas"
        Me.Text = "Tanácsadás"
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.FoliakD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.KivalasztottfoliakD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.Panel2.PerformLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.EnergiamennyisegD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
