<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fokepernyo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fokepernyo))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.toltes = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BeallitasokCaption = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.VagasCaption = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.WebshopPanel = New System.Windows.Forms.Panel()
        Me.MegrendelesCaption = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GyartasPanel = New System.Windows.Forms.Panel()
        Me.ArajanlatCaption = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ErtekesitesPanel = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TanacsadasCaption = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        CType(Me.toltes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.BeallitasokCaption.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.VagasCaption.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WebshopPanel.SuspendLayout()
        Me.MegrendelesCaption.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GyartasPanel.SuspendLayout()
        Me.ArajanlatCaption.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ErtekesitesPanel.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TanacsadasCaption.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.toltes)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.WebshopPanel)
        Me.Panel3.Controls.Add(Me.GyartasPanel)
        Me.Panel3.Controls.Add(Me.ErtekesitesPanel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 579)
        Me.Panel3.TabIndex = 23
        '
        'toltes
        '
        Me.toltes.Image = My.Resources.Resources.loading_big
        Me.toltes.Location = New System.Drawing.Point(36, 300)
        Me.toltes.Name = "toltes"
        Me.toltes.Size = New System.Drawing.Size(132, 136)
        Me.toltes.TabIndex = 25
        Me.toltes.TabStop = False
        Me.toltes.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Lavender
        Me.Panel4.Controls.Add(Me.BeallitasokCaption)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 210)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 36)
        Me.Panel4.TabIndex = 9
        '
        'BeallitasokCaption
        '
        Me.BeallitasokCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BeallitasokCaption.Controls.Add(Me.PictureBox5)
        Me.BeallitasokCaption.Controls.Add(Me.Label5)
        Me.BeallitasokCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BeallitasokCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.BeallitasokCaption.Location = New System.Drawing.Point(0, 0)
        Me.BeallitasokCaption.Name = "BeallitasokCaption"
        Me.BeallitasokCaption.Padding = New System.Windows.Forms.Padding(1)
        Me.BeallitasokCaption.Size = New System.Drawing.Size(200, 36)
        Me.BeallitasokCaption.TabIndex = 0
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 2
        Me.PictureBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label5.Location = New System.Drawing.Point(45, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Beállítások"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Lavender
        Me.Panel1.Controls.Add(Me.VagasCaption)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 174)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 36)
        Me.Panel1.TabIndex = 8
        '
        'VagasCaption
        '
        Me.VagasCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.VagasCaption.Controls.Add(Me.PictureBox8)
        Me.VagasCaption.Controls.Add(Me.Label8)
        Me.VagasCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VagasCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.VagasCaption.Location = New System.Drawing.Point(0, 0)
        Me.VagasCaption.Name = "VagasCaption"
        Me.VagasCaption.Padding = New System.Windows.Forms.Padding(1)
        Me.VagasCaption.Size = New System.Drawing.Size(200, 36)
        Me.VagasCaption.TabIndex = 0
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(1, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label8.Location = New System.Drawing.Point(45, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Megrendelés"
        '
        'WebshopPanel
        '
        Me.WebshopPanel.BackColor = System.Drawing.Color.Lavender
        Me.WebshopPanel.Controls.Add(Me.MegrendelesCaption)
        Me.WebshopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.WebshopPanel.Location = New System.Drawing.Point(0, 138)
        Me.WebshopPanel.Name = "WebshopPanel"
        Me.WebshopPanel.Size = New System.Drawing.Size(200, 36)
        Me.WebshopPanel.TabIndex = 7
        '
        'MegrendelesCaption
        '
        Me.MegrendelesCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MegrendelesCaption.Controls.Add(Me.PictureBox3)
        Me.MegrendelesCaption.Controls.Add(Me.Label3)
        Me.MegrendelesCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MegrendelesCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.MegrendelesCaption.Location = New System.Drawing.Point(0, 0)
        Me.MegrendelesCaption.Name = "MegrendelesCaption"
        Me.MegrendelesCaption.Padding = New System.Windows.Forms.Padding(1)
        Me.MegrendelesCaption.Size = New System.Drawing.Size(200, 36)
        Me.MegrendelesCaption.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(2, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label3.Location = New System.Drawing.Point(46, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Árajánlat"
        '
        'GyartasPanel
        '
        Me.GyartasPanel.BackColor = System.Drawing.Color.Lavender
        Me.GyartasPanel.Controls.Add(Me.ArajanlatCaption)
        Me.GyartasPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GyartasPanel.Location = New System.Drawing.Point(0, 102)
        Me.GyartasPanel.Name = "GyartasPanel"
        Me.GyartasPanel.Size = New System.Drawing.Size(200, 36)
        Me.GyartasPanel.TabIndex = 2
        '
        'ArajanlatCaption
        '
        Me.ArajanlatCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ArajanlatCaption.Controls.Add(Me.PictureBox4)
        Me.ArajanlatCaption.Controls.Add(Me.Label4)
        Me.ArajanlatCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ArajanlatCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.ArajanlatCaption.Location = New System.Drawing.Point(0, 0)
        Me.ArajanlatCaption.Name = "ArajanlatCaption"
        Me.ArajanlatCaption.Padding = New System.Windows.Forms.Padding(1)
        Me.ArajanlatCaption.Size = New System.Drawing.Size(200, 36)
        Me.ArajanlatCaption.TabIndex = 0
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label4.Location = New System.Drawing.Point(45, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Vágásoptimalizálás"
        '
        'ErtekesitesPanel
        '
        Me.ErtekesitesPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ErtekesitesPanel.Controls.Add(Me.SplitContainer1)
        Me.ErtekesitesPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErtekesitesPanel.Location = New System.Drawing.Point(0, 0)
        Me.ErtekesitesPanel.Name = "ErtekesitesPanel"
        Me.ErtekesitesPanel.Size = New System.Drawing.Size(200, 102)
        Me.ErtekesitesPanel.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox6)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TanacsadasCaption)
        Me.SplitContainer1.Size = New System.Drawing.Size(200, 102)
        Me.SplitContainer1.SplitterDistance = 62
        Me.SplitContainer1.TabIndex = 0
        '
        'PictureBox6
        '
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox6.Image = My.Resources.Resources.solvalor_logo
        Me.PictureBox6.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(200, 62)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'TanacsadasCaption
        '
        Me.TanacsadasCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TanacsadasCaption.Controls.Add(Me.PictureBox1)
        Me.TanacsadasCaption.Controls.Add(Me.Label1)
        Me.TanacsadasCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TanacsadasCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TanacsadasCaption.Location = New System.Drawing.Point(0, 0)
        Me.TanacsadasCaption.Name = "TanacsadasCaption"
        Me.TanacsadasCaption.Padding = New System.Windows.Forms.Padding(1)
        Me.TanacsadasCaption.Size = New System.Drawing.Size(200, 36)
        Me.TanacsadasCaption.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(43, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tanácsadás"
        '
        'Fokepernyo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 579)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "Fokepernyo"
        Me.Text = "SolvaLor 0.4b"
        Me.Panel3.ResumeLayout(False)
        CType(Me.toltes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.BeallitasokCaption.ResumeLayout(False)
        Me.BeallitasokCaption.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.VagasCaption.ResumeLayout(False)
        Me.VagasCaption.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WebshopPanel.ResumeLayout(False)
        Me.MegrendelesCaption.ResumeLayout(False)
        Me.MegrendelesCaption.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GyartasPanel.ResumeLayout(False)
        Me.ArajanlatCaption.ResumeLayout(False)
        Me.ArajanlatCaption.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ErtekesitesPanel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TanacsadasCaption.ResumeLayout(False)
        Me.TanacsadasCaption.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BeallitasokCaption As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents VagasCaption As System.Windows.Forms.Panel
    Friend WithEvents WebshopPanel As System.Windows.Forms.Panel
    Friend WithEvents MegrendelesCaption As System.Windows.Forms.Panel
    Friend WithEvents GyartasPanel As System.Windows.Forms.Panel
    Friend WithEvents ArajanlatCaption As System.Windows.Forms.Panel
    Friend WithEvents ErtekesitesPanel As System.Windows.Forms.Panel
    Friend WithEvents TanacsadasCaption As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents toltes As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
