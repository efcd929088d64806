<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Foliavago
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Foliavago))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.rahagy = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.info = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uvegmeretekD = New System.Windows.Forms.DataGridView()
        Me.szelesseg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hosszusag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.darabszam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.picResult = New System.Windows.Forms.PictureBox()
        Me.osszesfoliaterulet = New System.Windows.Forms.Label()
        Me.osszesfoliahossz = New System.Windows.Forms.Label()
        Me.uvegekszama = New System.Windows.Forms.Label()
        Me.txtBinW = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnFillByStripes = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tekercsszelesseg = New System.Windows.Forms.TextBox()
        Me.txtInputs = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ExportalasB = New System.Windows.Forms.Button()
        Me.NyomtatasB = New System.Windows.Forms.Button()
        Me.MentesG = New System.Windows.Forms.Button()
        Me.ProjekttorleseB = New System.Windows.Forms.Button()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProjektC = New System.Windows.Forms.ComboBox()
        Me.ProjektidC = New System.Windows.Forms.ComboBox()
        Me.tt = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uvegmeretekD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(21, 145)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(172, 28)
        Me.PictureBox3.TabIndex = 35
        Me.PictureBox3.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(15, 138)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(210, 20)
        Me.PictureBox10.TabIndex = 45
        Me.PictureBox10.TabStop = False
        '
        'rahagy
        '
        Me.rahagy.Location = New System.Drawing.Point(141, 110)
        Me.rahagy.Name = "rahagy"
        Me.rahagy.Size = New System.Drawing.Size(25, 20)
        Me.rahagy.TabIndex = 42
        Me.rahagy.Text = "0"
        Me.rahagy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(14, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 16)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Ráhagyás:"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(90, 109)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(45, 30)
        Me.PictureBox8.TabIndex = 40
        Me.PictureBox8.TabStop = False
        '
        'info
        '
        Me.info.DataPropertyName = "info"
        Me.info.HeaderText = "Column1"
        Me.info.Name = "info"
        Me.info.Width = 82
        '
        'uvegmeretekD
        '
        Me.uvegmeretekD.AllowUserToDeleteRows = False
        Me.uvegmeretekD.AllowUserToResizeColumns = False
        Me.uvegmeretekD.AllowUserToResizeRows = False
        Me.uvegmeretekD.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.uvegmeretekD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.uvegmeretekD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uvegmeretekD.ColumnHeadersVisible = False
        Me.uvegmeretekD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.szelesseg, Me.hosszusag, Me.darabszam, Me.info})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.uvegmeretekD.DefaultCellStyle = DataGridViewCellStyle1
        Me.uvegmeretekD.Location = New System.Drawing.Point(21, 176)
        Me.uvegmeretekD.MultiSelect = False
        Me.uvegmeretekD.Name = "uvegmeretekD"
        Me.uvegmeretekD.RowHeadersVisible = False
        Me.uvegmeretekD.RowHeadersWidth = 20
        Me.uvegmeretekD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.uvegmeretekD.ShowEditingIcon = False
        Me.uvegmeretekD.Size = New System.Drawing.Size(202, 342)
        Me.uvegmeretekD.TabIndex = 46
        '
        'szelesseg
        '
        Me.szelesseg.DataPropertyName = "szelesseg"
        Me.szelesseg.HeaderText = "Column1"
        Me.szelesseg.Name = "szelesseg"
        Me.szelesseg.Width = 40
        '
        'hosszusag
        '
        Me.hosszusag.DataPropertyName = "hosszusag"
        Me.hosszusag.HeaderText = "Column1"
        Me.hosszusag.Name = "hosszusag"
        Me.hosszusag.Width = 40
        '
        'darabszam
        '
        Me.darabszam.DataPropertyName = "darabszam"
        Me.darabszam.HeaderText = "Column1"
        Me.darabszam.Name = "darabszam"
        Me.darabszam.Width = 25
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(229, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(13, 550)
        Me.PictureBox7.TabIndex = 39
        Me.PictureBox7.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(21, 27)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(80, 32)
        Me.PictureBox4.TabIndex = 36
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 16)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Üvegméretek"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 16)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Tekercsszélesség"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(245, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Vágósablon"
        '
        'picResult
        '
        Me.picResult.Location = New System.Drawing.Point(249, 27)
        Me.picResult.Name = "picResult"
        Me.picResult.Size = New System.Drawing.Size(409, 499)
        Me.picResult.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picResult.TabIndex = 11
        Me.picResult.TabStop = False
        '
        'osszesfoliaterulet
        '
        Me.osszesfoliaterulet.AutoSize = True
        Me.osszesfoliaterulet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.osszesfoliaterulet.Location = New System.Drawing.Point(178, 320)
        Me.osszesfoliaterulet.Name = "osszesfoliaterulet"
        Me.osszesfoliaterulet.Size = New System.Drawing.Size(15, 16)
        Me.osszesfoliaterulet.TabIndex = 32
        Me.osszesfoliaterulet.Text = "0"
        '
        'osszesfoliahossz
        '
        Me.osszesfoliahossz.AutoSize = True
        Me.osszesfoliahossz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.osszesfoliahossz.Location = New System.Drawing.Point(178, 304)
        Me.osszesfoliahossz.Name = "osszesfoliahossz"
        Me.osszesfoliahossz.Size = New System.Drawing.Size(15, 16)
        Me.osszesfoliahossz.TabIndex = 31
        Me.osszesfoliahossz.Text = "0"
        '
        'uvegekszama
        '
        Me.uvegekszama.AutoSize = True
        Me.uvegekszama.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.uvegekszama.Location = New System.Drawing.Point(178, 273)
        Me.uvegekszama.Name = "uvegekszama"
        Me.uvegekszama.Size = New System.Drawing.Size(15, 16)
        Me.uvegekszama.TabIndex = 30
        Me.uvegekszama.Text = "0"
        '
        'txtBinW
        '
        Me.txtBinW.Location = New System.Drawing.Point(736, 130)
        Me.txtBinW.Name = "txtBinW"
        Me.txtBinW.Size = New System.Drawing.Size(55, 20)
        Me.txtBinW.TabIndex = 9
        Me.txtBinW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBinW.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 30)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.osszesfoliaterulet)
        Me.SplitContainer1.Panel1.Controls.Add(Me.osszesfoliahossz)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uvegekszama)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnFillByStripes)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Tekercsszelesseg)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtBinW)
        Me.SplitContainer1.Panel2.Controls.Add(Me.uvegmeretekD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtInputs)
        Me.SplitContainer1.Panel2.Controls.Add(Me.rahagy)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picResult)
        Me.SplitContainer1.Size = New System.Drawing.Size(899, 543)
        Me.SplitContainer1.SplitterDistance = 211
        Me.SplitContainer1.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 320)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Összes fólia terület"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 304)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 16)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Összes fólia hossz"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 273)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Üvegek száma"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(12, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Összesítés"
        '
        'btnFillByStripes
        '
        Me.btnFillByStripes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnFillByStripes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.btnFillByStripes.Image = CType(resources.GetObject("btnFillByStripes.Image"), System.Drawing.Image)
        Me.btnFillByStripes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFillByStripes.Location = New System.Drawing.Point(17, 13)
        Me.btnFillByStripes.Name = "btnFillByStripes"
        Me.btnFillByStripes.Size = New System.Drawing.Size(176, 32)
        Me.btnFillByStripes.TabIndex = 18
        Me.btnFillByStripes.Text = "KALKULÁCIÓ"
        Me.btnFillByStripes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFillByStripes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(172, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 16)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "cm"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(170, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 16)
        Me.Label1.TabIndex = 122
        Me.Label1.Text = "cm"
        '
        'Tekercsszelesseg
        '
        Me.Tekercsszelesseg.Location = New System.Drawing.Point(21, 63)
        Me.Tekercsszelesseg.Name = "Tekercsszelesseg"
        Me.Tekercsszelesseg.Size = New System.Drawing.Size(146, 20)
        Me.Tekercsszelesseg.TabIndex = 121
        '
        'txtInputs
        '
        Me.txtInputs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtInputs.Location = New System.Drawing.Point(736, 159)
        Me.txtInputs.Multiline = True
        Me.txtInputs.Name = "txtInputs"
        Me.txtInputs.Size = New System.Drawing.Size(135, 308)
        Me.txtInputs.TabIndex = 6
        Me.txtInputs.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.Controls.Add(Me.PictureBox1)
        Me.Panel9.Controls.Add(Me.ExportalasB)
        Me.Panel9.Controls.Add(Me.NyomtatasB)
        Me.Panel9.Controls.Add(Me.MentesG)
        Me.Panel9.Controls.Add(Me.ProjekttorleseB)
        Me.Panel9.Controls.Add(Me.PictureBox11)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Controls.Add(Me.ProjektC)
        Me.Panel9.Controls.Add(Me.ProjektidC)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1590, 26)
        Me.Panel9.TabIndex = 59
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1341, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2, 22)
        Me.PictureBox1.TabIndex = 130
        Me.PictureBox1.TabStop = False
        '
        'ExportalasB
        '
        Me.ExportalasB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportalasB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.ExportalasB.Image = CType(resources.GetObject("ExportalasB.Image"), System.Drawing.Image)
        Me.ExportalasB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExportalasB.Location = New System.Drawing.Point(1472, 0)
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
        Me.NyomtatasB.Location = New System.Drawing.Point(1364, 0)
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
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(398, 2)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(2, 22)
        Me.PictureBox11.TabIndex = 3
        Me.PictureBox11.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Projekt:"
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
        'tt
        '
        Me.tt.Location = New System.Drawing.Point(921, 38)
        Me.tt.Multiline = True
        Me.tt.Name = "tt"
        Me.tt.Size = New System.Drawing.Size(100, 490)
        Me.tt.TabIndex = 60
        '
        'Foliavago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1590, 581)
        Me.Controls.Add(Me.tt)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Foliavago"
        Me.Text = "Vágásoptimizálás"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uvegmeretekD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents rahagy As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents info As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uvegmeretekD As System.Windows.Forms.DataGridView
    Friend WithEvents szelesseg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hosszusag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents darabszam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picResult As System.Windows.Forms.PictureBox
    Friend WithEvents osszesfoliaterulet As System.Windows.Forms.Label
    Friend WithEvents osszesfoliahossz As System.Windows.Forms.Label
    Friend WithEvents uvegekszama As System.Windows.Forms.Label
    Friend WithEvents txtBinW As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnFillByStripes As System.Windows.Forms.Button
    Friend WithEvents txtInputs As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ExportalasB As System.Windows.Forms.Button
    Friend WithEvents NyomtatasB As System.Windows.Forms.Button
    Friend WithEvents MentesG As System.Windows.Forms.Button
    Friend WithEvents ProjekttorleseB As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProjektC As System.Windows.Forms.ComboBox
    Friend WithEvents ProjektidC As System.Windows.Forms.ComboBox
    Friend WithEvents Tekercsszelesseg As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.TextBox


End Class
