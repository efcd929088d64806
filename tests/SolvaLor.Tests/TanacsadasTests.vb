Imports SolvaLor

''' <summary>
''' The consulting screen.
''' </summary>
Public Class TanacsadasTests

    ''' <summary>
    ''' With kepevel the screen is opened through the picture box instead of the label, since both
    ''' open the consulting screen.
    ''' </summary>
    Private Function Megnyit(Optional ByVal kepevel As Boolean = False) As tanacsadas
        Dim foablak = Indit()
        ' The picture box is cast to Control so that the two branches of If have a common type,
        ' because PictureBox and Label do not convert to each other.
        Kattint(If(kepevel, CType(foablak.PictureBox1, Control), foablak.Label1))
        Return SolvaLor.My.MyProject.Forms.tanacsadas
    End Function

    Private Function Nevek(ByVal racs As DataGridView) As String()
        ' The grid's placeholder row for new entries is skipped so that only real films are
        ' returned, read from the folia_neve column.
        Return racs.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("folia_neve").Value.ToString()).ToArray()
    End Function

    Private Sub Kivalaszt(ByVal ablak As tanacsadas, ByVal nev As String)
        ' Setting CurrentCell to column 2 of the matching row selects that film for the add and
        ' double-click handlers. First throws if no film has that name.
        ablak.FoliakD.CurrentCell = ablak.FoliakD.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("folia_neve").Value.ToString() = nev).Cells(2)
    End Sub

    <Fact>
    Public Sub Open_FillsListsHeaderAndRankedFilms()
        Futtat(Sub()
                   Alaphelyzet()
                   ' A leftover chosen film is put in first, so the assertion below proves that
                   ' opening the screen empties the chosen-film table.
                   Vegrehajt("insert into foliak_kivalasztott(foliaid) values(3);")
                   Vegrehajt("insert into ugyfelek(nev) values('Kovács Bt.');")
                   Dim ablak = Megnyit(kepevel:=True)
                   Assert.Equal({"Egyrétegű üveg", "Kétrétegű hőszigetelt üveg"}, ablak.UvegrendszerC.Items.Cast(Of String)())
                   Assert.Equal(4, ablak.FenyszuresC.Items.Count)
                   Assert.Equal({"", "Kovács Bt."}, ablak.UgyfelC.Items.Cast(Of String)())
                   Assert.Equal({""}, ablak.ProjektC.Items.Cast(Of String)())
                   Assert.Equal("Fólia Kft.", ablak.CegnevL.Text)
                   Assert.Equal("1111 Budapest Fő utca 1.", ablak.CimL.Text)
                   Assert.Empty(Lekerdez("select id from foliak_kivalasztott;"))
                   ' All seven films of glazing system 1; the safety film matches four of the five first entries.
                   Assert.Equal(7, Nevek(ablak.FoliakD).Length)
                   Assert.Equal("Biztonsági 100", Nevek(ablak.FoliakD)(0))
                   ' Opening through the picture hides the loading picture on the main screen.
                   Assert.False(SolvaLor.My.MyProject.Forms.Fokepernyo.toltes.Visible)
                   ' A second click on the picture, with the screen open, hides the loading picture too.
                   Kattint(SolvaLor.My.MyProject.Forms.Fokepernyo.PictureBox1)
                   Assert.False(SolvaLor.My.MyProject.Forms.Fokepernyo.toltes.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Criteria_RankFilmsOfTheGlazingSystemAndHighlightMatches()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ' Light filtering 3 and appearance 2 are the criteria that move the silver film
                   ' to the top.
                   ablak.FenyszuresC.SelectedIndex = 3
                   ablak.MegjelenesC.SelectedIndex = 2
                   ' Ezüst 20 matches light filtering, appearance and safety: three of five.
                   Assert.Equal("Ezüst 20", Nevek(ablak.FoliakD)(0))
                   ' The score is read from the working film table, where the ranking stores it.
                   Assert.Equal("3", Lekerdez("select pontszam from foliak_t where folia_neve = 'Ezüst 20';")(0))
                   Dim szinek As New Dictionary(Of String, Color)
                   ' Records the background colour that each column's cell gets while formatting,
                   ' keyed by the column name.
                   AddHandler ablak.FoliakD.CellFormatting, Sub(s, e) szinek(ablak.FoliakD.Columns(e.ColumnIndex).Name) = e.CellStyle.BackColor
                   For Each cella As DataGridViewCell In ablak.FoliakD.Rows(0).Cells
                       ' Reading FormattedValue raises CellFormatting for each cell in the first
                       ' row, which fills in the colour dictionary.
                       Dim ertek = cella.FormattedValue
                   Next
                   Dim zold = Color.FromArgb(219, 255, 228)
                   ' The matched criteria columns of the top film are painted with this green, and
                   ' a column without a match is not.
                   Assert.Equal({zold, zold, zold}, {szinek("nev1"), szinek("nev3"), szinek("nev5")})
                   Assert.NotEqual(zold, szinek("nev2"))
                   ablak.UvegrendszerC.SelectedIndex = 1
                   ' Glazing system 1 shows only its own four films. They are sorted here so the
                   ' set can be checked apart from the ranking.
                   Assert.Equal({"Biztonsági 175 HSZ", "Bronz 35 HSZ", "Ezüst 20 HSZ", "Spektrál 70 HSZ"}, Nevek(ablak.FoliakD).OrderBy(Function(n) n))
                   Assert.Equal("Ezüst 20 HSZ", Nevek(ablak.FoliakD)(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChosenFilms_AddedOnceUpToSixAndRemoved()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   Using figyelo As New Uzenetfigyelo()
                       Kivalaszt(ablak, "Bronz 35")
                       ablak.HozzaadG.PerformClick()
                       ' A second add of the same film is ignored, so the chosen grid holds it
                       ' only once.
                       ablak.HozzaadG.PerformClick()
                       Assert.Equal({"Bronz 35"}, ablak.KivalasztottfoliakD.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value.ToString()))
                       ' Once a film has been chosen, the glazing system can no longer be changed.
                       Assert.False(ablak.UvegrendszerC.Enabled)
                       For Each nev In {"Ezüst 20", "Ezüst 35 külső", "Semleges 70", "Spektrál 70", "Biztonsági 100"}
                           Kivalaszt(ablak, nev)
                           ' The protected OnCellDoubleClick is invoked through reflection, so the
                           ' double-click handler adds the current film just as the add button
                           ' does.
                           GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ablak.FoliakD, {New DataGridViewCellEventArgs(2, ablak.FoliakD.CurrentRow.Index)})
                       Next
                       ' Six films in all, counting the first one, are accepted without any
                       ' message.
                       Assert.Empty(figyelo.Szovegek)
                       Kivalaszt(ablak, "Matt fehér")
                       ablak.HozzaadG.PerformClick()
                       ' The seventh film is refused, with one message.
                       Assert.Equal({"Nem adható hozzá több fólia!"}, figyelo.Szovegek)
                   End Using
                   Assert.Equal(6, CInt(Lekerdez("select count(*) from foliak_kivalasztott;")(0)))
                   For i = 1 To 6
                       ' The first row is deleted each time, so six passes empty a grid of six.
                       ablak.KivalasztottfoliakD.CurrentCell = ablak.KivalasztottfoliakD.Rows(0).Cells(3)
                       ablak.TorlesG.PerformClick()
                   Next
                   Assert.Empty(Lekerdez("select id from foliak_kivalasztott;"))
                   ' With no chosen films left, the glazing system is enabled again.
                   Assert.True(ablak.UvegrendszerC.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Customers_SavedNewChangedChosenAndDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage2
                   ablak.UgyfelC.Text = "Kovács Bt."
                   ablak.CimT.Text = "Szeged, Fő tér 2."
                   ablak.EmailT.Text = "kovacs@example.hu"
                   ablak.UgyfelmentesG.PerformClick()
                   Assert.Equal({"", "Kovács Bt."}, ablak.UgyfelC.Items.Cast(Of String)())
                   ' After saving, the new customer is added to the list and selected.
                   Assert.Equal(1, ablak.UgyfelC.SelectedIndex)
                   ablak.CimT.Text = "Szeged, Kárász u. 3."
                   ' Saving again under the same name updates the address on the same customer.
                   ablak.UgyfelmentesG.PerformClick()
                   ablak.UgyfelC.SelectedIndex = 0
                   Assert.Equal("", ablak.CimT.Text)
                   ablak.UgyfelC.SelectedIndex = 1
                   ' The updated address comes back with the email from the first save, which the
                   ' second save did not change.
                   Assert.Equal({"Szeged, Kárász u. 3.", "kovacs@example.hu"}, {ablak.CimT.Text, ablak.EmailT.Text})
                   ablak.UgyfeltorlesG.PerformClick()
                   Assert.Equal({""}, ablak.UgyfelC.Items.Cast(Of String)())
                   Assert.Empty(Lekerdez("select id from ugyfelek;"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Customers_RenamedOneKeepsItsNewName()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("insert into ugyfelek(nev) values('Kovács Bt.');")
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage2
                   UgyfelAtnevezese(ablak.UgyfelC, ablak.TelefonT, ablak.UgyfelmentesG)
               End Sub)
    End Sub

    <Fact>
    Public Sub Project_KeepsItsCustomerAndFilmsWhenAnEarlierCustomerIsDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("insert into ugyfelek(nev) values('Első Kft.'), ('Második Kft.'), ('Harmadik Kft.');")
                   Dim ablak = Megnyit()
                   Kivalaszt(ablak, "Bronz 35")
                   ' A film is chosen before the shared scenario, so the last assertion can show
                   ' that the project's films survive the customer deletion.
                   ablak.HozzaadG.PerformClick()
                   ablak.TabControl1.SelectedTab = ablak.TabPage2
                   ProjektUgyfeleAzElsoTorleseUtan(ablak.UgyfelC, ablak.UgyfeltorlesG, ablak.ProjektC, ablak.MentesG)
                   Assert.Equal({"Bronz 35"}, ablak.KivalasztottfoliakD.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value.ToString()))
               End Sub)
    End Sub

    <Fact>
    Public Sub Surfaces_EnergyFromIrradiationTableWithWinterRowAndTotals()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage3
                   ablak.TajolasC.SelectedItem = "S"
                   ablak.DolesszogC.SelectedItem = "90"
                   ablak.FeluletT.Text = "10"
                   ablak.HozzaadEnergiaG.PerformClick()
                   ablak.TajolasC.SelectedItem = "E"
                   ablak.DolesszogC.SelectedItem = "30"
                   ablak.FeluletT.Text = "5"
                   ablak.HozzaadEnergiaG.PerformClick()
                   ' Summer S 90°: 560 kWh/m², winter 440; E 30°: 850 and 320.
                   Assert.Equal({"5600", "4250"}, Lekerdez("select energia from besugarzott_feluletek order by id;"))
                   ' The winter rows: 10 × 440 = 4400 and 5 × 320 = 1600.
                   Assert.Equal({"4400", "1600"}, Lekerdez("select energia from besugarzott_feluletek_teli order by id;"))
                   ' The totals add up the rows: area 10 + 5 = 15, summer 5600 + 4250 = 9850,
                   ' winter 4400 + 1600 = 6000.
                   Assert.Equal({"15", "9850", "6000"}, {ablak.teruletoL.Text, ablak.besugarzotto.Text, ablak.besugarzottotel.Text})
                   ablak.EnergiamennyisegD.CurrentCell = ablak.EnergiamennyisegD.Rows(0).Cells(1)
                   ablak.TorlesEnergiaG.PerformClick()
                   ' Deleting the first row takes its area and both of its energies out of the
                   ' totals.
                   Assert.Equal({"5", "4250", "1600"}, {ablak.teruletoL.Text, ablak.besugarzotto.Text, ablak.besugarzottotel.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Surfaces_PeriodPicksTheRowOfTheIrradiationTable()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage3
                   ablak.TajolasC.SelectedItem = "SW"
                   ablak.DolesszogC.SelectedItem = "45"
                   ablak.FeluletT.Text = "2"
                   ' Yearly (1): 1330 kWh/m²; mixed yearly (2) reads the summer row: 890. Winter is always 440.
                   ablak.IdotartamC.SelectedIndex = 1
                   ablak.HozzaadEnergiaG.PerformClick()
                   ablak.TajolasC.SelectedItem = "NW"
                   ablak.IdotartamC.SelectedIndex = 2
                   ablak.HozzaadEnergiaG.PerformClick()
                   ' The first row is 2 m² × 1330 = 2660. The second row, 1320, means 660 per m²
                   ' for northwest at 45°.
                   Assert.Equal({"2660", "1320"}, Lekerdez("select energia from besugarzott_feluletek order by id;"))
                   ' The first winter row is 2 × 440 = 880, and the northwest row is 2 × 210 =
                   ' 420.
                   Assert.Equal({"880", "420"}, Lekerdez("select energia from besugarzott_feluletek_teli order by id;"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Surfaces_EmptyAreaAndRepeatedDirectionAreRefused()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage3
                   Using figyelo As New Uzenetfigyelo()
                       ablak.HozzaadEnergiaG.PerformClick()
                       ablak.FeluletT.Text = "3 m2"
                       ' Text that does not parse as a number is refused with the same message as
                       ' an empty area.
                       ablak.HozzaadEnergiaG.PerformClick()
                       ablak.FeluletT.Text = "3"
                       ablak.HozzaadEnergiaG.PerformClick()
                       ' A second add in the same direction is refused, which leaves a single
                       ' stored row.
                       ablak.HozzaadEnergiaG.PerformClick()
                       Assert.Equal({"Felület nem lehet üres!", "Felület nem lehet üres!", "Az adott irányban már szerepel adat!"}, figyelo.Szovegek)
                   End Using
                   Assert.Single(Lekerdez("select id from besugarzott_feluletek;"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Surfaces_DecimalAreaGivesItsEnergyAndComesBackFromTheProject()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage3
                   ablak.TajolasC.SelectedItem = "S"
                   ablak.DolesszogC.SelectedItem = "0"
                   ablak.IdotartamC.SelectedIndex = 1
                   ablak.FeluletT.Text = "2.5"
                   ablak.HozzaadEnergiaG.PerformClick()
                   ' Yearly S 0°: 1250 kWh/m², winter 350.
                   Assert.Equal({"2.5", "3125", "875"}, {ablak.teruletoL.Text, ablak.besugarzotto.Text, ablak.besugarzottotel.Text})
                   ablak.ProjektC.Text = "Terasz"
                   Using figyelo As New Uzenetfigyelo()
                       ' The save runs inside a message watcher, so the success message does not
                       ' stop the test.
                       ablak.MentesG.PerformClick()
                   End Using
                   ablak.ProjektC.SelectedIndex = 0
                   ' Going to the blank entry and back reloads the project, which must bring back
                   ' the decimal area and both energies.
                   ablak.ProjektC.SelectedIndex = 1
                   Assert.Equal({"2.5", "3125", "875"}, {ablak.teruletoL.Text, ablak.besugarzotto.Text, ablak.besugarzottotel.Text})
                   ' The winter total keeps the half of 0.25 × 350.
                   ablak.TajolasC.SelectedItem = "E"
                   ablak.FeluletT.Text = "0.25"
                   ablak.HozzaadEnergiaG.PerformClick()
                   ' 0.25 × 1250 = 312.5 adds 312 to the summer total (3437), while the winter
                   ' total adds the full 87.5 (962.5).
                   Assert.Equal({"2.75", "3437", "962.5"}, {ablak.teruletoL.Text, ablak.besugarzotto.Text, ablak.besugarzottotel.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Project_SavedWithFilmsAndSurfaces_ChangedLoadedAndDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   Using figyelo As New Uzenetfigyelo()
                       ablak.FenyszuresC.SelectedIndex = 3
                       For Each nev In {"Ezüst 20", "Bronz 35"}
                           Kivalaszt(ablak, nev)
                           ablak.HozzaadG.PerformClick()
                       Next
                       ablak.TabControl1.SelectedTab = ablak.TabPage2
                       ablak.EpuletT.Text = "Irodaház"
                       ablak.TabControl1.SelectedTab = ablak.TabPage3
                       ablak.TajolasC.SelectedItem = "S"
                       ablak.DolesszogC.SelectedItem = "90"
                       ablak.FeluletT.Text = "10"
                       ablak.HozzaadEnergiaG.PerformClick()
                       ablak.HutoenergiaT.Text = "35"
                       ablak.ProjektC.Text = "Irodaház 2026"
                       ablak.MentesG.PerformClick()
                       Assert.Equal({"Irodaház 2026"}, Lekerdez("select nev from mentes;"))
                       ' The chosen films are saved by film id in the order they were added.
                       Assert.Equal({"1", "3"}, Lekerdez("select foliaid from mentes_kivalasztott_foliak order by id;"))
                       ' The same project saved again takes the changes.
                       ablak.EpuletT.Text = "Irodaház B"
                       ablak.TajolasC.SelectedItem = "E"
                       ablak.DolesszogC.SelectedItem = "30"
                       ablak.FeluletT.Text = "5"
                       ablak.HozzaadEnergiaG.PerformClick()
                       ablak.MentesG.PerformClick()
                       ' The second save updates the same project, so there is still only one
                       ' project row, and both surfaces are saved with it.
                       Assert.Equal({"Irodaház 2026"}, Lekerdez("select nev from mentes;"))
                       Assert.Equal({"S", "E"}, Lekerdez("select tajolas from mentes_besugarzott_feluletek order by id;"))
                       Assert.Equal({"4400", "1600"}, Lekerdez("select energia from mentes_besugarzott_feluletek_teli order by id;"))
                       Assert.Equal({"Mentés sikeres!", "Mentés sikeres!"}, figyelo.Szovegek)

                       ablak.ProjektC.SelectedIndex = 0
                       ' The blank entry clears the building, the energy totals, the chosen films
                       ' and the working winter table.
                       Assert.Equal({"", "0", "0", "0"}, {ablak.EpuletT.Text, ablak.besugarzotto.Text, ablak.besugarzottotel.Text, ablak.KivalasztottfoliakD.RowCount.ToString()})
                       Assert.Empty(Lekerdez("select id from besugarzott_feluletek_teli;"))
                       ablak.ProjektC.SelectedIndex = 1
                       ' Loading restores the cooling energy and the light filtering choice along
                       ' with the building.
                       Assert.Equal({"Irodaház B", "35", "3"}, {ablak.EpuletT.Text, ablak.HutoenergiaT.Text, ablak.FenyszuresC.SelectedIndex.ToString()})
                       Assert.Equal({"Ezüst 20", "Bronz 35"}, ablak.KivalasztottfoliakD.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value.ToString()))
                       Assert.Equal({"15", "9850", "6000"}, {ablak.teruletoL.Text, ablak.besugarzotto.Text, ablak.besugarzottotel.Text})
                       ' The loaded project has films, so the glazing system is locked again.
                       Assert.False(ablak.UvegrendszerC.Enabled)

                       ablak.ProjekttorleseB.PerformClick()
                       Assert.Equal({""}, ablak.ProjektC.Items.Cast(Of String)())
                       ' Deleting the project removes its rows from all four project tables.
                       Assert.Empty(Lekerdez("select id from mentes union all select id from mentes_kivalasztott_foliak union all select id from mentes_besugarzott_feluletek union all select id from mentes_besugarzott_feluletek_teli;"))

                       ablak.ProjektC.Text = ""
                       ablak.MentesG.PerformClick()
                       Assert.Equal("Projektnév nem lehet üres!", figyelo.Szovegek.Last())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintAndExport_GiveTheFivePageOffer()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   Kivalaszt(ablak, "Spektrál 70")
                   ablak.HozzaadG.PerformClick()
                   ablak.TabControl1.SelectedTab = ablak.TabPage3
                   ablak.FeluletT.Text = "10"
                   ablak.HozzaadEnergiaG.PerformClick()
                   ablak.ProjektC.Text = "Irodaház 2026"
                   Using figyelo As New Uzenetfigyelo()
                       ' The offer comes out at five pages by both routes, with no message.
                       Assert.Equal(5, Nyomtat(Sub() ablak.ExportalasB.PerformClick()))
                       Assert.Equal(5, Nyomtat(Sub() ablak.NyomtatasB.PerformClick()))
                       Assert.Empty(figyelo.Szovegek)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Chart_ZeroValuesGiveNoBarAndNoError()
        Futtat(Sub()
                   ' The form is only created, not opened, because DrawBarGraph is called on it
                   ' directly.
                   Dim ablak As New tanacsadas()
                   ' The image is 195 pixels wide whether one value or all values are zero, so an
                   ' all-zero set gives no division error.
                   Assert.Equal(195, ablak.DrawBarGraph(New ArrayList({"A", "B"}), New ArrayList({50, 0})).Width)
                   Assert.Equal(195, ablak.DrawBarGraph(New ArrayList({"A", "B"}), New ArrayList({0, 0})).Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilmList_NameWithApostropheAndEmptyTable()
        Futtat(Sub()
                   Alaphelyzet()
                   ' The doubled quote in the SQL literal stores a single apostrophe in the film
                   ' name.
                   Vegrehajt("update foliak set folia_neve = 'Ezüst 20 ''Plus''' where id = 1;")
                   Using figyelo As New Uzenetfigyelo()
                       Dim ablak = Megnyit()
                       Assert.Contains("Ezüst 20 'Plus'", Nevek(ablak.FoliakD))
                       ' Once the film table is emptied, a new criteria choice has to give an
                       ' empty grid with no error message.
                       Vegrehajt("delete from foliak;")
                       ablak.FenyszuresC.SelectedIndex = 1
                       Assert.Empty(Nevek(ablak.FoliakD))
                       Assert.Empty(figyelo.Szovegek)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub NumberFields_RefuseOtherKeysWithMessage()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   Using figyelo As New Uzenetfigyelo()
                       For Each mezo In {ablak.HutoenergiaT, ablak.FelvettenergiaT, ablak.AramaraT}
                           ' A digit, a letter and backspace (character 8) are tried on each
                           ' number field.
                           For Each billentyu In {"7"c, "x"c, ChrW(8)}
                               Dim e As New KeyPressEventArgs(billentyu)
                               ' The protected OnKeyPress is invoked through reflection so that
                               ' the field's KeyPress handlers run on the event args.
                               GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(mezo, {e})
                               ' Only the letter is swallowed; the digit and backspace pass.
                               Assert.Equal(billentyu = "x"c, e.Handled)
                           Next
                       Next
                       ' One message per field, all from the letter.
                       Assert.Equal(Enumerable.Repeat("Csak szám lehet!", 3), figyelo.Szovegek)
                   End Using
               End Sub)
    End Sub
End Class
