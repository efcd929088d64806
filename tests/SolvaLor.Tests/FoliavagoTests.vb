Imports System.Reflection
Imports SolvaLor

''' <summary>
''' The cutting screen.
''' </summary>
Public Class FoliavagoTests

    Private Function Megnyit() As Foliavago
        ' Label4 is the Vágásoptimalizálás entry of the side menu. The form is then taken as its
        ' My.Forms default instance.
        Kattint(Indit().Label4)
        Return SolvaLor.My.MyProject.Forms.Foliavago
    End Function

    ''' <summary>
    ''' Two 50x80 panes, three 30x40 and one 100x20 on a 150 wide roll with 2 of allowance.
    ''' </summary>
    Private Sub Meretek(ByVal ablak As Foliavago)
        ' The columns are width, height, count and note. Allowance 2 widens each side, giving the
        ' 52×82, 32×42 and 102×22 panes of the first packing case below.
        ablak.uvegmeretekD.Rows.Add("50", "80", "2", "nappali")
        ablak.uvegmeretekD.Rows.Add("30", "40", "3", "fürdő")
        ablak.uvegmeretekD.Rows.Add("100", "20", "1", "konyha")
        ablak.Tekercsszelesseg.Text = "150"
        ablak.rahagy.Text = "2"
    End Sub

    Private Function Racs(ByVal ablak As Foliavago) As String()
        ' Skips the new row and joins all four cells of each row, so a pane reads "50 80 2
        ' nappali".
        Return ablak.uvegmeretekD.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(
            Function(r) String.Join(" ", {0, 1, 2, 3}.Select(Function(i) r.Cells(i).Value.ToString()))).ToArray()
    End Function

    <Fact>
    Public Sub Stripes_DrawThePlanWithLengthAreaAndPaneCount()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   Meretek(ablak)
                   ' First stripe: 52 + 52 + 32 = 136 of 150, since one more 32 would make 168.
                   ' Second stripe: 32 + 32, since 102 more would pass 150. The area 2·52·82 +
                   ' 3·32·42 + 102·22 = 14804 is the panes' own area, not 150 × 146.
                   ablak.btnFillByStripes.PerformClick()
                   ' Stripes of 82 (52, 52, 32 wide), 42 (32, 32) and 22 (102): 146 long.
                   Assert.Equal({"146", "14804", "6"}, {ablak.osszesfoliahossz.Text, ablak.osszesfoliaterulet.Text, ablak.uvegekszama.Text})
                   ' The plan is drawn at 20 pixels per cm: 150 × 20 + 5 = 3005 wide and (146 +
                   ' 1.5) × 20 = 2950 high.
                   Assert.Equal(New Size(150 * 20 + 5, CInt((146 + 1.5) * 20)), ablak.picResult.Image.Size)
                   ' The grid's line at 100 cm runs below the last stripe, and the panel scrolls to the plan's corner.
                   Dim kep As Bitmap = ablak.picResult.Image
                   ' At 20 px per cm the 100 cm line lies near x 2000. The pixels x 1998 to 2001
                   ' are read at y 2945, lower than the last stripe's end at 146 × 20 = 2920, and
                   ' one of them must be white.
                   Assert.Contains(Color.White.ToArgb(), Enumerable.Range(1998, 4).Select(Function(x) kep.GetPixel(x, kep.Height - 5).ToArgb()))
                   ' The picture's bounds must lie inside Panel2's display rectangle once the
                   ' panel has scrolled.
                   Assert.True(ablak.SplitContainer1.Panel2.DisplayRectangle.Contains(ablak.picResult.Bounds))
               End Sub)
    End Sub

    <Fact>
    Public Sub Project_SavedWithSizes_ChangedLoadedAndDeleted()
        Futtat(Sub()
                   Alaphelyzet()
                   Vegrehajt("insert into mentes(nev) values('Régi projekt');")
                   Dim ablak = Megnyit()
                   Using figyelo As New Uzenetfigyelo()
                       Meretek(ablak)
                       ablak.ProjektC.Text = "Lakás"
                       ablak.MentesG.PerformClick()
                       Assert.Equal({"Régi projekt", "Lakás"}, Lekerdez("select nev from mentes order by id;"))
                       ' Konyha's count changes to 4 before a second save under the same name.
                       ablak.uvegmeretekD.Rows(2).Cells(2).Value = "4"
                       ablak.MentesG.PerformClick()
                       Assert.Equal({"Mentés sikeres!", "Mentés sikeres!"}, figyelo.Szovegek)
                       ' Three size rows after two saves show that the second save replaced the
                       ' rows, now with 4 for konyha.
                       Assert.Equal({"50 80 2 nappali", "30 40 3 fürdő", "100 20 4 konyha"},
                                    Lekerdez("select concat_ws(' ', szelesseg, hosszusag, darabszam, info) from mentes_optimizalas order by id;"))
                       ' A size that is no number is refused, and the saved sizes stay.
                       ablak.uvegmeretekD.Rows(0).Cells(0).Value = "5O"
                       ' "5O" ends in the letter O, so it is no number. The save is refused and
                       ' the three stored rows stay.
                       ablak.MentesG.PerformClick()
                       Assert.Equal("Csak szám lehet!", figyelo.Szovegek.Last())
                       Assert.Equal(3, Lekerdez("select id from mentes_optimizalas;").Count)

                       ' Index 1 is Régi projekt, which has no sizes, so the grid empties; index 2
                       ' loads Lakás.
                       ablak.ProjektC.SelectedIndex = 1
                       Assert.Empty(Racs(ablak))
                       ablak.ProjektC.SelectedIndex = 2
                       Assert.Equal({"50 80 2 nappali", "30 40 3 fürdő", "100 20 4 konyha"}, Racs(ablak))
                       ablak.btnFillByStripes.PerformClick()
                       ' 2 + 3 + 4 = 9 panes.
                       Assert.Equal("9", ablak.uvegekszama.Text)

                       ' Deleting Lakás leaves only the blank entry and Régi projekt.
                       ablak.ProjekttorleseB.PerformClick()
                       Assert.Equal({"", "Régi projekt"}, ablak.ProjektC.Items.Cast(Of String)())
                       Assert.Equal({"Régi projekt"}, Lekerdez("select nev from mentes;"))
                       ablak.ProjektC.Text = ""
                       ablak.MentesG.PerformClick()
                       Assert.Equal("Projektnév nem lehet üres!", figyelo.Szovegek.Last())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Project_PaneWithoutNoteIsSavedNewAndChanged()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   ablak.uvegmeretekD.Rows.Add("70", "100", "2", "nappali")
                   ' This pane is given no note.
                   ablak.uvegmeretekD.Rows.Add("40", "55", "3")
                   ablak.ProjektC.Text = "Nagy iroda"
                   Using figyelo As New Uzenetfigyelo()
                       ablak.MentesG.PerformClick()
                       ' Choosing the blank entry and then the project reloads it, so the next
                       ' pane goes into the loaded grid.
                       ablak.ProjektC.SelectedIndex = 0
                       ablak.ProjektC.SelectedIndex = 1
                       ' A pane added to a loaded project goes into the grid's own rows, as a user's does.
                       ablak.uvegmeretekD.Rows.Add("12", "28", "4")
                       ablak.MentesG.PerformClick()
                       Assert.Equal({"Mentés sikeres!", "Mentés sikeres!"}, figyelo.Szovegek)
                   End Using
                   ablak.ProjektC.SelectedIndex = 0
                   ablak.ProjektC.SelectedIndex = 1
                   ' Notes left out come back empty, which gives the trailing spaces.
                   Assert.Equal({"70 100 2 nappali", "40 55 3 ", "12 28 4 "}, Racs(ablak))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintAndExport_GiveThePlanOnOnePage()
        Futtat(Sub()
                   Alaphelyzet()
                   Dim ablak = Megnyit()
                   Meretek(ablak)
                   ablak.btnFillByStripes.PerformClick()
                   Using figyelo As New Uzenetfigyelo()
                       ' The cutting plan fits on one page in both the export and the print.
                       Assert.Equal(1, Nyomtat(Sub() ablak.ExportalasB.PerformClick()))
                       Assert.Equal(1, Nyomtat(Sub() ablak.NyomtatasB.PerformClick()))
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' The packing on several sets of sizes: every pane placed, none past the roll's width (unless
    ''' wider than the roll, then alone at the left), no two overlapping, and each stripe starting at
    ''' the left edge and exactly as high as its tallest pane.
    ''' </summary>
    <Theory>
    <InlineData(150, "52x82 52x82 32x42 32x42 32x42 102x22")>
    <InlineData(35, "10x10 10x10 10x10 10x10 10x10 10x10 10x10 10x10 10x10 10x10 10x10 10x10 10x10")>
    <InlineData(100, "120x30 40x50 60x10 100x100 1x1 99x5")>
    <InlineData(200, "17x93 45x12 88x61 23x23 150x40 61x77 9x140 77x8 130x19 54x54 33x66 101x3")>
    Public Sub Packing_KeepsEveryPaneInStripesWithoutOverlap(ByVal szelesseg As Integer, ByVal meretek As String)
        ' Each WxH becomes a rectangle at the origin; the packing only sets positions.
        Dim tablak = meretek.Split(" "c).Select(Function(m) New Rectangle(0, 0, CInt(m.Split("x"c)(0)), CInt(m.Split("x"c)(1)))).ToArray()
        Dim eredeti = tablak.Select(Function(t) t.Size).ToArray()
        Dim ablak As New Foliavago()
        ' The private packing method is reached by reflection. The Rectangle array is passed as
        ' the same object, so the positions it writes show in tablak.
        GetType(Foliavago).GetMethod("AlgFillByStripes", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ablak, {szelesseg, tablak})
        ' Sizes must come back unchanged: nothing is rotated or resized.
        Assert.Equal(eredeti, tablak.Select(Function(t) t.Size))
        For i = 0 To tablak.Length - 1
            Assert.True(tablak(i).X >= 0 AndAlso tablak(i).Y >= 0)
            ' A pane wider than the roll, like 120 on the 100 roll, passes only at X 0.
            Assert.True(tablak(i).Right <= szelesseg OrElse tablak(i).X = 0)
            For j = i + 1 To tablak.Length - 1
                Assert.False(tablak(i).IntersectsWith(tablak(j)))
            Next
        Next
        ' Panes of one stripe share their Y, so grouping by Y gives the stripes from top to
        ' bottom.
        Dim csikok = tablak.GroupBy(Function(t) t.Y).OrderBy(Function(g) g.Key).ToArray()
        For k = 0 To csikok.Length - 1
            Assert.Equal(0, csikok(k).Min(Function(t) t.X))
            ' A stripe ends where the next one begins, and the last one ends at the lowest pane's
            ' bottom.
            Dim kovetkezo As Integer = If(k < csikok.Length - 1, csikok(k + 1).Key, tablak.Max(Function(t) t.Bottom))
            ' With the 35 roll of 10×10 panes, for instance, every stripe must be exactly 10 high,
            ' with no gap before the next.
            Assert.Equal(csikok(k).Max(Function(t) t.Height), kovetkezo - csikok(k).Key)
        Next
    End Sub
End Class
