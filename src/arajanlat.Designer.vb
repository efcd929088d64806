Partial Class arajanlat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arajanlat))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.UgyfelidC = New System.Windows.Forms.ComboBox()
        Me.FaxL = New System.Windows.Forms.Label()
        Me.TelefonL = New System.Windows.Forms.Label()
        Me.EmailL = New System.Windows.Forms.Label()
        Me.KapcsolatL = New System.Windows.Forms.Label()
        Me.CégjegyzékL = New System.Windows.Forms.Label()
        Me.AdoszamL = New System.Windows.Forms.Label()
        Me.CimL = New System.Windows.Forms.Label()
        Me.CegnevL = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ExportalasB = New System.Windows.Forms.Button()
        Me.NyomtatasB = New System.Windows.Forms.Button()
        Me.MentesG = New System.Windows.Forms.Button()
        Me.ProjekttorleseB = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ProjektC = New System.Windows.Forms.ComboBox()
        Me.ProjektidC = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.EpuletT = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MegjegyzesT = New System.Windows.Forms.TextBox()
        Me.ProjektceljaT = New System.Windows.Forms.TextBox()
        Me.LeirasT = New System.Windows.Forms.TextBox()
        Me.EpuletCimT = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.FaxT = New System.Windows.Forms.TextBox()
        Me.TelefonT = New System.Windows.Forms.TextBox()
        Me.EmailT = New System.Windows.Forms.TextBox()
        Me.KapcsolatT = New System.Windows.Forms.TextBox()
        Me.pd = New System.Drawing.Printing.PrintDocument()
        Me.pdg = New System.Windows.Forms.PrintDialog()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CimT = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.CegjegyzekT = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.AdoszamT = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UgyfelmentesG = New System.Windows.Forms.Button()
        Me.UgyfeltorlesG = New System.Windows.Forms.Button()
        Me.UgyfelC = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.AfaT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.OsszesfeluletT = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FoliarakideigD = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TorlesG = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FoliaarakD = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ArakszergeszteseB = New System.Windows.Forms.Button()
        Me.HozzaadG = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ElzaroanyagT = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.KiszallasT = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.AllvanyT = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.EszkozT = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.EgyebbruttoL = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.EgyebnettoL = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.EgyebT = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.HetvegeT = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.AlpinT = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.FeluletT = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.EjszakaT = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ElzarasT = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RagasztasT = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.EltavolitasT = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BruttoL = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.NettoL = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pre = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FoliarakideigD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.FoliaarakD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(553, 212)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 15)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "telefon:"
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
        Me.Panel9.TabIndex = 56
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
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(60, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 15)
        Me.Label22.TabIndex = 115
        Me.Label22.Text = "Cím:"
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
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(539, 156)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 15)
        Me.Label29.TabIndex = 129
        Me.Label29.Text = "Kapcsolat:"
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
        'pdg
        '
        Me.pdg.Document = Me.pd
        Me.pdg.UseEXDialog = True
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
        'CimT
        '
        Me.CimT.Location = New System.Drawing.Point(101, 68)
        Me.CimT.Name = "CimT"
        Me.CimT.Size = New System.Drawing.Size(303, 21)
        Me.CimT.TabIndex = 112
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 26)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(884, 591)
        Me.TabControl1.TabIndex = 57
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(876, 563)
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
        Me.SplitContainer3.Size = New System.Drawing.Size(870, 557)
        Me.SplitContainer3.SplitterDistance = 320
        Me.SplitContainer3.TabIndex = 0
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
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(876, 563)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Ár adatok"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.ElzaroanyagT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label41)
        Me.SplitContainer1.Panel2.Controls.Add(Me.KiszallasT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label42)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AllvanyT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label39)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EszkozT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label40)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EgyebT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label37)
        Me.SplitContainer1.Panel2.Controls.Add(Me.HetvegeT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label36)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AlpinT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label35)
        Me.SplitContainer1.Panel2.Controls.Add(Me.FeluletT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label34)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EjszakaT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ElzarasT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RagasztasT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EltavolitasT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(870, 557)
        Me.SplitContainer1.SplitterDistance = 320
        Me.SplitContainer1.TabIndex = 0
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
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.SplitContainer2.Panel2.Controls.Add(Me.FoliaarakD)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Size = New System.Drawing.Size(870, 320)
        Me.SplitContainer2.SplitterDistance = 153
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.AfaT)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.PictureBox3)
        Me.SplitContainer4.Panel1.Controls.Add(Me.OsszesfeluletT)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.FoliarakideigD)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer4.Size = New System.Drawing.Size(870, 153)
        Me.SplitContainer4.SplitterDistance = 25
        Me.SplitContainer4.TabIndex = 0
        '
        'AfaT
        '
        Me.AfaT.Location = New System.Drawing.Point(368, 6)
        Me.AfaT.Name = "AfaT"
        Me.AfaT.Size = New System.Drawing.Size(72, 21)
        Me.AfaT.TabIndex = 151
        Me.AfaT.Text = "27"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(313, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 150
        Me.Label2.Text = "Áfa (%):"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(304, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(2, 22)
        Me.PictureBox3.TabIndex = 149
        Me.PictureBox3.TabStop = False
        '
        'OsszesfeluletT
        '
        Me.OsszesfeluletT.Location = New System.Drawing.Point(137, 6)
        Me.OsszesfeluletT.Name = "OsszesfeluletT"
        Me.OsszesfeluletT.Size = New System.Drawing.Size(146, 21)
        Me.OsszesfeluletT.TabIndex = 148
        Me.OsszesfeluletT.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 15)
        Me.Label1.TabIndex = 147
        Me.Label1.Text = "Összes felület (m2):"
        '
        'FoliarakideigD
        '
        Me.FoliarakideigD.AllowUserToAddRows = False
        Me.FoliarakideigD.AllowUserToDeleteRows = False
        Me.FoliarakideigD.AllowUserToResizeRows = False
        Me.FoliarakideigD.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FoliarakideigD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FoliarakideigD.ColumnHeadersHeight = 24
        Me.FoliarakideigD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FoliarakideigD.Location = New System.Drawing.Point(0, 26)
        Me.FoliarakideigD.Margin = New System.Windows.Forms.Padding(0)
        Me.FoliarakideigD.Name = "FoliarakideigD"
        Me.FoliarakideigD.ReadOnly = True
        Me.FoliarakideigD.RowHeadersVisible = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FoliarakideigD.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.FoliarakideigD.RowTemplate.Height = 18
        Me.FoliarakideigD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FoliarakideigD.Size = New System.Drawing.Size(870, 98)
        Me.FoliarakideigD.TabIndex = 60
        Me.FoliarakideigD.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.TorlesG)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(870, 26)
        Me.Panel1.TabIndex = 48
        '
        'TorlesG
        '
        Me.TorlesG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TorlesG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.TorlesG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.TorlesG.Image = CType(resources.GetObject("TorlesG.Image"), System.Drawing.Image)
        Me.TorlesG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TorlesG.Location = New System.Drawing.Point(759, 0)
        Me.TorlesG.Name = "TorlesG"
        Me.TorlesG.Size = New System.Drawing.Size(102, 25)
        Me.TorlesG.TabIndex = 109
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
        Me.Label3.Size = New System.Drawing.Size(40, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Fóliák"
        '
        'FoliaarakD
        '
        Me.FoliaarakD.AllowUserToAddRows = False
        Me.FoliaarakD.AllowUserToDeleteRows = False
        Me.FoliaarakD.AllowUserToResizeRows = False
        Me.FoliaarakD.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FoliaarakD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FoliaarakD.ColumnHeadersHeight = 24
        Me.FoliaarakD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FoliaarakD.Location = New System.Drawing.Point(0, 26)
        Me.FoliaarakD.Margin = New System.Windows.Forms.Padding(0)
        Me.FoliaarakD.Name = "FoliaarakD"
        Me.FoliaarakD.ReadOnly = True
        Me.FoliaarakD.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FoliaarakD.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.FoliaarakD.RowTemplate.Height = 18
        Me.FoliaarakD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FoliaarakD.Size = New System.Drawing.Size(870, 137)
        Me.FoliaarakD.TabIndex = 61
        Me.FoliaarakD.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.ArakszergeszteseB)
        Me.Panel2.Controls.Add(Me.HozzaadG)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(870, 26)
        Me.Panel2.TabIndex = 49
        '
        'ArakszergeszteseB
        '
        Me.ArakszergeszteseB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ArakszergeszteseB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.ArakszergeszteseB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.ArakszergeszteseB.Image = CType(resources.GetObject("ArakszergeszteseB.Image"), System.Drawing.Image)
        Me.ArakszergeszteseB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ArakszergeszteseB.Location = New System.Drawing.Point(609, 1)
        Me.ArakszergeszteseB.Name = "ArakszergeszteseB"
        Me.ArakszergeszteseB.Size = New System.Drawing.Size(144, 23)
        Me.ArakszergeszteseB.TabIndex = 109
        Me.ArakszergeszteseB.TabStop = False
        Me.ArakszergeszteseB.Text = "Árak szerkesztése"
        Me.ArakszergeszteseB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ArakszergeszteseB.UseVisualStyleBackColor = True
        '
        'HozzaadG
        '
        Me.HozzaadG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HozzaadG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.HozzaadG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.HozzaadG.Image = CType(resources.GetObject("HozzaadG.Image"), System.Drawing.Image)
        Me.HozzaadG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HozzaadG.Location = New System.Drawing.Point(759, 0)
        Me.HozzaadG.Name = "HozzaadG"
        Me.HozzaadG.Size = New System.Drawing.Size(102, 25)
        Me.HozzaadG.TabIndex = 108
        Me.HozzaadG.TabStop = False
        Me.HozzaadG.Text = "Hozzáad"
        Me.HozzaadG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HozzaadG.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Fólia hozzáadása"
        '
        'ElzaroanyagT
        '
        Me.ElzaroanyagT.Location = New System.Drawing.Point(607, 200)
        Me.ElzaroanyagT.Name = "ElzaroanyagT"
        Me.ElzaroanyagT.Size = New System.Drawing.Size(146, 21)
        Me.ElzaroanyagT.TabIndex = 173
        Me.ElzaroanyagT.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(500, 203)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(101, 15)
        Me.Label41.TabIndex = 172
        Me.Label41.Text = "Élzáró anyag (Ft):"
        '
        'KiszallasT
        '
        Me.KiszallasT.Location = New System.Drawing.Point(607, 173)
        Me.KiszallasT.Name = "KiszallasT"
        Me.KiszallasT.Size = New System.Drawing.Size(146, 21)
        Me.KiszallasT.TabIndex = 171
        Me.KiszallasT.Text = "0"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(501, 176)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 15)
        Me.Label42.TabIndex = 170
        Me.Label42.Text = "Kiszállási díj (Ft):"
        '
        'AllvanyT
        '
        Me.AllvanyT.Location = New System.Drawing.Point(216, 199)
        Me.AllvanyT.Name = "AllvanyT"
        Me.AllvanyT.Size = New System.Drawing.Size(146, 21)
        Me.AllvanyT.TabIndex = 169
        Me.AllvanyT.Text = "0"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(82, 202)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(128, 15)
        Me.Label39.TabIndex = 168
        Me.Label39.Text = "Állványozás felára (Ft):"
        '
        'EszkozT
        '
        Me.EszkozT.Location = New System.Drawing.Point(216, 172)
        Me.EszkozT.Name = "EszkozT"
        Me.EszkozT.Size = New System.Drawing.Size(146, 21)
        Me.EszkozT.TabIndex = 167
        Me.EszkozT.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(128, 176)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(82, 15)
        Me.Label40.TabIndex = 166
        Me.Label40.Text = "Eszközök (Ft):"
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Controls.Add(Me.EgyebbruttoL)
        Me.Panel4.Controls.Add(Me.Label46)
        Me.Panel4.Controls.Add(Me.EgyebnettoL)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Location = New System.Drawing.Point(0, 140)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(870, 26)
        Me.Panel4.TabIndex = 165
        '
        'EgyebbruttoL
        '
        Me.EgyebbruttoL.AutoSize = True
        Me.EgyebbruttoL.Location = New System.Drawing.Point(368, 5)
        Me.EgyebbruttoL.Name = "EgyebbruttoL"
        Me.EgyebbruttoL.Size = New System.Drawing.Size(14, 15)
        Me.EgyebbruttoL.TabIndex = 161
        Me.EgyebbruttoL.Text = "0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.Location = New System.Drawing.Point(318, 5)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(44, 15)
        Me.Label46.TabIndex = 160
        Me.Label46.Text = "bruttó:"
        '
        'EgyebnettoL
        '
        Me.EgyebnettoL.AutoSize = True
        Me.EgyebnettoL.Location = New System.Drawing.Point(192, 5)
        Me.EgyebnettoL.Name = "EgyebnettoL"
        Me.EgyebnettoL.Size = New System.Drawing.Size(14, 15)
        Me.EgyebnettoL.TabIndex = 159
        Me.EgyebnettoL.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label48.Location = New System.Drawing.Point(147, 5)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 15)
        Me.Label48.TabIndex = 158
        Me.Label48.Text = "nettó:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(3, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 15)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Egyéb költségek"
        '
        'EgyebT
        '
        Me.EgyebT.Location = New System.Drawing.Point(607, 113)
        Me.EgyebT.Name = "EgyebT"
        Me.EgyebT.Size = New System.Drawing.Size(146, 21)
        Me.EgyebT.TabIndex = 164
        Me.EgyebT.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(418, 116)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(183, 15)
        Me.Label37.TabIndex = 163
        Me.Label37.Text = "Egyéb kivitelezési költségek (Ft):"
        '
        'HetvegeT
        '
        Me.HetvegeT.Location = New System.Drawing.Point(609, 86)
        Me.HetvegeT.Name = "HetvegeT"
        Me.HetvegeT.Size = New System.Drawing.Size(146, 21)
        Me.HetvegeT.TabIndex = 162
        Me.HetvegeT.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(418, 89)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(185, 15)
        Me.Label36.TabIndex = 161
        Me.Label36.Text = "Hétvégi munkavégzés felára (Ft):"
        '
        'AlpinT
        '
        Me.AlpinT.Location = New System.Drawing.Point(609, 59)
        Me.AlpinT.Name = "AlpinT"
        Me.AlpinT.Size = New System.Drawing.Size(146, 21)
        Me.AlpinT.TabIndex = 160
        Me.AlpinT.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(465, 62)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(138, 15)
        Me.Label35.TabIndex = 159
        Me.Label35.Text = "Alpintechnika felára (Ft):"
        '
        'FeluletT
        '
        Me.FeluletT.Location = New System.Drawing.Point(607, 32)
        Me.FeluletT.Name = "FeluletT"
        Me.FeluletT.Size = New System.Drawing.Size(146, 21)
        Me.FeluletT.TabIndex = 158
        Me.FeluletT.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(421, 35)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(180, 15)
        Me.Label34.TabIndex = 157
        Me.Label34.Text = "Felület tisztítás, előkészítés (Ft):"
        '
        'EjszakaT
        '
        Me.EjszakaT.Location = New System.Drawing.Point(216, 113)
        Me.EjszakaT.Name = "EjszakaT"
        Me.EjszakaT.Size = New System.Drawing.Size(146, 21)
        Me.EjszakaT.TabIndex = 156
        Me.EjszakaT.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(197, 15)
        Me.Label9.TabIndex = 155
        Me.Label9.Text = "Éjszakai munkavégézés felára (Ft):"
        '
        'ElzarasT
        '
        Me.ElzarasT.Location = New System.Drawing.Point(216, 86)
        Me.ElzarasT.Name = "ElzarasT"
        Me.ElzarasT.Size = New System.Drawing.Size(146, 21)
        Me.ElzarasT.TabIndex = 154
        Me.ElzarasT.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(138, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 15)
        Me.Label8.TabIndex = 153
        Me.Label8.Text = "Élzárás (Ft):"
        '
        'RagasztasT
        '
        Me.RagasztasT.Location = New System.Drawing.Point(216, 59)
        Me.RagasztasT.Name = "RagasztasT"
        Me.RagasztasT.Size = New System.Drawing.Size(146, 21)
        Me.RagasztasT.TabIndex = 152
        Me.RagasztasT.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(88, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 15)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "Fólia ragasztása (Ft):"
        '
        'EltavolitasT
        '
        Me.EltavolitasT.Location = New System.Drawing.Point(216, 32)
        Me.EltavolitasT.Name = "EltavolitasT"
        Me.EltavolitasT.Size = New System.Drawing.Size(146, 21)
        Me.EltavolitasT.TabIndex = 150
        Me.EltavolitasT.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(45, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 15)
        Me.Label6.TabIndex = 149
        Me.Label6.Text = "Korábbi fólia eltávolítása (Ft):"
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.BruttoL)
        Me.Panel3.Controls.Add(Me.Label45)
        Me.Panel3.Controls.Add(Me.NettoL)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(870, 26)
        Me.Panel3.TabIndex = 49
        '
        'BruttoL
        '
        Me.BruttoL.AutoSize = True
        Me.BruttoL.Location = New System.Drawing.Point(368, 5)
        Me.BruttoL.Name = "BruttoL"
        Me.BruttoL.Size = New System.Drawing.Size(14, 15)
        Me.BruttoL.TabIndex = 157
        Me.BruttoL.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.Location = New System.Drawing.Point(318, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 15)
        Me.Label45.TabIndex = 156
        Me.Label45.Text = "bruttó:"
        '
        'NettoL
        '
        Me.NettoL.AutoSize = True
        Me.NettoL.Location = New System.Drawing.Point(192, 5)
        Me.NettoL.Name = "NettoL"
        Me.NettoL.Size = New System.Drawing.Size(14, 15)
        Me.NettoL.TabIndex = 155
        Me.NettoL.Text = "0"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label43.Location = New System.Drawing.Point(147, 5)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(39, 15)
        Me.Label43.TabIndex = 154
        Me.Label43.Text = "nettó:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Munkaköltségek"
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
        'arajanlat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 617)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel9)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "arajanlat"
        Me.Text = "Árajánlat"
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FoliarakideigD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.FoliaarakD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
