Partial Class megrendeles
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(megrendeles))
        Me.UgyfelidC = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.ExportalasB = New System.Windows.Forms.Button
        Me.MegjegyzesT = New System.Windows.Forms.TextBox
        Me.ProjektceljaT = New System.Windows.Forms.TextBox
        Me.LeirasT = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.EpuletCimT = New System.Windows.Forms.TextBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.NyomtatasB = New System.Windows.Forms.Button
        Me.MentesG = New System.Windows.Forms.Button
        Me.ProjekttorleseB = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ProjektC = New System.Windows.Forms.ComboBox
        Me.ProjektidC = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TelefonL = New System.Windows.Forms.Label
        Me.EmailL = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.FaxL = New System.Windows.Forms.Label
        Me.pre = New System.Windows.Forms.PrintPreviewDialog
        Me.pd = New System.Drawing.Printing.PrintDocument
        Me.KapcsolatL = New System.Windows.Forms.Label
        Me.CégjegyzékL = New System.Windows.Forms.Label
        Me.AdoszamL = New System.Windows.Forms.Label
        Me.CimL = New System.Windows.Forms.Label
        Me.CegnevL = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.CegjegyzekT = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.AdoszamT = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.FaxT = New System.Windows.Forms.TextBox
        Me.TelefonT = New System.Windows.Forms.TextBox
        Me.EmailT = New System.Windows.Forms.TextBox
        Me.KapcsolatT = New System.Windows.Forms.TextBox
        Me.CimT = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.UgyfelmentesG = New System.Windows.Forms.Button
        Me.UgyfeltorlesG = New System.Windows.Forms.Button
        Me.UgyfelC = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.EpuletT = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ModC = New System.Windows.Forms.ComboBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.HivatkozasC = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.HelyszinT = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.DatumD = New System.Windows.Forms.DateTimePicker
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.SzavatosságT = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.AtvetelC = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.VallalkozoT = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.MegrendeloT = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Reszlet3D = New System.Windows.Forms.DateTimePicker
        Me.Label37 = New System.Windows.Forms.Label
        Me.Reszlet2D = New System.Windows.Forms.DateTimePicker
        Me.Label36 = New System.Windows.Forms.Label
        Me.Reszlet1D = New System.Windows.Forms.DateTimePicker
        Me.Reszlet3T = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Reszlet2T = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Reszlet1T = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.BruttoT = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.AfaT = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.BefejezesD = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.KezdesD = New System.Windows.Forms.DateTimePicker
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.KifizetesC = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.NettoT = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.FoliaC = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.pdg = New System.Windows.Forms.PrintDialog
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(25, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 15)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "Cégjegyzék:"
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
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(23, 180)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 15)
        Me.Label25.TabIndex = 118
        Me.Label25.Text = "Megjegyzés:"
        '
        'EpuletCimT
        '
        Me.EpuletCimT.Location = New System.Drawing.Point(101, 60)
        Me.EpuletCimT.Name = "EpuletCimT"
        Me.EpuletCimT.Size = New System.Drawing.Size(760, 21)
        Me.EpuletCimT.TabIndex = 119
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
        Me.Panel9.TabIndex = 58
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
        Me.ProjektidC.Size = New System.Drawing.Size(184, 21)
        Me.ProjektidC.TabIndex = 143
        Me.ProjektidC.Visible = False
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
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(553, 212)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 15)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "telefon:"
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
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 154)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 15)
        Me.Label24.TabIndex = 117
        Me.Label24.Text = "Projekt célja:"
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
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(49, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 15)
        Me.Label23.TabIndex = 116
        Me.Label23.Text = "Leírás:"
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
        Me.TabControl1.TabIndex = 59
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
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.ModC)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.HivatkozasC)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.HelyszinT)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.DatumD)
        Me.TabPage1.Controls.Add(Me.Panel10)
        Me.TabPage1.Controls.Add(Me.SzavatosságT)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.AtvetelC)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.Panel8)
        Me.TabPage1.Controls.Add(Me.VallalkozoT)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.MegrendeloT)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Reszlet3D)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Reszlet2D)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Reszlet1D)
        Me.TabPage1.Controls.Add(Me.Reszlet3T)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Reszlet2T)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Reszlet1T)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.BruttoT)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.AfaT)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.BefejezesD)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.KezdesD)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.KifizetesC)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.NettoT)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.FoliaC)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(876, 563)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Szerződésadatok"
        '
        'ModC
        '
        Me.ModC.FormattingEnabled = True
        Me.ModC.Location = New System.Drawing.Point(373, 235)
        Me.ModC.Name = "ModC"
        Me.ModC.Size = New System.Drawing.Size(184, 23)
        Me.ModC.TabIndex = 217
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(334, 238)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(33, 15)
        Me.Label51.TabIndex = 216
        Me.Label51.Text = "Mód:"
        '
        'HivatkozasC
        '
        Me.HivatkozasC.FormattingEnabled = True
        Me.HivatkozasC.Location = New System.Drawing.Point(113, 11)
        Me.HivatkozasC.Name = "HivatkozasC"
        Me.HivatkozasC.Size = New System.Drawing.Size(288, 23)
        Me.HivatkozasC.TabIndex = 215
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 15)
        Me.Label2.TabIndex = 214
        Me.Label2.Text = "Hivatkozás:"
        '
        'HelyszinT
        '
        Me.HelyszinT.Location = New System.Drawing.Point(113, 511)
        Me.HelyszinT.Name = "HelyszinT"
        Me.HelyszinT.Size = New System.Drawing.Size(232, 21)
        Me.HelyszinT.TabIndex = 213
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(51, 514)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 15)
        Me.Label50.TabIndex = 212
        Me.Label50.Text = "Helyszín:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(370, 513)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(48, 15)
        Me.Label46.TabIndex = 211
        Me.Label46.Text = "Dárum:"
        '
        'DatumD
        '
        Me.DatumD.Location = New System.Drawing.Point(427, 509)
        Me.DatumD.Name = "DatumD"
        Me.DatumD.Size = New System.Drawing.Size(170, 21)
        Me.DatumD.TabIndex = 210
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.AutoSize = True
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.Controls.Add(Me.Label45)
        Me.Panel10.Location = New System.Drawing.Point(4, 475)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(870, 26)
        Me.Panel10.TabIndex = 209
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(3, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 15)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Keltezés"
        '
        'SzavatosságT
        '
        Me.SzavatosságT.Location = New System.Drawing.Point(457, 420)
        Me.SzavatosságT.Name = "SzavatosságT"
        Me.SzavatosságT.Size = New System.Drawing.Size(73, 21)
        Me.SzavatosságT.TabIndex = 208
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(351, 423)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 15)
        Me.Label44.TabIndex = 207
        Me.Label44.Text = "Szavatosság(év):"
        '
        'AtvetelC
        '
        Me.AtvetelC.FormattingEnabled = True
        Me.AtvetelC.Location = New System.Drawing.Point(112, 420)
        Me.AtvetelC.Name = "AtvetelC"
        Me.AtvetelC.Size = New System.Drawing.Size(184, 23)
        Me.AtvetelC.TabIndex = 206
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(61, 423)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(45, 15)
        Me.Label43.TabIndex = 205
        Me.Label43.Text = "Átvétel:"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.AutoSize = True
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.Controls.Add(Me.Label42)
        Me.Panel8.Location = New System.Drawing.Point(2, 388)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(870, 26)
        Me.Panel8.TabIndex = 201
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(3, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(173, 15)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Átadás - átvétel, szavatosság"
        '
        'VallalkozoT
        '
        Me.VallalkozoT.Location = New System.Drawing.Point(546, 356)
        Me.VallalkozoT.Name = "VallalkozoT"
        Me.VallalkozoT.Size = New System.Drawing.Size(232, 21)
        Me.VallalkozoT.TabIndex = 204
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(466, 359)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 15)
        Me.Label41.TabIndex = 203
        Me.Label41.Text = "Vállalkozó:"
        '
        'MegrendeloT
        '
        Me.MegrendeloT.Location = New System.Drawing.Point(112, 356)
        Me.MegrendeloT.Name = "MegrendeloT"
        Me.MegrendeloT.Size = New System.Drawing.Size(232, 21)
        Me.MegrendeloT.TabIndex = 202
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(30, 359)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(75, 15)
        Me.Label40.TabIndex = 201
        Me.Label40.Text = "Megrendelő:"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.AutoSize = True
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.Controls.Add(Me.Label39)
        Me.Panel7.Location = New System.Drawing.Point(3, 320)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(870, 26)
        Me.Panel7.TabIndex = 200
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(3, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(142, 15)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Képviselők a helyszínen"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(566, 296)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 15)
        Me.Label38.TabIndex = 199
        Me.Label38.Text = "3. részlet határidő:"
        '
        'Reszlet3D
        '
        Me.Reszlet3D.Location = New System.Drawing.Point(679, 291)
        Me.Reszlet3D.Name = "Reszlet3D"
        Me.Reszlet3D.Size = New System.Drawing.Size(99, 21)
        Me.Reszlet3D.TabIndex = 198
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(309, 296)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(107, 15)
        Me.Label37.TabIndex = 197
        Me.Label37.Text = "2. részlet határidő:"
        '
        'Reszlet2D
        '
        Me.Reszlet2D.Location = New System.Drawing.Point(422, 291)
        Me.Reszlet2D.Name = "Reszlet2D"
        Me.Reszlet2D.Size = New System.Drawing.Size(99, 21)
        Me.Reszlet2D.TabIndex = 196
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(50, 296)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(107, 15)
        Me.Label36.TabIndex = 195
        Me.Label36.Text = "1. részlet határidő:"
        '
        'Reszlet1D
        '
        Me.Reszlet1D.Location = New System.Drawing.Point(163, 291)
        Me.Reszlet1D.Name = "Reszlet1D"
        Me.Reszlet1D.Size = New System.Drawing.Size(97, 21)
        Me.Reszlet1D.TabIndex = 194
        '
        'Reszlet3T
        '
        Me.Reszlet3T.Location = New System.Drawing.Point(631, 264)
        Me.Reszlet3T.Name = "Reszlet3T"
        Me.Reszlet3T.Size = New System.Drawing.Size(147, 21)
        Me.Reszlet3T.TabIndex = 193
        Me.Reszlet3T.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(566, 267)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 15)
        Me.Label35.TabIndex = 192
        Me.Label35.Text = "3. részlet:"
        '
        'Reszlet2T
        '
        Me.Reszlet2T.Location = New System.Drawing.Point(374, 264)
        Me.Reszlet2T.Name = "Reszlet2T"
        Me.Reszlet2T.Size = New System.Drawing.Size(147, 21)
        Me.Reszlet2T.TabIndex = 191
        Me.Reszlet2T.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(309, 267)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(59, 15)
        Me.Label34.TabIndex = 190
        Me.Label34.Text = "2. részlet:"
        '
        'Reszlet1T
        '
        Me.Reszlet1T.Location = New System.Drawing.Point(113, 264)
        Me.Reszlet1T.Name = "Reszlet1T"
        Me.Reszlet1T.Size = New System.Drawing.Size(147, 21)
        Me.Reszlet1T.TabIndex = 189
        Me.Reszlet1T.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(49, 267)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 15)
        Me.Label9.TabIndex = 188
        Me.Label9.Text = "1. részlet:"
        '
        'BruttoT
        '
        Me.BruttoT.AutoSize = True
        Me.BruttoT.Location = New System.Drawing.Point(486, 209)
        Me.BruttoT.Name = "BruttoT"
        Me.BruttoT.Size = New System.Drawing.Size(14, 15)
        Me.BruttoT.TabIndex = 187
        Me.BruttoT.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(424, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 15)
        Me.Label8.TabIndex = 186
        Me.Label8.Text = "Bruttó ár:"
        '
        'AfaT
        '
        Me.AfaT.Location = New System.Drawing.Point(328, 206)
        Me.AfaT.Name = "AfaT"
        Me.AfaT.Size = New System.Drawing.Size(73, 21)
        Me.AfaT.TabIndex = 185
        Me.AfaT.Text = "27"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(277, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 15)
        Me.Label7.TabIndex = 184
        Me.Label7.Text = "ÁFA (%):"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.AutoSize = True
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(3, 171)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(870, 26)
        Me.Panel4.TabIndex = 183
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Ár és fizetési feltételek"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(337, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 15)
        Me.Label5.TabIndex = 182
        Me.Label5.Text = "Befejezés:"
        '
        'BefejezesD
        '
        Me.BefejezesD.CustomFormat = "yyyy. MM. dd. HH:mm"
        Me.BefejezesD.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.BefejezesD.Location = New System.Drawing.Point(407, 143)
        Me.BefejezesD.Name = "BefejezesD"
        Me.BefejezesD.ShowUpDown = True
        Me.BefejezesD.Size = New System.Drawing.Size(150, 21)
        Me.BefejezesD.TabIndex = 181
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 180
        Me.Label4.Text = "Kezdés:"
        '
        'KezdesD
        '
        Me.KezdesD.CustomFormat = "yyyy. MM. dd. HH:mm"
        Me.KezdesD.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.KezdesD.Location = New System.Drawing.Point(113, 144)
        Me.KezdesD.Name = "KezdesD"
        Me.KezdesD.ShowUpDown = True
        Me.KezdesD.Size = New System.Drawing.Size(147, 21)
        Me.KezdesD.TabIndex = 179
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoSize = True
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(4, 111)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(870, 26)
        Me.Panel3.TabIndex = 178
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Határidők"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoSize = True
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(4, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(870, 26)
        Me.Panel1.TabIndex = 142
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fólia"
        '
        'KifizetesC
        '
        Me.KifizetesC.FormattingEnabled = True
        Me.KifizetesC.Location = New System.Drawing.Point(112, 233)
        Me.KifizetesC.Name = "KifizetesC"
        Me.KifizetesC.Size = New System.Drawing.Size(184, 23)
        Me.KifizetesC.TabIndex = 177
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(50, 236)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(56, 15)
        Me.Label47.TabIndex = 149
        Me.Label47.Text = "Kifizetés:"
        '
        'NettoT
        '
        Me.NettoT.Location = New System.Drawing.Point(113, 206)
        Me.NettoT.Name = "NettoT"
        Me.NettoT.Size = New System.Drawing.Size(147, 21)
        Me.NettoT.TabIndex = 148
        Me.NettoT.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(33, 209)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(74, 15)
        Me.Label48.TabIndex = 147
        Me.Label48.Text = "Nettó ár (Ft):"
        '
        'FoliaC
        '
        Me.FoliaC.FormattingEnabled = True
        Me.FoliaC.Location = New System.Drawing.Point(113, 77)
        Me.FoliaC.Name = "FoliaC"
        Me.FoliaC.Size = New System.Drawing.Size(184, 23)
        Me.FoliaC.TabIndex = 144
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(70, 80)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(37, 15)
        Me.Label49.TabIndex = 143
        Me.Label49.Text = "Fólia:"
        '
        'pdg
        '
        Me.pdg.Document = Me.pd
        Me.pdg.UseEXDialog = True
        '
        'megrendeles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 617)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel9)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "megrendeles"
        Me.Text = "Megrendelés"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
