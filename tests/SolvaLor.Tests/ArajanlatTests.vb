Imports SolvaLor

''' <summary>
''' The quote screen.
''' </summary>
Public Class ArajanlatTests

    ''' <summary>
    ''' Clicks Label3, the Árajánlat entry of the side menu, on a newly started main window. It then
    ''' takes the quote form from My.Forms, which is the default instance that the click opened. The
    ''' first tab, which holds the price list and the cost fields, is selected before anything is
    ''' done on it.
    ''' </summary>
    Private Function Megnyit() As arajanlat
        Kattint(Indit().Label3)
        Dim ablak = SolvaLor.My.MyProject.Forms.arajanlat
        ablak.TabControl1.SelectedTab = ablak.TabPage1
        Return ablak
    End Function

    Private Sub Hozzaad(ByVal ablak As arajanlat, ByVal nev As String)
        ' Makes the price-list row whose column 1 holds the given name the current cell, so the
        ' add button takes that film. First throws when no row has the name, which stops the test
        ' instead of adding some other film.
        ablak.FoliaarakD.CurrentCell = ablak.FoliaarakD.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(1).Value.ToString() = nev).Cells(1)
        ' The add button takes the film of the current row into the quote's grid of chosen films.
        ablak.HozzaadG.PerformClick()
    End Sub

    ''' <summary>
    ''' Name, net, gross, fitted net, per m² net, fitted gross and per m² gross of each chosen film.
    ''' </summary>
    Private Function Arak(ByVal ablak As arajanlat) As String()
        ' Skips the grid's empty new row and joins columns 0 and 2 to 7 with spaces, leaving
        ' column 1 out. A film then reads like "Bronz 35 20000 25400 25000 2500 31750 3175".
        Return ablak.FoliarakideigD.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(
            Function(r) String.Join(" ", {0, 2, 3, 4, 5, 6, 7}.Select(Function(i) r.Cells(i).Value.ToString()))).ToArray()
    End Function

    ''' <summary>
    ''' 10 m², 27 % VAT, 3000 Ft removal (labour) and 2000 Ft travel (other): 5000 Ft of costs.
    ''' </summary>
    Private Sub Kitolt(ByVal ablak As arajanlat)
        ' Ten square metres make each per-m² column one tenth of its total, and 27 % VAT turns
        ' 20000 into 20000 × 1.27 = 25400.
        ablak.OsszesfeluletT.Text = "10"
        ablak.AfaT.Text = "27"
        ablak.EltavolitasT.Text = "3000"
        ablak.KiszallasT.Text = "2000"
    End Sub

    <Fact>
    Public Sub Open_FillsPriceListCustomersProjectsAndHeader()
        Futtat(Sub()
                   Alaphelyzet()
                   ' A leftover chosen film and an older project are stored first. Opening the
                   ' screen must then list the project after the blank first entry and empty
                   ' folia_kivalasztott_t.
                   Vegrehajt("insert into folia_kivalasztott_t(foliaid) values(1);")
                   Vegrehajt("insert into mentes(nev) values('Régi projekt');")
                   Dim ablak = Megnyit()
                   Assert.Equal("Biztonsági 100", ablak.FoliaarakD.Rows(0).Cells(1).Value)
                   Assert.Equal({"", "Régi projekt"}, ablak.ProjektC.Items.Cast(Of String)())
                   Assert.Equal({""}, ablak.UgyfelC.Items.Cast(Of String)())
                   ' The company name is the CegNev value that Alaphelyzet writes into the fresh
                   ' settings file.
                   Assert.Equal("Fólia Kft.", ablak.CegnevL.Text)
                   Assert.Empty(Lekerdez("select id from folia_kivalasztott_t;"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PriceEditor_SavesThePriceAndTheListReloads()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ' Row 2 of the schema's price list is Semleges 70 at 7200, and the editor opens
                   ' on the current row.
                   ablak.FoliaarakD.CurrentCell = ablak.FoliaarakD.Rows(2).Cells(1)
                   ablak.ArakszergeszteseB.PerformClick()
                   ' The editor is looked up among the open forms as the only visible arszerk.
                   Dim szerkeszto = Application.OpenForms.OfType(Of arszerk)().Single(Function(f) f.Visible)
                   Assert.Equal({"Semleges 70", "7200"}, {szerkeszto.FoliaL.Text, szerkeszto.ArT.Text})
                   ' An emptied price is refused.
                   szerkeszto.ArT.Text = ""
                   Using figyelo As New Uzenetfigyelo()
                       szerkeszto.MentesG.PerformClick()
                       Assert.Equal({"Csak szám lehet!"}, figyelo.Szovegek)
                   End Using
                   ' The refused save must leave the stored price at 7200.
                   Assert.Equal({"7200"}, Lekerdez("select ar from foliak_arak where nev = 'Semleges 70';"))
                   szerkeszto.ArT.Text = "7900"
                   szerkeszto.MentesG.PerformClick()
                   Assert.Equal({"7900"}, Lekerdez("select ar from foliak_arak where nev = 'Semleges 70';"))
                   ' The quote's price list is filled again after the save, so column 2 shows 7900
                   ' without reopening the screen.
                   Assert.Equal("7900", ablak.FoliaarakD.Rows(2).Cells(2).Value.ToString())
               End Sub)
    End Sub

    <Fact>
    Public Sub NewQuote_PricesEachAddedFilmAndTheCostTotals()
        Futtat(Sub()
                   Alaphelyzet()
                   ' Sets price id 3 to 2000 Ft per m². This is Bronz 35, so 10 m² give 20000 net,
                   ' and id 3 is the id that the delete test later finds.
                   Vegrehajt("update foliak_arak set ar = '2000' where id = 3;")
                   Dim ablak = Megnyit()
                   Kitolt(ablak)
                   Hozzaad(ablak, "Bronz 35")
                   Hozzaad(ablak, "Spektrál 70")
                   ' Each film takes the whole 5000 of costs. Bronz 35: 20000 + 5000 = 25000
                   ' fitted net, 2500 per m², 25000 × 1.27 = 31750 gross. Spektrál 70: 125000 +
                   ' 5000 = 130000, 13000 per m², 165100 gross.
                   Assert.Equal({"Bronz 35 20000 25400 25000 2500 31750 3175",
                                 "Spektrál 70 125000 158750 130000 13000 165100 16510"}, Arak(ablak))
                   ' Labour is the 3000 of removal and other is the 2000 of travel, each shown
                   ' with its gross at 1.27: 3810 and 2540.
                   Assert.Equal({"3000 Ft", "3810 Ft", "2000 Ft", "2540 Ft"}, {ablak.NettoL.Text, ablak.BruttoL.Text, ablak.EgyebnettoL.Text, ablak.EgyebbruttoL.Text})
                   ' A changed cost field prices the chosen films again.
                   ablak.KiszallasT.Text = "7000"
                   ' Travel 7000 raises the costs to 10000: 20000 + 10000 = 30000 fitted net, 3000
                   ' per m², 38100 gross.
                   Assert.Equal("Bronz 35 20000 25400 30000 3000 38100 3810", Arak(ablak)(0))
                   Assert.Equal("7000 Ft", ablak.EgyebnettoL.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NumberFields_LoseTheirLettersAndEmptyBecomesZero()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ' Only digits are kept, so 12a5b0 becomes 1250, and x, left with no digits,
                   ' becomes 0.
                   ablak.EltavolitasT.Text = "12a5b0"
                   ablak.AfaT.Text = "x"
                   Assert.Equal({"1250", "0"}, {ablak.EltavolitasT.Text, ablak.AfaT.Text})
                   ' Minus, comma, slash and accented letters go too.
                   ablak.FeluletT.Text = "-"
                   ablak.RagasztasT.Text = "1,2/3é"
                   Assert.Equal({"0", "123"}, {ablak.FeluletT.Text, ablak.RagasztasT.Text})
                   ' With gluing back at 0 and VAT at 0, the labour net is expected to be the 1250
                   ' of removal alone, and the gross equals it.
                   ablak.RagasztasT.Text = "0"
                   Assert.Equal({"1250 Ft", "1250 Ft"}, {ablak.NettoL.Text, ablak.BruttoL.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_TakesTheSelectedFilmOffAndPricesTheRest()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("update foliak_arak set ar = '2000' where id = 3;")
                   Dim ablak = Megnyit()
                   Kitolt(ablak)
                   Hozzaad(ablak, "Spektrál 70")
                   Hozzaad(ablak, "Bronz 35")
                   ' Spektrál 70 was added first, so row 0 holds it. After the delete Bronz 35
                   ' keeps its earlier prices, and the chosen-films table keeps only id 3.
                   ablak.FoliarakideigD.CurrentCell = ablak.FoliarakideigD.Rows(0).Cells(0)
                   ablak.TorlesG.PerformClick()
                   Assert.Equal({"Bronz 35 20000 25400 25000 2500 31750 3175"}, Arak(ablak))
                   Assert.Equal({"3"}, Lekerdez("select foliaid from folia_kivalasztott_t;"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Customers_SavedNewChangedChosenAndDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage2
                   ablak.UgyfelC.Text = "Nagy Zrt."
                   ablak.TelefonT.Text = "+36 30 111 2222"
                   ablak.UgyfelmentesG.PerformClick()
                   ablak.TelefonT.Text = "+36 30 333 4444"
                   ' The second save under the same name must change the stored phone rather than
                   ' add a customer. Position 1 then shows the newer number, while position 0, the
                   ' blank entry, clears the field.
                   ablak.UgyfelmentesG.PerformClick()
                   ablak.UgyfelC.SelectedIndex = 0
                   Assert.Equal("", ablak.TelefonT.Text)
                   ablak.UgyfelC.SelectedIndex = 1
                   Assert.Equal("+36 30 333 4444", ablak.TelefonT.Text)
                   ' Deleting the chosen customer leaves only the blank entry and an empty
                   ' ugyfelek table.
                   ablak.UgyfeltorlesG.PerformClick()
                   Assert.Equal({""}, ablak.UgyfelC.Items.Cast(Of String)())
                   Assert.Empty(Lekerdez("select id from ugyfelek;"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Customers_RenamedOneKeepsItsNewName()
        Futtat(Sub()
                   Alaphelyzet()
                   ' The one stored customer takes position 1, after the blank entry, which is
                   ' where UgyfelAtnevezese renames it.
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
                   ' Three customers fill positions 1 to 3. The helper saves the project with the
                   ' third, deletes the first, and reloads the project, when the third customer
                   ' stands at position 2.
                   Vegrehajt("insert into ugyfelek(nev) values('Első Kft.'), ('Második Kft.'), ('Harmadik Kft.');")
                   Dim ablak = Megnyit()
                   Kitolt(ablak)
                   Hozzaad(ablak, "Bronz 35")
                   ablak.TabControl1.SelectedTab = ablak.TabPage2
                   ProjektUgyfeleAzElsoTorleseUtan(ablak.UgyfelC, ablak.UgyfeltorlesG, ablak.ProjektC, ablak.MentesG)
                   ' The film added before the save must come back when the project is loaded
                   ' again.
                   Assert.StartsWith("Bronz 35 ", Assert.Single(Arak(ablak)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Project_SavedWithFilms_ChangedLoadedAndDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("update foliak_arak set ar = '2000' where id = 3;")
                   Vegrehajt("insert into ugyfelek(nev) values('Kovács Bt.');")
                   Dim ablak = Megnyit()
                   Using figyelo As New Uzenetfigyelo()
                       Kitolt(ablak)
                       Hozzaad(ablak, "Bronz 35")
                       ablak.TabControl1.SelectedTab = ablak.TabPage2
                       ' Position 1 is Kovács Bt., the only stored customer.
                       ablak.UgyfelC.SelectedIndex = 1
                       ablak.EpuletT.Text = "Üzletház"
                       ablak.ProjektC.Text = "Üzletház ajánlat"
                       ablak.MentesG.PerformClick()
                       ' Saved once more with another film and a changed cost.
                       ablak.TabControl1.SelectedTab = ablak.TabPage1
                       Hozzaad(ablak, "Spektrál 70")
                       ablak.KiszallasT.Text = "7000"
                       ' Second save under the same project name, now with two films and 7000 of
                       ' travel.
                       ablak.MentesG.PerformClick()
                       Assert.Equal({"Mentés sikeres!", "Mentés sikeres!"}, figyelo.Szovegek)
                       Assert.Equal({"Üzletház ajánlat"}, Lekerdez("select nev from mentes;"))
                       ' One project row and two film rows remain, so the second save replaced the
                       ' first save's film rows; adding to them would have stored Bronz 35 twice.
                       Assert.Equal({"3", "5"}, Lekerdez("select folia_id from foliak_arak_mentes order by id;"))

                       ' Choosing the blank entry empties the screen: no films, area 0, no
                       ' customer and 0 Ft of other costs.
                       ablak.ProjektC.SelectedIndex = 0
                       Assert.Empty(Arak(ablak))
                       Assert.Equal({"0", "", "0 Ft"}, {ablak.OsszesfeluletT.Text, ablak.UgyfelC.Text, ablak.EgyebnettoL.Text})
                       ablak.ProjektC.SelectedIndex = 1
                       Assert.Equal({"10", "7000", "Üzletház", "Kovács Bt."}, {ablak.OsszesfeluletT.Text, ablak.KiszallasT.Text, ablak.EpuletT.Text, ablak.UgyfelC.Text})
                       ' The loaded costs are 3000 + 7000 = 10000, giving Bronz 35 a fitted net of
                       ' 30000 and Spektrál 70 125000 + 10000 = 135000, which is 171450 gross.
                       Assert.Equal({"Bronz 35 20000 25400 30000 3000 38100 3810",
                                     "Spektrál 70 125000 158750 135000 13500 171450 17145"}, Arak(ablak))
                       ' Changing a cost field after the load prices the films again.
                       ablak.EltavolitasT.Text = "0"
                       Assert.Equal("7000 Ft", ablak.EgyebnettoL.Text)
                       ' Removal 0 leaves 7000 of costs: 27000 fitted net, 2700 per m², 27000 ×
                       ' 1.27 = 34290 gross.
                       Assert.Equal("Bronz 35 20000 25400 27000 2700 34290 3429", Arak(ablak)(0))

                       ' Deleting the loaded project must remove both its mentes row and its film
                       ' rows. A save with an empty name is then refused.
                       ablak.ProjekttorleseB.PerformClick()
                       Assert.Equal({""}, ablak.ProjektC.Items.Cast(Of String)())
                       Assert.Empty(Lekerdez("select id from mentes union all select id from foliak_arak_mentes;"))
                       ablak.ProjektC.Text = ""
                       ablak.MentesG.PerformClick()
                       Assert.Equal("Projektnév nem lehet üres!", figyelo.Szovegek.Last())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintAndExport_GiveTheThreePageQuote()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   Kitolt(ablak)
                   Hozzaad(ablak, "Bronz 35")
                   ablak.ProjektC.Text = "Üzletház ajánlat"
                   Using figyelo As New Uzenetfigyelo()
                       ' Export and print each go through the cups-pdf queue, must give three
                       ' pages, and must open no message box.
                       Assert.Equal(3, Nyomtat(Sub() ablak.ExportalasB.PerformClick()))
                       Assert.Equal(3, Nyomtat(Sub() ablak.NyomtatasB.PerformClick()))
                       Assert.Empty(figyelo.Szovegek)
                   End Using
               End Sub)
    End Sub
End Class
