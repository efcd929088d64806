<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Beallitasok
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SzerverLokalT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AdatbazisLokalT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FelhasznaloLokalT = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.JelszoLokalT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SzerverTavoliT = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AdatbazisTavoliT = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.FelhasznaloTavoliT = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.JelszoTavoliT = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CegNevT = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CegIrszT = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CegVarosT = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CegUtcaT = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CegAdoszamT = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CegCegjegyzekszamT = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.KapcsolattartoT = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.EmailT = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TelefonszamT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.FaxT = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NyelvT = New System.Windows.Forms.TextBox()
        Me.MentesG = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lokális szerver:"
        '
        'SzerverLokalT
        '
        Me.SzerverLokalT.Location = New System.Drawing.Point(140, 12)
        Me.SzerverLokalT.Name = "SzerverLokalT"
        Me.SzerverLokalT.Size = New System.Drawing.Size(200, 20)
        Me.SzerverLokalT.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Lokális adatbázis:"
        '
        'AdatbazisLokalT
        '
        Me.AdatbazisLokalT.Location = New System.Drawing.Point(140, 38)
        Me.AdatbazisLokalT.Name = "AdatbazisLokalT"
        Me.AdatbazisLokalT.Size = New System.Drawing.Size(200, 20)
        Me.AdatbazisLokalT.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Lokális felhasználó:"
        '
        'FelhasznaloLokalT
        '
        Me.FelhasznaloLokalT.Location = New System.Drawing.Point(140, 64)
        Me.FelhasznaloLokalT.Name = "FelhasznaloLokalT"
        Me.FelhasznaloLokalT.Size = New System.Drawing.Size(200, 20)
        Me.FelhasznaloLokalT.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Lokális jelszó:"
        '
        'JelszoLokalT
        '
        Me.JelszoLokalT.Location = New System.Drawing.Point(140, 90)
        Me.JelszoLokalT.Name = "JelszoLokalT"
        Me.JelszoLokalT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.JelszoLokalT.Size = New System.Drawing.Size(200, 20)
        Me.JelszoLokalT.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Távoli szerver:"
        '
        'SzerverTavoliT
        '
        Me.SzerverTavoliT.Location = New System.Drawing.Point(140, 116)
        Me.SzerverTavoliT.Name = "SzerverTavoliT"
        Me.SzerverTavoliT.Size = New System.Drawing.Size(200, 20)
        Me.SzerverTavoliT.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Távoli adatbázis:"
        '
        'AdatbazisTavoliT
        '
        Me.AdatbazisTavoliT.Location = New System.Drawing.Point(140, 142)
        Me.AdatbazisTavoliT.Name = "AdatbazisTavoliT"
        Me.AdatbazisTavoliT.Size = New System.Drawing.Size(200, 20)
        Me.AdatbazisTavoliT.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 171)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Távoli felhasználó:"
        '
        'FelhasznaloTavoliT
        '
        Me.FelhasznaloTavoliT.Location = New System.Drawing.Point(140, 168)
        Me.FelhasznaloTavoliT.Name = "FelhasznaloTavoliT"
        Me.FelhasznaloTavoliT.Size = New System.Drawing.Size(200, 20)
        Me.FelhasznaloTavoliT.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 197)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Távoli jelszó:"
        '
        'JelszoTavoliT
        '
        Me.JelszoTavoliT.Location = New System.Drawing.Point(140, 194)
        Me.JelszoTavoliT.Name = "JelszoTavoliT"
        Me.JelszoTavoliT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.JelszoTavoliT.Size = New System.Drawing.Size(200, 20)
        Me.JelszoTavoliT.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 223)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Cégnév:"
        '
        'CegNevT
        '
        Me.CegNevT.Location = New System.Drawing.Point(140, 220)
        Me.CegNevT.Name = "CegNevT"
        Me.CegNevT.Size = New System.Drawing.Size(200, 20)
        Me.CegNevT.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 249)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Irányítószám:"
        '
        'CegIrszT
        '
        Me.CegIrszT.Location = New System.Drawing.Point(140, 246)
        Me.CegIrszT.Name = "CegIrszT"
        Me.CegIrszT.Size = New System.Drawing.Size(200, 20)
        Me.CegIrszT.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 275)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Város:"
        '
        'CegVarosT
        '
        Me.CegVarosT.Location = New System.Drawing.Point(140, 272)
        Me.CegVarosT.Name = "CegVarosT"
        Me.CegVarosT.Size = New System.Drawing.Size(200, 20)
        Me.CegVarosT.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 301)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Utca, házszám:"
        '
        'CegUtcaT
        '
        Me.CegUtcaT.Location = New System.Drawing.Point(140, 298)
        Me.CegUtcaT.Name = "CegUtcaT"
        Me.CegUtcaT.Size = New System.Drawing.Size(200, 20)
        Me.CegUtcaT.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 327)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Adószám:"
        '
        'CegAdoszamT
        '
        Me.CegAdoszamT.Location = New System.Drawing.Point(140, 324)
        Me.CegAdoszamT.Name = "CegAdoszamT"
        Me.CegAdoszamT.Size = New System.Drawing.Size(200, 20)
        Me.CegAdoszamT.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 353)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Cégjegyzékszám:"
        '
        'CegCegjegyzekszamT
        '
        Me.CegCegjegyzekszamT.Location = New System.Drawing.Point(140, 350)
        Me.CegCegjegyzekszamT.Name = "CegCegjegyzekszamT"
        Me.CegCegjegyzekszamT.Size = New System.Drawing.Size(200, 20)
        Me.CegCegjegyzekszamT.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 379)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Kapcsolattartó:"
        '
        'KapcsolattartoT
        '
        Me.KapcsolattartoT.Location = New System.Drawing.Point(140, 376)
        Me.KapcsolattartoT.Name = "KapcsolattartoT"
        Me.KapcsolattartoT.Size = New System.Drawing.Size(200, 20)
        Me.KapcsolattartoT.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 405)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "E-mail:"
        '
        'EmailT
        '
        Me.EmailT.Location = New System.Drawing.Point(140, 402)
        Me.EmailT.Name = "EmailT"
        Me.EmailT.Size = New System.Drawing.Size(200, 20)
        Me.EmailT.TabIndex = 31
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 431)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Telefonszám:"
        '
        'TelefonszamT
        '
        Me.TelefonszamT.Location = New System.Drawing.Point(140, 428)
        Me.TelefonszamT.Name = "TelefonszamT"
        Me.TelefonszamT.Size = New System.Drawing.Size(200, 20)
        Me.TelefonszamT.TabIndex = 33
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 457)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Fax:"
        '
        'FaxT
        '
        Me.FaxT.Location = New System.Drawing.Point(140, 454)
        Me.FaxT.Name = "FaxT"
        Me.FaxT.Size = New System.Drawing.Size(200, 20)
        Me.FaxT.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 483)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Nyelv:"
        '
        'NyelvT
        '
        Me.NyelvT.Location = New System.Drawing.Point(140, 480)
        Me.NyelvT.Name = "NyelvT"
        Me.NyelvT.Size = New System.Drawing.Size(200, 20)
        Me.NyelvT.TabIndex = 37
        '
        'MentesG
        '
        Me.MentesG.Location = New System.Drawing.Point(238, 510)
        Me.MentesG.Name = "MentesG"
        Me.MentesG.Size = New System.Drawing.Size(102, 25)
        Me.MentesG.TabIndex = 38
        Me.MentesG.Text = "Mentés"
        Me.MentesG.UseVisualStyleBackColor = True
        '
        'Beallitasok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 546)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SzerverLokalT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AdatbazisLokalT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FelhasznaloLokalT)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.JelszoLokalT)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SzerverTavoliT)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AdatbazisTavoliT)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.FelhasznaloTavoliT)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.JelszoTavoliT)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CegNevT)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CegIrszT)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CegVarosT)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CegUtcaT)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CegAdoszamT)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CegCegjegyzekszamT)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.KapcsolattartoT)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.EmailT)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TelefonszamT)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.FaxT)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.NyelvT)
        Me.Controls.Add(Me.MentesG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Beallitasok"
        Me.Text = "Beállítások"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SzerverLokalT As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AdatbazisLokalT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FelhasznaloLokalT As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents JelszoLokalT As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SzerverTavoliT As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AdatbazisTavoliT As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FelhasznaloTavoliT As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents JelszoTavoliT As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CegNevT As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CegIrszT As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CegVarosT As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CegUtcaT As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CegAdoszamT As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CegCegjegyzekszamT As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents KapcsolattartoT As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents EmailT As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TelefonszamT As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents FaxT As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NyelvT As System.Windows.Forms.TextBox
    Friend WithEvents MentesG As System.Windows.Forms.Button
End Class
