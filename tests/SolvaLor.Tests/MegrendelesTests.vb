Imports SolvaLor

''' <summary>
''' The order screen.
''' </summary>
Public Class MegrendelesTests

    ''' <summary>
    ''' Opens the order screen the way a user would and hands the test the form it drives.
    ''' </summary>
    Private Function Megnyit() As megrendeles
        ' Clicking this label on the started main window is what opens the order screen, so every
        ' test goes through the real opening handler and its list filling.
        Kattint(Indit().Label8)
        ' The default form instance from My.Forms is returned, and every later step and assertion
        ' in a test works on it.
        Return SolvaLor.My.MyProject.Forms.megrendeles
    End Function

    ''' <summary>
    ''' Summarises the three instalment boxes as one string each: "+" or "-" for enabled or
    ''' disabled, then the text. For example, "+4000" is an enabled box holding 4000 and "-0" is a
    ''' disabled box holding 0.
    ''' </summary>
    Private Function Reszletek(ByVal ablak As megrendeles) As String()
        Return {ablak.Reszlet1T, ablak.Reszlet2T, ablak.Reszlet3T}.Select(Function(t) If(t.Enabled, "+", "-") & t.Text).ToArray()
    End Function

    <Fact>
    Public Sub Open_FillsFixedListsFilmsCustomersProjectsAndHeader()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("insert into ugyfelek(nev) values('Kovács Bt.');")
                   Dim ablak = Megnyit()
                   ' The four fixed drop-down lists are checked by their item counts only, in the
                   ' order reference, payment, mode and handover.
                   Assert.Equal({2, 3, 4, 2}, {ablak.HivatkozasC.Items.Count, ablak.KifizetesC.Items.Count, ablak.ModC.Items.Count, ablak.AtvetelC.Items.Count})
                   Assert.Equal(7, ablak.FoliaC.Items.Count)
                   ' The film list holds seven entries and starts with the first film selected.
                   Assert.Equal("Ezüst 20", ablak.FoliaC.Text)
                   ' The customer list always begins with a blank entry, followed by the customers
                   ' already in the database.
                   Assert.Equal({"", "Kovács Bt."}, ablak.UgyfelC.Items.Cast(Of String)())
                   Assert.Equal({""}, ablak.ProjektC.Items.Cast(Of String)())
                   Assert.Equal("Fólia Kft.", ablak.CegnevL.Text)
                   ' With no payment choice yet, all three instalment boxes are disabled and hold
                   ' 0.
                   Assert.Equal({"-0", "-0", "-0"}, Reszletek(ablak))
               End Sub)
    End Sub

    ''' <summary>
    ''' Gross is net plus VAT rounded to an Integer (halves to even); each instalment choice enables
    ''' its fields, and the last one is what the net leaves after the earlier ones.
    ''' </summary>
    <Fact>
    Public Sub Amounts_GrossAndInstalmentsFollowTheFields()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.NettoT.Text = "10000"
                   ablak.AfaT.Text = "27"
                   ' 10000 plus 27% gives 10000 × 1.27 = 12700.
                   Assert.Equal("12700", ablak.BruttoT.Text)
                   ablak.NettoT.Text = "50"
                   ablak.AfaT.Text = "5"
                   ' 50 plus 5% is 52.5, and the halfway value rounds to the even 52.
                   Assert.Equal("52", ablak.BruttoT.Text)
                   ablak.AfaT.Text = "öt"
                   ' A VAT field that does not parse as a number leaves the last gross value in
                   ' place.
                   Assert.Equal("52", ablak.BruttoT.Text)
                   ablak.NettoT.Text = "10000"
                   ablak.KifizetesC.SelectedIndex = 1
                   ' Payment choice 1 enables the first two boxes and leaves the third disabled.
                   Assert.Equal({"+0", "+0", "-0"}, Reszletek(ablak))
                   ablak.Reszlet1T.Text = "4000"
                   ' The second box is filled in as the remainder: 10000 − 4000 = 6000.
                   Assert.Equal({"+4000", "+6000", "-0"}, Reszletek(ablak))
                   ' A cleared box counts as 0.
                   ablak.Reszlet1T.Text = ""
                   ' The box itself stays empty, but the remainder becomes the whole net: 10000 −
                   ' 0.
                   Assert.Equal({"+", "+10000", "-0"}, Reszletek(ablak))
                   ablak.KifizetesC.SelectedIndex = 2
                   ablak.Reszlet1T.Text = "3000"
                   ablak.Reszlet2T.Text = "4000"
                   ' Choice 2 enables all three boxes, and the third becomes the remainder: 10000
                   ' − 3000 − 4000 = 3000.
                   Assert.Equal({"+3000", "+4000", "+3000"}, Reszletek(ablak))
                   ablak.KifizetesC.SelectedIndex = 0
                   ' Going back to choice 0 disables the boxes and resets each one to 0.
                   Assert.Equal({"-0", "-0", "-0"}, Reszletek(ablak))
               End Sub)
    End Sub

    <Fact>
    Public Sub Customers_SavedNewChangedChosenAndDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage2
                   ablak.UgyfelC.Text = "Szabó Kft."
                   ablak.AdoszamT.Text = "11111111-2-13"
                   ' Two saves under the same name with different tax numbers must update the one
                   ' customer and not add a second one, so index 1 below is that customer.
                   ablak.UgyfelmentesG.PerformClick()
                   ablak.AdoszamT.Text = "22222222-2-13"
                   ablak.UgyfelmentesG.PerformClick()
                   ablak.UgyfelC.SelectedIndex = 0
                   ' Selecting the blank entry clears the customer fields.
                   Assert.Equal("", ablak.AdoszamT.Text)
                   ablak.UgyfelC.SelectedIndex = 1
                   Assert.Equal("22222222-2-13", ablak.AdoszamT.Text)
                   ablak.UgyfeltorlesG.PerformClick()
                   ' Deleting removes the customer from both the list and the table, which leaves
                   ' only the blank entry.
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
                   ' A shared scenario does the renaming, so this screen only passes in its own
                   ' customer list, one of its detail fields and its save button.
                   UgyfelAtnevezese(ablak.UgyfelC, ablak.TelefonT, ablak.UgyfelmentesG)
               End Sub)
    End Sub

    <Fact>
    Public Sub Project_KeepsItsCustomerWhenAnEarlierCustomerIsDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("insert into ugyfelek(nev) values('Első Kft.'), ('Második Kft.'), ('Harmadik Kft.');")
                   Dim ablak = Megnyit()
                   ' Net and VAT are filled in so the project save in the shared scenario has
                   ' amounts to store with the order.
                   ablak.NettoT.Text = "10000"
                   ablak.AfaT.Text = "27"
                   ablak.TabControl1.SelectedTab = ablak.TabPage2
                   ProjektUgyfeleAzElsoTorleseUtan(ablak.UgyfelC, ablak.UgyfeltorlesG, ablak.ProjektC, ablak.MentesG)
               End Sub)
    End Sub

    <Fact>
    Public Sub Project_SavedWithItsOrder_ChangedLoadedAndDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("insert into megrendeles(netto) values('1');")
                   Vegrehajt("delete from megrendeles;")
                   ' The project row is inserted without an order, so the save below has to create
                   ' the order and link it to the project.
                   Vegrehajt("insert into mentes(nev, epulet) values('Tisza', 'Irodaház');")
                   Dim ablak = Megnyit()
                   ablak.TabControl1.SelectedTab = ablak.TabPage1
                   Using figyelo As New Uzenetfigyelo()
                       ' A project first saved on another screen gets its order here, which loads
                       ' back and is deleted with it.
                       ablak.ProjektC.SelectedIndex = 1
                       ablak.NettoT.Text = "40000"
                       ablak.MentesG.PerformClick()
                       ' The left join pairs each order with the project that points at it; a
                       ' single row means the save linked the existing project and did not make a
                       ' new one.
                       Assert.Equal({"Tisza 40000"}, Lekerdez("select concat(mentes.nev, ' ', megrendeles.netto) from megrendeles left join mentes on mentes.megrendelesid = megrendeles.megrendelesid;"))
                       ablak.ProjektC.SelectedIndex = 0
                       ' Moving to the blank entry and back forces the project to load again from
                       ' the database.
                       ablak.ProjektC.SelectedIndex = 1
                       Assert.Equal({"Irodaház", "40000"}, {ablak.EpuletT.Text, ablak.NettoT.Text})
                       ablak.ProjekttorleseB.PerformClick()
                       ' Deleting the project also removes its order, so the order table ends up
                       ' empty.
                       Assert.Empty(Lekerdez("select netto from megrendeles;"))
                       ' Earlier messages are cleared, so the three-message check below counts
                       ' only the saves in this block.
                       figyelo.Szovegek.Clear()
                       ' Creates a new project: from the blank entry, it types the name, sets the
                       ' net and 27% VAT, picks three instalments with the first two fixed, and
                       ' saves.
                       Dim elso = Sub(nev As String, netto As String)
                                      ablak.ProjektC.SelectedIndex = 0
                                      ablak.ProjektC.Text = nev
                                      ablak.NettoT.Text = netto
                                      ablak.AfaT.Text = "27"
                                      ablak.KifizetesC.SelectedIndex = 2
                                      ablak.Reszlet1T.Text = "1000"
                                      ablak.Reszlet2T.Text = "2000"
                                      ablak.MentesG.PerformClick()
                                  End Sub
                       elso("Iroda", "10000")
                       ' The third instalment is the remainder: 10000 − 1000 − 2000 = 7000.
                       Assert.Equal({"+1000", "+2000", "+7000"}, Reszletek(ablak))
                       elso("Raktár", "20000")
                       ' Each project points at its own order.
                       Assert.Equal({"Iroda 10000", "Raktár 20000"}, Lekerdez("select concat(mentes.nev, ' ', megrendeles.netto) from mentes join megrendeles on megrendeles.megrendelesid = mentes.megrendelesid order by mentes.id;"))
                       ' Saved again, the order of the same project changes.
                       ablak.FoliaC.SelectedIndex = 4
                       ablak.MegrendeloT.Text = "Nagy Péter"
                       ablak.KezdesD.Value = New Date(2027, 3, 1, 8, 0, 0)
                       ablak.MentesG.PerformClick()
                       ' Three success messages: two from the new projects and one from saving the
                       ' second project again.
                       Assert.Equal({"Mentés sikeres!", "Mentés sikeres!", "Mentés sikeres!"}, figyelo.Szovegek)
                       Assert.Equal({"0 10000", "4 20000"}, Lekerdez("select concat(foliaid, ' ', netto) from megrendeles order by megrendelesid;"))

                       ablak.ProjektC.SelectedIndex = 1
                       ' Loading the first project brings back its net and its film, and
                       ' recomputes the gross as 10000 × 1.27 = 12700. The text field it never had
                       ' stays empty.
                       Assert.Equal({"10000", "12700", "Ezüst 20", ""}, {ablak.NettoT.Text, ablak.BruttoT.Text, ablak.FoliaC.Text, ablak.MegrendeloT.Text})
                       Assert.Equal({"+1000", "+2000", "+7000"}, Reszletek(ablak))
                       ablak.ProjektC.SelectedIndex = 2
                       Assert.Equal({"20000", "Spektrál 70", "Nagy Péter"}, {ablak.NettoT.Text, ablak.FoliaC.Text, ablak.MegrendeloT.Text})
                       Assert.Equal(New Date(2027, 3, 1, 8, 0, 0), ablak.KezdesD.Value)
                       ' The loaded third instalment is 20000 − 1000 − 2000 = 17000.
                       Assert.Equal({"+1000", "+2000", "+17000"}, Reszletek(ablak))
                       ' After a load the gross and the instalments follow the fields again.
                       ablak.NettoT.Text = "30000"
                       ablak.Reszlet2T.Text = "5000"
                       ' After the load, a new net recomputes both values: 30000 × 1.27 = 38100,
                       ' and 30000 − 1000 − 5000 = 24000.
                       Assert.Equal({"38100", "24000"}, {ablak.BruttoT.Text, ablak.Reszlet3T.Text})

                       ' This deletes the project that is loaded at the moment (the second one)
                       ' together with its order.
                       ablak.ProjekttorleseB.PerformClick()
                       Assert.Equal({"", "Iroda"}, ablak.ProjektC.Items.Cast(Of String)())
                       Assert.Equal({"10000"}, Lekerdez("select netto from megrendeles;"))
                       ' Delete on the blank entry after a load leaves that project's order.
                       ablak.ProjektC.SelectedIndex = 1
                       ablak.ProjektC.SelectedIndex = 0
                       ablak.ProjekttorleseB.PerformClick()
                       Assert.Equal({"10000"}, Lekerdez("select netto from megrendeles;"))
                       ' A project saved with no net amount loads again.
                       ablak.ProjektC.Text = "Üres"
                       ablak.MentesG.PerformClick()
                       ablak.ProjektC.SelectedIndex = 0
                       ablak.ProjektC.SelectedIndex = 2
                       Assert.Equal({"Üres", ""}, {ablak.ProjektC.Text, ablak.NettoT.Text})
                       ablak.ProjektC.SelectedIndex = 0
                       ' The blank entry after the delete: the fields follow the payment choice again.
                       ablak.NettoT.Text = "500"
                       ablak.AfaT.Text = "10"
                       ablak.KifizetesC.SelectedIndex = 1
                       ablak.Reszlet1T.Text = "200"
                       ' On the blank entry the usual rules apply again: 500 × 1.10 = 550 and 500
                       ' − 200 = 300.
                       Assert.Equal({"550", "+200", "+300"}, {ablak.BruttoT.Text, Reszletek(ablak)(0), Reszletek(ablak)(1)})
                       ablak.ProjektC.Text = ""
                       ablak.MentesG.PerformClick()
                       ' Last() is used because the messages from earlier saves are still in the
                       ' collected list.
                       Assert.Equal("Projektnév nem lehet üres!", figyelo.Szovegek.Last())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintAndExport_GiveTheSixPageOrder()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.ProjektC.Text = "Iroda"
                   ablak.NettoT.Text = "125000"
                   ablak.AfaT.Text = "27"
                   Using figyelo As New Uzenetfigyelo()
                       ' Export and print both go through the same page count, and each must give
                       ' six pages without showing any message.
                       Assert.Equal(6, Nyomtat(Sub() ablak.ExportalasB.PerformClick()))
                       Assert.Equal(6, Nyomtat(Sub() ablak.NyomtatasB.PerformClick()))
                       Assert.Empty(figyelo.Szovegek)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' The net amount in Hungarian words on the printed order.
    ''' </summary>
    <Theory>
    <InlineData(0, "nulla")>
    <InlineData(13, "tizenhárom")>
    <InlineData(20, "húsz")>
    <InlineData(28, "huszonnyolc")>
    <InlineData(30, "harminc")>
    <InlineData(47, "negyvenhét")>
    <InlineData(100, "egyszáz")>
    <InlineData(999, "kilencszázkilencvenkilenc")>
    <InlineData(2021, "kettőezer-huszonegy")>
    <InlineData(1000000, "egymillió")>
    <InlineData(1000005, "egymillió-öt")>
    <InlineData(2500300, "kettőmillió-ötszázezer-háromszáz")>
    <InlineData(2147483647, "kettőmilliárd-egyszáznegyvenhétmillió-négyszáznyolcvanháromezer-hatszáznegyvenhét")>
    <InlineData(-15, "mínusz tizenöt")>
    Public Sub NumberToText_WritesTheAmountInWords(ByVal szam As Integer, ByVal szoveg As String)
        ' The cases cover the special words for zero, the teens and the round tens, a hyphen after
        ' the thousands group above 2000, empty groups skipped (1000005), Integer.MaxValue and the
        ' negative prefix.
        Assert.Equal(szoveg, osztalyok.NumberToText(szam))
    End Sub
End Class
