' Prints a six-page contractor agreement by drawing each page from the form's controls and fixed
' contract text onto the print Graphics. The PrintPage handler runs once per page and uses the
' field oldalszam as a countdown. A value of -1 starts a new job and is reset to 5. Each call
' draws the page for the current value and then decrements it. Values 5 down to 0 map to pages 1
' through 6, and the job ends after the page for 0, leaving oldalszam at -1 for the next print.
' Every page paints the same background image and a header carrying the print date, then places
' text at hard-coded coordinates. Headings and field values are often laid over blank lines that
' long paragraphs leave free.
Partial Public Class megrendeles
    Inherits System.Windows.Forms.Form

#Region "Print"

    ''' <summary>
    ''' Each call draws exactly one page, and the branch depends only on oldalszam, so any change to
    ''' that field between calls changes which page comes next.
    ''' </summary>
    Private Sub pd_PrintPage(sender As Object, ev As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        ' -1 is the value left after the last page, so treating it as the start restarts the
        ' countdown without a separate reset step before printing.
        If oldalszam = -1 Then
            oldalszam = 5
        End If

        ' Alignment places text horizontally inside each layout rectangle, and Near line alignment
        ' pins it to the rectangle's top. DrawString wraps text that is wider than its box and
        ' clips anything below the box's height.
        Dim rightAlign As New StringFormat()
        rightAlign.Alignment = StringAlignment.Far
        rightAlign.LineAlignment = StringAlignment.Near

        Dim leftAlign As New StringFormat()
        leftAlign.Alignment = StringAlignment.Near
        leftAlign.LineAlignment = StringAlignment.Near

        Dim centerAlign As New StringFormat()
        centerAlign.Alignment = StringAlignment.Center
        centerAlign.LineAlignment = StringAlignment.Near

        ' The printed page number is 6 minus oldalszam, so 5 gives "1 / 6" and 0 gives "6 / 6".
        ' The branches run in descending order of oldalszam, which is ascending page order.
        If oldalszam = 5 Then
            ' Each branch draws the background first so all later text lands on top of it. The
            ' image is stretched to 827 by 1170 from the origin whatever its own size.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            Dim pageAndDateFont As New Font("Calibri", 8, FontStyle.Regular)
            ' The width is 684 - 129 = 555, so the box spans x 194 to 749. The right-aligned
            ' header therefore ends at about the same right edge (x 750) as the full-width body
            ' boxes.
            Dim pageAndDateBounds As New Rectangle(194, 82, 684 - 129, 15)
            Dim mai_datum As Date = Now
            ' The header date is the moment of printing, with a four-digit year, month and day,
            ' each followed by a dot. It is separate from the contract date taken from DatumD on
            ' the last page.
            Dim mai_datum_szoveg As String = Format(mai_datum, "yyyy.MM.dd.")
            ' Only the "n / 6" part differs between the six copies of this header block, so a
            ' change to the header must be made in every branch.
            ev.Graphics.DrawString("Vállalkozói szerződés • " & mai_datum_szoveg & " • oldal: 1 / 6", pageAndDateFont, New SolidBrush(Color.Black), pageAndDateBounds, rightAlign)

            'megrendelo
            Dim megrendeloFONT As New Font("Calibri", 16, FontStyle.Bold)
            ' The title is the only text drawn in a colour other than black.
            ev.Graphics.DrawString("VÁLLALKOZÓI SZERZŐDÉS", megrendeloFONT, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 145, 335, 24), leftAlign)

            ev.Graphics.DrawString("amely egyrészről létrejött", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 175, 335, 24), leftAlign)

            ' Each party block has two columns: labels right-aligned in x 80 to 200 and values
            ' left-aligned from x 210, leaving a 10-unit gap. Most rows are 20 high for one 12 pt
            ' line. The name row is 40 high and the address row 60 so they can wrap, and the next
            ' row moves down by the same amount (215 + 40 = 255, 255 + 60 = 315).
            ev.Graphics.DrawString("Megrendelő:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 215, 120, 40), rightAlign)
            ev.Graphics.DrawString(UgyfelC.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 215, 210, 40), leftAlign)
            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 255, 120, 60), rightAlign)
            ev.Graphics.DrawString(CimT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 255, 210, 60), leftAlign)
            ev.Graphics.DrawString("Adószám:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 315, 120, 20), rightAlign)
            ev.Graphics.DrawString(AdoszamT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 315, 210, 20), leftAlign)
            ev.Graphics.DrawString("Cégjegyzék:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 335, 120, 20), rightAlign)
            ev.Graphics.DrawString(CegjegyzekT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 335, 210, 20), leftAlign)
            ev.Graphics.DrawString("Kapcsolat:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 375, 120, 20), rightAlign)
            ev.Graphics.DrawString(KapcsolatT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 375, 210, 20), leftAlign)
            ev.Graphics.DrawString("e-mail:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 395, 120, 20), rightAlign)
            ev.Graphics.DrawString(EmailT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 395, 210, 20), leftAlign)
            ev.Graphics.DrawString("telefon:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 415, 120, 20), rightAlign)
            ' This value box is 220 wide rather than the 210 used by the neighbouring rows.
            ev.Graphics.DrawString(TelefonT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 415, 220, 20), leftAlign)
            ev.Graphics.DrawString("fax:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 435, 120, 20), rightAlign)
            ev.Graphics.DrawString(FaxT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 435, 210, 20), leftAlign)
            ' 750 - 80 = 670 is the common full text width, so full-width lines run from x 80 to
            ' 750.
            ev.Graphics.DrawString("mint megrendelő (a továbbiakban mint Megrendelő)", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 475, 750 - 80, 20), leftAlign)


            'vallalkozo
            ev.Graphics.DrawString("Vállalkozó:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 515, 120, 40), rightAlign)
            ' The contractor block repeats the customer block shifted down by 300 (215 to 515, 435
            ' to 735, 475 to 775), so a layout change in one must be repeated in the other to keep
            ' them matched.
            ev.Graphics.DrawString(CegnevL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 515, 210, 40), leftAlign)
            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 555, 120, 60), rightAlign)
            ev.Graphics.DrawString(CimL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 555, 210, 60), leftAlign)
            ev.Graphics.DrawString("Adószám:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 615, 120, 20), rightAlign)
            ev.Graphics.DrawString(AdoszamL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 615, 210, 20), leftAlign)
            ev.Graphics.DrawString("Cégjegyzék:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 635, 120, 20), rightAlign)
            ev.Graphics.DrawString(CégjegyzékL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 635, 210, 20), leftAlign)
            ev.Graphics.DrawString("Kapcsolat:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 675, 120, 20), rightAlign)
            ev.Graphics.DrawString(KapcsolatL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 675, 210, 20), leftAlign)
            ev.Graphics.DrawString("e-mail:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 695, 120, 20), rightAlign)
            ev.Graphics.DrawString(EmailL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 695, 210, 20), leftAlign)
            ev.Graphics.DrawString("telefon:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 715, 120, 20), rightAlign)
            ev.Graphics.DrawString(TelefonL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 715, 210, 20), leftAlign)
            ev.Graphics.DrawString("fax:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 735, 120, 20), rightAlign)
            ev.Graphics.DrawString(FaxL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 735, 210, 20), leftAlign)
            ' A height of 44 - 4 = 40 gives this long sentence room to wrap onto a second line.
            ev.Graphics.DrawString("mint vállalkozó (a továbbiakban, mint Vállalkozó) között alulírott napon és helyen az alábbi feltételekkel. ", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 775, 750 - 80, 44 - 4), leftAlign)


            'targy
            ev.Graphics.DrawString("1. A szerződés tárgya ", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 835, 750 - 80, 70 - 50), leftAlign)
            ' 70 - 50 evaluates to 20, one line of 12 pt text. The same expression is used
            ' throughout as the standard single-line height.
            ev.Graphics.DrawString("Megrendelő megrendeli, Vállalkozó elvállalja ", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 875, 750 - 80, 70 - 50), leftAlign)

            ev.Graphics.DrawString("Épület:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 915, 120, 20), rightAlign)
            ' The building name and address boxes are 40 high for a two-line wrap while their
            ' labels are 20 high. The rows are 40 apart, and the closing phrase comes 50 lower at
            ' 1005.
            ev.Graphics.DrawString(EpuletT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 915, 210, 40), leftAlign)
            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 955, 120, 20), rightAlign)
            ev.Graphics.DrawString(EpuletCimT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(210, 955, 210, 40), leftAlign)
            ' The subject sentence continues at the top of page 2, which starts with the film type
            ' from FoliaC followed by a fixed quality phrase on a second line.
            ev.Graphics.DrawString("üvegeinek fóliázását", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 1005, 750 - 80, 70 - 50), leftAlign)


        ElseIf oldalszam = 4 Then
            ' On page 2 the body is one long string drawn last. The film type, section headings
            ' and dates drawn before it sit on blank lines inside that string, so adding or
            ' removing a line in utolso moves body text out from under these overlays.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            Dim pageAndDateFont As New Font("Calibri", 8, FontStyle.Regular)
            Dim pageAndDateBounds As New Rectangle(194, 82, 684 - 129, 15)
            Dim mai_datum As Date = Now
            Dim mai_datum_szoveg As String = Format(mai_datum, "yyyy.MM.dd.")
            ev.Graphics.DrawString("Vállalkozói szerződés • " & mai_datum_szoveg & " • oldal: 2 / 6", pageAndDateFont, New SolidBrush(Color.Black), pageAndDateBounds, rightAlign)

            'tárgy
            ev.Graphics.DrawString(FoliaC.Text & vbNewLine & "típusú fóliával I. osztályú minőségben.", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 175, 750 - 80, 215 - 175), leftAlign)

            ' The headings at y 315 and 645 are placed on blank lines reserved inside mdText. The
            ' FoliaC text above sits in the 40-high band (215 - 175) where the body starts with
            ' the bullet line.
            ev.Graphics.DrawString("2." & vbTab & "A munkavégzés követelményei", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 315, 750 - 80, 70 - 50), leftAlign)

            ev.Graphics.DrawString("3." & vbTab & "Határidők ", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 645, 750 - 80, 70 - 50), leftAlign)

            ' KezdesD.Value and BefejezesD.Value are Dates passed where a String is expected, so
            ' Visual Basic's implicit conversion formats them using the current culture. They are
            ' indented to x 120 and land on the "  " lines that follow the start and deadline
            ' sentences in utolso.
            ev.Graphics.DrawString(KezdesD.Value, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(120, 720, 750 - 80, 70 - 50), leftAlign)
            ev.Graphics.DrawString(BefejezesD.Value, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(120, 820, 750 - 80, 70 - 50), leftAlign)


            ' elso is a line feed followed by a bullet.
            Dim elso As String = vbLf & "• "

            ' utolso holds the rest of page 2 after the user's reference text. Its runs of vbLf
            ' create the empty lines that the overlays above rely on, and its four leading line
            ' feeds separate the reference text from the next paragraph.
            Dim utolso As String = vbLf & vbLf &
                      vbLf & vbLf & "A fenti munkák magukban foglalják a munkaterület állag- és vagyonvédelmét, balesetvédelmét és tisz-tántartását, esetleges bontási és építési törmelék összegyűjtését, valamint a napi munkavégzést követő takarítást." & vbLf &
                      vbLf & vbLf & vbLf & "Az üvegfóliázás elvégzéséhez az alábbi követelményeknek teljesülnie kell." & vbLf &
                      vbLf & "• Az üvegfelületnek teljesen sértetlennek kell lennie." & vbLf &
                      vbLf & "• Az üvegfelületek jól megközelíthetőek legyenek, 1 méteres távolságban hozzá lehessen férni." & vbLf &
                      vbLf & "• Az üveg felületi hőmérséklete 10° felett kell legyen." & vbLf &
                      vbLf & "• Beltéri fólia esetén téli hónapokban a belső hőmérséklet a kiszáradás végéig 20 C° kell legyen." & vbLf &
                      vbLf & "• Kültéri üvegfóliákat nem lehet telepíteni esőben, szélben, vagy bármely napszakban fennálló 10 C° hőmérséklet alatt a száradási idő első hetében" & vbLf &
                      vbLf & "" & vbLf &
                      vbLf & "A kivitelezési munka megkezdésének határideje " & vbLf &
                      vbLf & "  " & vbLf &
                      vbLf & "A munkák befejezésének (az 5. pontban rögzített végső átadás-átvételnek) a határideje, " & vbLf &
                      "legkésőbb" & vbLf &
                      vbLf & "  " & vbLf &
                      vbLf & "Vállalkozó előteljesítésre jogosult. " & vbLf &
                      "A kültéri fóliák telepítése esetén a kivitelezés határideje minden egyes csapadékos, és erősen szeles nap számával meghosszabbodik. Minden egyes csapadékos és erősen szeles nap megtörténte írásban (naponta) kerül rögzítésre." & vbLf &
                      "            "
            ' The text is assembled in this order: a line feed, a bullet, HivatkozasC.Text, then
            ' utolso. An empty HivatkozasC still leaves the bullet, so later lines do not move. If
            ' the reference text wraps to several lines, everything after it shifts down while the
            ' overlays stay fixed.
            Dim mdText As String = elso & HivatkozasC.Text & utolso

            ' The box is 670 wide and 125 + 775 = 900 high, so the body can reach y 1025 before
            ' further lines are clipped.
            ev.Graphics.DrawString(mdText, New Font("Calibri", 12), New SolidBrush(Color.Black), New Rectangle(80, 125, 750 - 80, 125 + 775), leftAlign)


        ElseIf oldalszam = 3 Then
            ' Page 3 of 6 covers price and payment terms. From the payment options downward,
            ' vertical positions are computed through yLoc instead of being fixed.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            Dim pageAndDateFont As New Font("Calibri", 8, FontStyle.Regular)
            Dim pageAndDateBounds As New Rectangle(194, 82, 684 - 129, 15)
            Dim mai_datum As Date = Now
            Dim mai_datum_szoveg As String = Format(mai_datum, "yyyy.MM.dd.")
            ev.Graphics.DrawString("Vállalkozói szerződés • " & mai_datum_szoveg & " • oldal: 3 / 6", pageAndDateFont, New SolidBrush(Color.Black), pageAndDateBounds, rightAlign)


            ev.Graphics.DrawString("4." & vbTab & "Ár és fizetési feltételek", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 135, 750 - 80, 70 - 50), leftAlign)

            ev.Graphics.DrawString("A felek az 1. pontban megjelölt munkák ellenértékét ", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 175, 750 - 80, 70 - 50), leftAlign)
            ' The raw NettoT text is handed to osztalyok.NumberToText for the amount in words.
            ' AfaT is printed exactly as typed in front of the percent sign.
            ev.Graphics.DrawString(NettoT.Text & " Ft + " & AfaT.Text & " % ÁFA (azaz " & osztalyok.NumberToText(NettoT.Text) & " forint + ÁFA)", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 215, 750 - 80, 70 - 50), leftAlign)

            Dim szoveg As String = vbLf &
                      "fix összegben állapítják meg, mely a teljes átalánydíjas vállalkozói díjat tartalmazza, azaz minden a kivi-telezési munkával kapcsolatosan felmerülő költséget, így különösen anyagot, segédanyagot, munkabért, túlóradíjat stb., mely az 1. pontban rögzített munkák teljes körű I. osztályú elvégzéséhez és átadásához szükséges. Ezen vállalkozási díjon felül Vállalkozó semmilyen jogcímen nem jogosult többletdíjazásra. A Vállalkozó a fenti vállalási árat nem módosíthatja." & vbLf &
                      "                     "
            ' The leading vbLf leaves the first line of this box empty, so the paragraph starts
            ' one line below y 235, under the bold amount line.
            ev.Graphics.DrawString(szoveg, New Font("Calibri", 12), New SolidBrush(Color.Black), New Rectangle(80, 235, 750 - 80, 415), leftAlign)

            'fizetési feltételek
            Dim yLoc As Integer = 235 + 145 + 15

            ' yLoc starts at 235 + 145 + 15 = 395, below the fixed paragraph. Index 0 prints a
            ' single line. Index 1 adds installment rows at 415 and 435, and index 2 adds a third
            ' row at 455. Any other index, including -1 when nothing is selected, prints no
            ' payment line here.
            If KifizetesC.SelectedIndex = 0 Then
                ev.Graphics.DrawString("• A vállalkozói díj egy részletben esedékes", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)
            ElseIf KifizetesC.SelectedIndex = 1 Then
                ev.Graphics.DrawString("• A vállalkozói díj az alábbi ütemezésben fizetendő", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)

                yLoc += 20
                ' Each installment row joins the date control's Value (converted implicitly to
                ' text), the amount text and the shared VAT rate. Rows are 20 apart, matching the
                ' line height.
                ev.Graphics.DrawString(Reszlet1D.Value & " " & Reszlet1T.Text & " Ft + " & AfaT.Text & "% ÁFA", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)

                yLoc += 20
                ev.Graphics.DrawString(Reszlet2D.Value & " " & Reszlet2T.Text & " Ft + " & AfaT.Text & "% ÁFA", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)
            ElseIf KifizetesC.SelectedIndex = 2 Then
                ' This branch repeats the two-installment rows before adding a third, so any edit
                ' to those rows must be made in both branches.
                ev.Graphics.DrawString("• A vállalkozói díj az alábbi ütemezésben fizetendő", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)

                yLoc += 20
                ev.Graphics.DrawString(Reszlet1D.Value & " " & Reszlet1T.Text & " Ft + " & AfaT.Text & "% ÁFA", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)

                yLoc += 20
                ev.Graphics.DrawString(Reszlet2D.Value & " " & Reszlet2T.Text & " Ft + " & AfaT.Text & "% ÁFA", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)

                yLoc += 20
                ev.Graphics.DrawString(Reszlet3D.Value & " " & Reszlet3T.Text & " Ft + " & AfaT.Text & "% ÁFA", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)
            End If


            ' The 40-unit gap is added to whatever yLoc the schedule left: 435 for index 0, 475
            ' for index 1 and 495 for index 2.
            yLoc += 40
            ev.Graphics.DrawString("Megrendelő a", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)

            ' Index 0 means a single payment, so the sentence refers to the whole fee. Every other
            ' index, including no selection, refers to the last installment instead.
            If KifizetesC.SelectedIndex = 0 Then
                yLoc += 40
                ev.Graphics.DrawString("vállalkozói díjat ", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)
            Else
                yLoc += 40
                ev.Graphics.DrawString("utolsó fizetési ütemet", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)
            End If

            ' ModC index 0 selects cash payment on site. Any other index builds a bank-transfer
            ' clause whose day count is read from ModC.Text.
            If ModC.SelectedIndex = 0 Then
                szoveg = "a sikeres végső átadás-átvételt alkalmával teljesítésigazolás kiállítását követően a magyar számviteli szabályoknak megfelelően kiállított számlát a kézhezvételét követően a helyszínen készpénzben egyenlíti ki."

                yLoc += 40
                ev.Graphics.DrawString(szoveg, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 70 - 10), leftAlign)
            Else
                ' Strings.Split with no delimiter splits on spaces, so for text like "30 nap"
                ' words2(0) is "30". An empty ModC.Text yields one empty element, which leaves the
                ' day count blank instead of failing.
                Dim words2() As String = Strings.Split(ModC.Text)
                szoveg = "a sikeres végső átadás-átvétel alkalmával teljesítésigazolás kiállítását követően a magyar szám-viteli szabályoknak megfelelően kiállított számla kézhezvételét követő " & vbNewLine & vbNewLine & words2(0) & " napon belül" & vbNewLine & vbNewLine & "átutalással egyenlíti ki Vállalkozó felé, a Vállalkozó számláján feltüntetett bankszámlára történő átutalással."

                yLoc += 40
                ' The transfer clause gets a 200-high box to fit the blank lines around the day
                ' count, while the cash clause above has only 60 before clipping.
                ev.Graphics.DrawString(szoveg, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, yLoc, 750 - 80, 200), leftAlign)
            End If

        ElseIf oldalszam = 2 Then
            ' Page 4 of 6 holds the parties' duties and their on-site representatives.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            Dim pageAndDateFont As New Font("Calibri", 8, FontStyle.Regular)
            Dim pageAndDateBounds As New Rectangle(194, 82, 684 - 129, 15)
            Dim mai_datum As Date = Now
            Dim mai_datum_szoveg As String = Format(mai_datum, "yyyy.MM.dd.")
            ev.Graphics.DrawString("Vállalkozói szerződés • " & mai_datum_szoveg & " • oldal: 4 / 6", pageAndDateFont, New SolidBrush(Color.Black), pageAndDateBounds, rightAlign)


            ' Two leading line feeds keep the top of the body empty for the bold "5." heading
            ' drawn later at y 135. The two "képviselője:" lines are left open for the names drawn
            ' afterwards.
            Dim szoveg As String = vbLf & vbLf & "5.1 A szerződő feleket kölcsönös együttműködési, tájékoztatási, figyelem-felhívási és kármegelőzési kötelezettség terheli, amely kötelezettség megszegéséért a felek kártérítési felelősséggel tartoznak. " & vbLf & vbLf &
                      "5.2 A Megrendelő a helyszínen biztosítja a víz és elektromos áram lecsatlakozási helyét, és azok térítés-mentes vételezési lehetőségét. " & vbLf & vbLf &
                      "A szerződő felek képviselete a munkavégzés helyszínén:" & vbLf & vbLf &
                      "  a Megrendelő képviselője:" & vbLf & vbLf &
                      "  a Vállalkozó képviselője:" & vbLf & vbLf &
                      "A képviselők jelen szerződést nem módosíthatják, azt csak a Felek cégjegyzésre jogosult képviselői tehetik meg. A Megrendelő képviselője jogosult az átadás-átvétel során Megrendelőt képviselni illetve teljesítésigazolás kiadására, mely alapján vállalkozó végszámláját benyújthatja." & vbLf & vbLf &
                      "5.3 A Vállalkozó jogosult alvállalkozót igénybe venni. Az alvállalkozó munkavégzéséért és magatar-tásáért a Vállalkozó úgy felel, mintha saját maga járt volna el. " & vbLf & vbLf &
                      "5.4 A Vállalkozó a kivitelezés időtartama alatt köteles a vagyonvédelmi, a munka- és tűzrendészeti elő-írásokat betartani, illetve betartatni. A kivitelezéssel kapcsolatos építészrendészeti, balesetvédelmi elő-írások megszegéséből származó következmények a Vállalkozót terhelik." & vbLf & vbLf &
                      "5.5. A Vállalkozó a munkavégzés pontos idejét, ütemezését illetve az alább rögzített átadás-átvételek menetrendjét Megrendelő képviselőjével köteles előzeteses egyeztetni." & vbLf
            ' This body uses the same 670 by 900 box as page 2 and is drawn first, so the heading
            ' and names overlay it.
            ev.Graphics.DrawString(szoveg, New Font("Calibri", 12), New SolidBrush(Color.Black), New Rectangle(80, 125, 750 - 80, 125 + 775), leftAlign)


            ' The heading is drawn after the body so it sits in the space the two leading line
            ' feeds reserve.
            ev.Graphics.DrawString("5." & vbTab & "Felek jogai és kötelezettségei", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 135, 750 - 80, 70 - 50), leftAlign)

            'megrendelo
            ev.Graphics.DrawString(MegrendeloT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80 + 210, 300 + 50, 350, 70 - 50), leftAlign)
            ' The representatives' names start at x 290 (80 + 210), to the right of the
            ' "képviselője:" labels, at y 350 for the customer and y 390 for the contractor.
            ' Adding lines to szoveg above those labels requires moving both y values.
            ev.Graphics.DrawString(VallalkozoT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80 + 210, 300 + 50 + 40, 350, 70 - 50), leftAlign)


        ElseIf oldalszam = 1 Then
            ' Page 5 of 6 covers handover and warranty.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            Dim pageAndDateFont As New Font("Calibri", 8, FontStyle.Regular)
            Dim pageAndDateBounds As New Rectangle(194, 82, 684 - 129, 15)
            Dim mai_datum As Date = Now
            Dim mai_datum_szoveg As String = Format(mai_datum, "yyyy.MM.dd.")
            ev.Graphics.DrawString("Vállalkozói szerződés • " & mai_datum_szoveg & " • oldal: 5 / 6", pageAndDateFont, New SolidBrush(Color.Black), pageAndDateBounds, rightAlign)


            ' Two leading line feeds reserve space for the "6." heading. The run of five line
            ' feeds after the final-invoice sentence leaves the gap where the "7." heading is
            ' drawn at y 465.
            Dim szoveg As String = vbLf & vbLf & "6.1 A munka elvégzését követően a felek átadás-átvételi eljárást folytatnak le. Az átadás-átvételi eljárá-sok eredményéről a felek jegyzőkönyvet vesznek fel, amelyben rögzítik a teljesítést, az esetleges hiányait és minőségi hibáit, valamint az esetleges hibák kijavítására megállapított határidőt. A jelen szerződés szerinti szavatossági határidő a munkák hiba és hiánymentes végső átadásának napján kezdődik. A vállalkozó teljesítése akkor hibátlan, ha a munkálatokat I. osztályú minőségben, és határidőre teljesítette." & vbLf & vbLf &
                      "6.2 A sikeres és hiánymentes végső átadás-átvételi jegyzőkönyv aláírását követően Megrendelő képviselője" & vbLf & vbLf & " " & vbLf & vbLf &
                      "kiállítja a teljesítésigazolást, amely alapján Vállalkozó a végszámlát jogosult benyújtani." & vbLf & vbLf & vbLf & vbLf & vbLf &
                      "A Vállalkozó szavatosságot vállal azért, hogy az 1. pontban rögzített munkák minősége – mind a felhasz-nált anyagok, mind a kivitelezés megvalósítása szempontjából – a hatályos jogszabályokban valamint a jelen szerződésben foglalt követelményeket kielégíti. " & vbLf &
                      "A szavatossági időszak a sikeres átadás-átvételről szóló jegyzőkönyv aláírásától számított" & vbLf & vbLf & vbLf &
                      "A szavatosság a termék cseréjére vonatkozik abban a valószínűtlen esetben, ha a fólia termék-, vagy telepítési hibából adódóan leválik, szétválik, vagy felbuborékosodik. A szavatosság vonatkozik továbbá fémkiválásra is. Külső mechanikai behatások által keletkezett sérülésekre a szavatosság nem vonatkozik. A szavatosság nem terjed ki a karcolt, megrepedt, vagy hibás üvegre, nem vonatkozik továbbá ívelt felületű üvegre, plexire, felirattal, vagy bármely más bevonattal ellátott üvegre. A fólia tisztításáról és kezelésérő bővebb információkat a munka végeztével kiállított Tanúsítvány tartalmaz." & vbLf
            ' The body is drawn before the headings and field values so they paint over its blank
            ' lines.
            ev.Graphics.DrawString(szoveg, New Font("Calibri", 12), New SolidBrush(Color.Black), New Rectangle(80, 125, 750 - 80, 125 + 775), leftAlign)


            ' At y 135 this heading falls within the empty space left by the body's two leading
            ' line feeds.
            ev.Graphics.DrawString("6. Átadás-átvétel", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 135, 750 - 80, 70 - 50), leftAlign)


            ' At y 465 this heading has to fall inside the five-line gap in szoveg, so it moves
            ' whenever the text above that gap changes length.
            ev.Graphics.DrawString("7." & vbTab & "Szavatosság", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 465, 750 - 80, 70 - 50), leftAlign)

            ' The fixed y values 375 and 590 rely on szoveg's line count to fall in the blank
            ' lines after "Megrendelő képviselője" and after "számított".
            ev.Graphics.DrawString(AtvetelC.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 375, 750 - 80, 70 - 50), leftAlign)
            ' The warranty length is printed exactly as typed with " év." appended; no number
            ' check is made.
            ev.Graphics.DrawString(SzavatosságT.Text & " év.", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 590, 750 - 80, 70 - 50), leftAlign)

        ElseIf oldalszam = 0 Then
            ' Page 6 of 6 holds the closing clauses, place and date, and the signature lines.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            Dim pageAndDateFont As New Font("Calibri", 8, FontStyle.Regular)
            Dim pageAndDateBounds As New Rectangle(194, 82, 684 - 129, 15)
            Dim mai_datum As Date = Now
            Dim mai_datum_szoveg As String = Format(mai_datum, "yyyy.MM.dd.")
            ev.Graphics.DrawString("Vállalkozói szerződés • " & mai_datum_szoveg & " • oldal: 6 / 6", pageAndDateFont, New SolidBrush(Color.Black), pageAndDateBounds, rightAlign)

            Dim szoveg As String = vbLf &
                      "A jelen szerződésben nem szabályozott kérdésekben a Polgári Törvénykönyv rendelkezéseit kell alkalmazni." & vbLf & vbLf &
                      "A jelen szerződés módosítása csak írásban érvényes, mely rendelkezés az írásbeliség követelményétől való eltérésre is irányadó. " & vbLf & vbLf &
                      "A jelen szerződést – amely két, egymással szó szerint megegyező eredeti példányban készült – szerződő felek elolvasták, és mint akaratukkal egyezőt aláírták." & vbLf
            ' This box starts at 145, ten units below the "8." heading at 135, and its leading
            ' vbLf pushes the first clause one more line down so the heading and body do not
            ' overlap.
            ev.Graphics.DrawString(szoveg, New Font("Calibri", 12), New SolidBrush(Color.Black), New Rectangle(80, 145, 750 - 80, 900), leftAlign)

            ev.Graphics.DrawString("8. Egyebek", New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 135, 750 - 80, 70 - 50), leftAlign)

            ' The place name, a comma, and DatumD.Value converted implicitly to text form the
            ' signing line. This is the contract date, not the print date shown in the header.
            ev.Graphics.DrawString(HelyszinT.Text & ", " & DatumD.Value, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 335, 750 - 80, 70 - 50), leftAlign)

            'Megrendelő
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(0, 0, 0)), 120, 555, 250, 1)
            ' Each signature line above its caption is a filled 250-by-1 rectangle at y 555,
            ' spanning x 120 to 370 for the customer and 420 to 670 for the contractor. The
            ' captions sit 5 units below and are left-aligned at fixed x positions (200 and 510),
            ' so they must be shifted by hand if a line moves.
            ev.Graphics.DrawString("Megrendelő", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(200, 555 + 5, 150, 20), leftAlign)

            'Vállalkozó
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(0, 0, 0)), 420, 555, 250, 1)
            ' The contractor caption's offset within its line differs from the customer's (90
            ' against 80), so the two captions are not placed symmetrically.
            ev.Graphics.DrawString("Vállalkozó", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(510, 555 + 5, 150, 20), leftAlign)

        End If

        ' The job ends only after the page for 0 is drawn. For values 5 through 1, another
        ' PrintPage call follows.
        If oldalszam = 0 Then
            ev.HasMorePages = False 'mehet egy kupac oldal a kimenetbe
        Else
            ev.HasMorePages = True 'mehet egy kupac oldal a kimenetbe
        End If
        ' The decrement comes after HasMorePages is set, so the next call draws the following
        ' page. After the last page the value becomes -1, which the check at the top turns back
        ' into 5 on the next print.
        oldalszam -= 1
    End Sub

#End Region

End Class
