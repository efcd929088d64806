Imports SolvaLor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The start, the logins and the settings window.
''' </summary>
Public Class FokepernyoTests

    <Fact>
    Public Sub Start_OpensMainWindowWithSideMenuAndBothLogins()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim foablak = Indit()
                   Assert.True(foablak.Visible)
                   Assert.True(foablak.IsMdiContainer)
                   ' The texts are compared trimmed, in the menu's order of Label1, 3, 4, 8 and 5.
                   Assert.Equal({"Tanácsadás", "Árajánlat", "Vágásoptimalizálás", "Megrendelés", "Beállítások"},
                                {foablak.Label1.Text.Trim(), foablak.Label3.Text.Trim(), foablak.Label4.Text.Trim(), foablak.Label8.Text.Trim(), foablak.Label5.Text.Trim()})
                   ' Alaphelyzet points both logins at the same local server. The local connection
                   ' must answer a ping and the remote one must be open.
                   Assert.True(osztalyok.LocalhostMysql.Ping())
                   Assert.Equal(ConnectionState.Open, osztalyok.TavoliMysql.State)
               End Sub)
    End Sub

    <Fact>
    Public Sub Close_SavesSizeAndStateThatTheNextStartRestores()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim foablak = Indit()
                   foablak.Size = New Size(900, 650)
                   foablak.Close()
                   Dim beallito As New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile)
                   ' Normal state is stored as 0, with the 900×650 size in formx and formy.
                   Assert.Equal({"900", "650", "0"}, {beallito.GetSetting("formx"), beallito.GetSetting("formy"), beallito.GetSetting("wstate")})
                   foablak = Indit()
                   Assert.Equal(New Size(900, 650), foablak.Size)
                   foablak.Close()
                   ' A maximized state fills the screen (the window manager does it).
                   beallito.SaveSetting("wstate", CInt(FormWindowState.Maximized))
                   foablak = Indit()
                   ' The window manager maximizes only after the window is shown, so messages are
                   ' handled for up to two seconds before the size is checked.
                   Varakozik(Function() foablak.Width > 900)
                   Assert.True(foablak.Width > 900 AndAlso foablak.Height > 650)
                   ' Closed minimized, it keeps the normal size and state.
                   foablak.WindowState = FormWindowState.Normal
                   foablak.Size = New Size(900, 650)
                   foablak.WindowState = FormWindowState.Minimized
                   ' DoEvents lets the minimize take effect first, so Close runs while the window
                   ' is minimized.
                   Application.DoEvents()
                   foablak.Close()
                   Assert.Equal({"900", "650", "0"}, {beallito.GetSetting("formx"), beallito.GetSetting("formy"), beallito.GetSetting("wstate")})
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsWindow_SavesKeysThatTheScreensRead()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim foablak = Indit()
                   Kattint(foablak.Label5)
                   Dim beallitasok = SolvaLor.My.MyProject.Forms.Beallitasok
                   ' The settings window opens as a child of the main window.
                   Assert.Same(foablak, beallitasok.MdiParent)
                   Assert.Equal("Fólia Kft.", beallitasok.CegNevT.Text)
                   beallitasok.CegNevT.Text = "Ablakfólia Bt."
                   Using figyelo As New Uzenetfigyelo()
                       beallitasok.MentesG.PerformClick()
                       Assert.Equal({"Mentés sikeres!"}, figyelo.Szovegek)
                   End Using
                   ' Tanácsadás is opened only after the save and shows the new name, so that
                   ' screen reads the setting when it opens.
                   Kattint(foablak.Label1)
                   Assert.Equal("Ablakfólia Bt.", SolvaLor.My.MyProject.Forms.tanacsadas.CegnevL.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FailingLogin_ShowsMessageAndSettingsWindow_ACorrectedOneWorksAtOnce()
        Futtat(Sub()
                   ' Only the local password is wrong; the remote login still gets the right one.
                   Alaphelyzet(jelszoLokal:="rossz")
                   Using figyelo As New Uzenetfigyelo()
                       Indit()
                       Assert.Equal({"HIBA: A lokális Mysql adatbázis nem elérhető!"}, figyelo.Szovegek)
                       Dim beallitasok = SolvaLor.My.MyProject.Forms.Beallitasok
                       Assert.True(beallitasok.Visible)
                       ' The corrected password is used without a restart: the ping after the save
                       ' must succeed.
                       beallitasok.JelszoLokalT.Text = Jelszo
                       beallitasok.MentesG.PerformClick()
                       Assert.Equal("Mentés sikeres!", figyelo.Szovegek.Last())
                   End Using
                   Assert.True(osztalyok.LocalhostMysql.Ping())
               End Sub)
    End Sub

    <Fact>
    Public Sub NoLocalServer_OpensSettingsWindowInsideMainWindowFirst()
        Futtat(Sub()
                   Alaphelyzet()
                   ' Runs after Alaphelyzet, so the empty server overrides the one it wrote.
                   Call New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile).SaveSetting("SzerverLokal", "")
                   Using figyelo As New Uzenetfigyelo()
                       Dim foablak = Indit()
                       Assert.Same(foablak, SolvaLor.My.MyProject.Forms.Beallitasok.MdiParent)
                       Assert.True(SolvaLor.My.MyProject.Forms.Beallitasok.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub WorkingLogin_HelpersWriteAndReadRows()
        Futtat(Sub()
                   Alaphelyzet()
                   ' Logs in directly, without the main window, so the helpers below use this
                   ' connection.
                   osztalyok.Localhost(Szerver, Adatbazis, Felhasznalo, Jelszo)
                   osztalyok.MysqlUtasit("insert into ugyfelek(nev) values('Első');")
                   osztalyok.MysqlUtasit("insert into ugyfelek(nev) values('Második');")
                   Dim lista As New ComboBox()
                   lista.Items.Add("régi")
                   ' ComboboxToltC keeps the existing item "régi" and appends the rows, while
                   ' ComboboxTolt below replaces all items with the query's rows.
                   osztalyok.ComboboxToltC("select * from ugyfelek order by id;", lista, "nev")
                   Assert.Equal({"régi", "Első", "Második"}, lista.Items.Cast(Of String)())
                   osztalyok.ComboboxTolt("select * from ugyfelek order by id desc;", lista, "nev")
                   Assert.Equal({"Második", "Első"}, lista.Items.Cast(Of String)())
                   Dim racs As New DataGridView()
                   osztalyok.MysqlDGV("select nev from ugyfelek order by id;", racs)
                   ' MysqlDGV binds a DataTable, and row 1 of the ascending query is the second
                   ' insert.
                   Assert.Equal("Második", CType(racs.DataSource, DataTable).Rows(1)(0))
               End Sub)
    End Sub
End Class
