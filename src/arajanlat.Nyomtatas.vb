' Prints a three-page quote (árajánlat) from the values on this form, plus selected-film prices
' read from MySQL. Each PrintPage call draws one page, chosen by the oldalszam field. A value of 2
' draws the cover, 1 the client and building page, and 0 the cost calculation. After each page the
' field is decremented, and HasMorePages is set so the printing loop asks for pages in the order
' 2, 1, 0. The cost page queries the shared LocalhostMysql connection twice and closes it around
' each query. Every element sits at an absolute position; the cost page stacks its tables with a
' running y value.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

Partial Public Class arajanlat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once for each page of the print job. Everything except the cost page's two queries
    ''' comes from the Text of controls on the form. oldalszam must hold 2, 1, 0 or -1 on entry; any
    ''' other value draws nothing but still sets HasMorePages to True and decrements the field.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs) Handles pd.PrintPage
        ' A finished run leaves oldalszam at -1, because the final decrement follows page 0.
        ' Resetting it here makes the next print job start from the cover. If oldalszam is already
        ' 1 or 0 when a job starts, printing begins at that page instead.
        If oldalszam = -1 Then oldalszam = 2
        ' szurkesor drives the zebra shading of table rows. A row is filled grey when szurkesor is
        ' 1, and the two steps then take it 1 → -1 → 0; the next row takes it from 0 back to 1. So
        ' it alternates 1, 0, 1, ...: the first row of a table is grey, the second plain, the third
        ' grey.
        Dim szurkesor As Integer = 1
        ' All three formats align text to the top of its layout rectangle. formatjobb right-aligns
        ' (labels and the page header), formatbal left-aligns (values and table cells), and
        ' formatkozep centres (the cover lines).
        Dim formatjobb As New StringFormat
        formatjobb.Alignment = StringAlignment.Far
        formatjobb.LineAlignment = StringAlignment.Near

        Dim formatbal As New StringFormat
        formatbal.Alignment = StringAlignment.Near
        formatbal.LineAlignment = StringAlignment.Near

        Dim formatkozep As New StringFormat
        formatkozep.Alignment = StringAlignment.Center
        formatkozep.LineAlignment = StringAlignment.Near


        ' Cover page: a background image with the project title and the installer's name, address,
        ' e-mail and phone centred beneath it.
        If oldalszam = 2 Then
            ' 827 × 1170 in the printer graphics' default hundredth-of-an-inch units is an A4
            ' sheet, so the background image fills the whole page. The same size is used on the
            ' other two pages.
            ev.Graphics.DrawImage(My.Resources.cimlap_margo, 0, 0, 827, 1170)

            '******************************************************ARAJÁNLAT CÍM
            Dim ErtekF As New Font("Calibri", 36, FontStyle.Bold)
            ' The title is the text of ProjektC. The 670 × 128 box at 36 pt holds a couple of
            ' wrapped lines, and DrawString clips anything that does not fit inside the rectangle.
            Dim ErtekS As String = ProjektC.Text

            Dim ErtekC As Color = Color.FromArgb(11, 114, 178)
            Dim ErtekB As New SolidBrush(ErtekC)
            ' x 80 with width 670 sets the content band from 80 to 750. Every page and table in
            ' this method uses that band, so it keeps the margins consistent.
            Dim Ertek1 As New Rectangle(80, 355, 670, 128)
            ev.Graphics.DrawString(ErtekS, ErtekF, ErtekB, Ertek1, formatkozep)

            '******************************************************CÉGNÉV
            Dim NevF As New Font("Calibri", 18, FontStyle.Bold)
            Dim NevT As New Rectangle(80, 540, 670, 30)
            ' CegnevL, CimL, EmailL and TelefonL are also printed in the right-hand column of the
            ' client page. Changing them affects both pages.
            ev.Graphics.DrawString(CegnevL.Text, NevF, Brushes.Black, NevT, formatkozep)

            '******************************************************CÉGCÍM
            Dim CimY As Integer = 565
            Dim CimF As New Font("Calibri", 12, FontStyle.Regular)
            Dim Cim1 As New Rectangle(80, CimY, 670, 40)
            ' The address box is 40 tall, room for two 12 pt lines. That is why the e-mail line
            ' starts 40 below it, at y 605.
            ev.Graphics.DrawString(CimL.Text, CimF, Brushes.Black, Cim1, formatkozep)

            '******************************************************CÉGEMAIL
            CimY = CimY + 40
            Dim Cim2 As New Rectangle(80, CimY, 670, 40)
            ev.Graphics.DrawString(EmailL.Text, CimF, Brushes.Black, Cim2, formatkozep)

            '******************************************************CÉGTELEFON
            CimY = CimY + 20
            ' The step here is only 20, so the phone line sits directly under a single-line e-mail
            ' at y 625. A wrapped e-mail would run into it.
            Dim Cim3 As New Rectangle(80, CimY, 670, 40)
            ev.Graphics.DrawString(TelefonL.Text, CimF, Brushes.Black, Cim3, formatkozep)



        ElseIf oldalszam = 1 Then
            ' Client page: client details on the left, the installer's details on the right, then
            ' the building, a description of the glazing, the project goal and an optional note.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)
            Dim FF As New Font("Calibri", 8, FontStyle.Regular)
            Dim F1 As New Rectangle(194, 82, 555, 15)
            Dim Datum As Date = Now
            ' Page header: the project name, the print date in year.month.day. form, and a fixed
            ' "2 / 3". It is right-aligned in a box from x 194 to 749. The cost page draws an
            ' identical header with "3 / 3".
            ev.Graphics.DrawString(ProjektC.Text & " • " & Format(Datum, "yyyy.MM.dd.") & " • oldal: 2 / 3", FF, New SolidBrush(Color.Black), F1, formatjobb)

            Dim Felirat_F As New Font("Calibri", 16, FontStyle.Bold)
            ' The two columns start at x 80 and x 415 and are 335 wide each, splitting the 670
            ' band in half.
            Dim Felirat1 As New Rectangle(80, 145, 335, 24)
            ev.Graphics.DrawString("ÜGYFÉL ADATAI", Felirat_F, New SolidBrush(Color.FromArgb(11, 114, 178)), Felirat1, formatbal)
            Dim Felirat2 As New Rectangle(415, 145, 335, 24)
            ev.Graphics.DrawString("CYLERIA TELEPÍTŐ", Felirat_F, New SolidBrush(Color.FromArgb(11, 114, 178)), Felirat2, formatbal)

            ' Each field is a right-aligned regular label in x 80–190 with a bold left-aligned
            ' value in x 200–400. The box heights are 40 for the name, 60 for the address and 20
            ' for the rest, allowing 2, 3 and 1 lines; longer values are clipped. The jump from y
            ' 305 to 345 separates the registration fields from the contact fields.
            ev.Graphics.DrawString("Ügyfél neve:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 185, 110, 40), formatjobb)
            ev.Graphics.DrawString(UgyfelC.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 185, 200, 40), formatbal)
            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 225, 110, 60), formatjobb)
            ev.Graphics.DrawString(CimT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 225, 200, 60), formatbal)
            ev.Graphics.DrawString("Adószám:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 285, 110, 20), formatjobb)
            ev.Graphics.DrawString(AdoszamT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 285, 200, 20), formatbal)
            ev.Graphics.DrawString("Cégjegyzék:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 305, 110, 20), formatjobb)
            ev.Graphics.DrawString(CegjegyzekT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 305, 200, 20), formatbal)
            ev.Graphics.DrawString("Kapcsolat:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 345, 110, 20), formatjobb)
            ev.Graphics.DrawString(KapcsolatT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 345, 200, 20), formatbal)
            ev.Graphics.DrawString("e-mail:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 365, 110, 20), formatjobb)
            ev.Graphics.DrawString(EmailT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 365, 200, 20), formatbal)
            ev.Graphics.DrawString("telefon:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 385, 110, 20), formatjobb)
            ev.Graphics.DrawString(TelefonT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 385, 200, 20), formatbal)
            ev.Graphics.DrawString("fax:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 405, 110, 20), formatjobb)
            ev.Graphics.DrawString(FaxT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 405, 200, 20), formatbal)

            ' The right column repeats the same y positions and box sizes, shifted to x 415 and
            ' 530. It is filled from the L controls instead of the client's T text boxes.
            ev.Graphics.DrawString("Cyleria:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 185, 110, 40), formatjobb)
            ev.Graphics.DrawString(CegnevL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 185, 200, 40), formatbal)
            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 225, 110, 60), formatjobb)
            ev.Graphics.DrawString(CimL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 225, 200, 60), formatbal)
            ev.Graphics.DrawString("Adószám:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 285, 110, 20), formatjobb)
            ev.Graphics.DrawString(AdoszamL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 285, 200, 20), formatbal)
            ev.Graphics.DrawString("Cégjegyzék:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 305, 110, 20), formatjobb)
            ev.Graphics.DrawString(CégjegyzékL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 305, 200, 20), formatbal)
            ev.Graphics.DrawString("Kapcsolat:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 345, 110, 20), formatjobb)
            ev.Graphics.DrawString(KapcsolatL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 345, 200, 20), formatbal)
            ev.Graphics.DrawString("e-mail:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 365, 110, 20), formatjobb)
            ev.Graphics.DrawString(EmailL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 365, 200, 20), formatbal)
            ev.Graphics.DrawString("telefon:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 385, 110, 20), formatjobb)
            ev.Graphics.DrawString(TelefonL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 385, 200, 20), formatbal)
            ev.Graphics.DrawString("fax:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(415, 405, 110, 20), formatjobb)
            ev.Graphics.DrawString(FaxL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(530, 405, 200, 20), formatbal)

            ' A light-blue 5-unit bar at y 445 sits below the two columns' lowest row (y 405–425)
            ' and divides them from the building section.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, 445, 670, 5)

            ev.Graphics.DrawString("ÉPÜLET ADATAI", Felirat_F, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 465, 670, 24), formatbal)
            ev.Graphics.DrawString("Épület:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 500, 110, 40), formatjobb)
            ev.Graphics.DrawString(EpuletT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 500, 200, 40), formatbal)
            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.Black), New Rectangle(80, 540, 110, 60), formatjobb)
            ev.Graphics.DrawString(EpuletCimT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(200, 540, 200, 60), formatbal)

            ' Up to this heading every position is fixed. From here down, the y positions depend
            ' on how long the description and project-goal texts are.
            ev.Graphics.DrawString("ÜVEGFELÜLET LEÍRÁSA", Felirat_F, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 610, 670, 24), formatbal)
            ' The box height is estimated at 20 units per 55 characters. `/` is floating division,
            ' and assigning to Integer rounds the result. For example, 110 characters gives 2 × 20
            ' = 40, and 30 characters gives 0.545 × 20 = 10.9, which rounds to 11.
            Dim Leirasmagassag As Integer = (LeirasT.Text.Length / 55) * 20
            ' The height is clamped to 20–180, one to nine lines. Text beyond 180 units is clipped
            ' by the rectangle. For example, 600 characters estimate to 218 and are cut at 180.
            If Leirasmagassag < 20 Then Leirasmagassag = 20
            If Leirasmagassag > 180 Then Leirasmagassag = 180
            ev.Graphics.DrawString(LeirasT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 640, 670, Leirasmagassag), formatbal)

            ' The heading sits 10 below the description box, at 640 + L + 10. Its text goes 30
            ' lower, at 640 + L + 40. For example, with L = 40 the heading is at 690 and the text
            ' at 720.
            ev.Graphics.DrawString("PROJEKT CÉLJA", Felirat_F, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 640 + Leirasmagassag + 10, 670, 24), formatbal)
            ' Same 55-characters-per-20-units estimate as the description, but clamped to 20–60,
            ' at most three lines.
            Dim ProjektceljaMagassag As Integer = (ProjektceljaT.Text.Length / 55) * 20
            If ProjektceljaMagassag < 20 Then ProjektceljaMagassag = 20
            If ProjektceljaMagassag > 60 Then ProjektceljaMagassag = 60
            ev.Graphics.DrawString(ProjektceljaT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 640 + Leirasmagassag + 40, 670, ProjektceljaMagassag), formatbal)

            ' The note block is drawn only when MegjegyzesT is non-empty. Its heading is 10 below
            ' the project-goal box, at 690 + L + P, and its text 30 lower in a fixed 60-tall box.
            ' For example, with L = 40 and P = 20 the heading is at 750 and the text at 780.
            If Not MegjegyzesT.Text = String.Empty Then
                ev.Graphics.DrawString("MEGJEGYZÉS", Felirat_F, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 710 + Leirasmagassag + ProjektceljaMagassag - 20, 670, 24), formatbal)
                ev.Graphics.DrawString(MegjegyzesT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), New Rectangle(80, 710 + Leirasmagassag + ProjektceljaMagassag + 10, 670, 60), formatbal)
            End If

        ElseIf oldalszam = 0 Then
            ' Cost page: four tables stacked down the page (film material, labour, other costs,
            ' total installation cost). Each table's position follows from how many rows the
            ' tables above it printed.
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            '******************************************************OLDAL CÍM
            ev.Graphics.DrawString("KÖLTSÉGSZÁMÍTÁS - FELÜLET " & OsszesfeluletT.Text & "m²", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 145, 670, 24), formatbal)
            ' The title text appends OsszesfeluletT plus "m²" as typed; no arithmetic is done on
            ' it.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, 170, 670, 5)

            '******************************************************ÁRLISTA
            ev.Graphics.DrawString("ALAPANYAG KÖLTSÉGE", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 180, 670, 24), formatbal)
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, 210, 670, 5)

            ' arlistaY is the running top edge for everything that follows on this page. Each
            ' block adds its own height, so a longer table pushes every later table down.
            Dim arlistaY As Integer = 210

            arlistaY = arlistaY + 10

            ' Header strip: 16 tall, blue, with white column titles at x 80, 280, 420, 535 and
            ' 645. The data rows below reuse exactly these x positions so the columns line up.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 16) 'listafejlec
            ev.Graphics.DrawString("Fólia", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(80, arlistaY, 200, 16), formatbal)
            ev.Graphics.DrawString("Egységár /m²", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(280, arlistaY, 125, 16), formatbal)
            ev.Graphics.DrawString("Nettó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(420, arlistaY, 115, 16), formatbal)
            ev.Graphics.DrawString("ÁFA", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(535, arlistaY, 105, 16), formatbal)
            ev.Graphics.DrawString("Bruttó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(645, arlistaY, 95, 16), formatbal)

            ' Rows are 16 tall and advance by 17, leaving a 1-unit gap. The first data row of this
            ' table is at y 237.
            arlistaY = arlistaY + 17
            ' Paints the first row slot white over the background image. With at least one result
            ' row it is immediately painted grey by the zebra shading.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255)), 80, arlistaY, 670, 16)

            ' Any failure while opening, querying or drawing rows shows a message and skips the
            ' remaining rows. The page still completes from the current arlistaY.
            Try
                ' Closing first means Open never meets an already-open connection, which
                ' MySqlConnection rejects. Closing a connection that is already closed has no
                ' effect.
                LocalhostMysql.Close()
                LocalhostMysql.Open()

                Dim arlistacommand As New MySqlCommand
                With arlistacommand
                    .Connection = LocalhostMysql
                    ' Returns one line per row of folia_kivalasztott_t. The left joins keep a
                    ' selected film even with no matching price or catalogue row; those columns
                    ' then come back as DBNull, whose ToString is an empty string.
                    .CommandText = "Select foliak_arak.nev, foliak_arak.ar, foliak_arak_t.ar_netto, foliak_arak_t.ar_brutto from folia_kivalasztott_t left join foliak_arak_t on foliak_arak_t.folia_kivalasztott_id = folia_kivalasztott_t.id left join foliak_arak ON foliak_arak.id =  folia_kivalasztott_t.foliaid;"
                End With
                Dim arlistareader As MySqlDataReader = arlistacommand.ExecuteReader
                ' The VAT column is the stored gross price minus the stored net price, not a rate
                ' applied here. So net plus VAT always matches the printed gross.
                Dim Kulonbseg As Integer
                While arlistareader.Read = True
                    If szurkesor = 1 Then
                        ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                        szurkesor = szurkesor - 2
                    End If
                    szurkesor = szurkesor + 1


                    ' The reader values are subtracted with late binding, and the result is
                    ' converted to Integer. For example, gross 12700 − net 10000 = 2700.
                    Kulonbseg = arlistareader("ar_brutto") - arlistareader("ar_netto")
                    ev.Graphics.DrawString(arlistareader("nev").ToString, New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 200, 16), formatbal)
                    ev.Graphics.DrawString(arlistareader("ar").ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(280, arlistaY, 125, 16), formatbal)
                    ev.Graphics.DrawString(arlistareader("ar_netto").ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 115, 16), formatbal)
                    ev.Graphics.DrawString(Kulonbseg.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 105, 16), formatbal)
                    ev.Graphics.DrawString(arlistareader("ar_brutto").ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 95, 16), formatbal)
                    arlistaY = arlistaY + 17
                End While
                ' Finally closes the connection again on both the success path and the error path.
                LocalhostMysql.Close()

            Catch ex As Exception
                ' Rows drawn before the failure remain on the page. arlistaY has advanced only for
                ' those rows.
                MsgBox("NY3 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            ' Table closing pattern: 5 below the last row, a 3-unit blue rule, then 20 of space.
            ' For example, with three film rows at 237, 254 and 271, arlistaY becomes 288; the
            ' rule is at 293 and the next heading at 313.
            arlistaY = arlistaY + 5
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 3)
            arlistaY = arlistaY + 20

            '******************************************************MUNKADÍJ
            ev.Graphics.DrawString("MUNKAKÖLTSÉG", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, arlistaY, 670, 24), formatbal)
            ' Section pattern used by every cost table: a 30-unit heading, a 5-unit light-blue
            ' bar, 10 of space, then the 16-tall header strip.
            arlistaY = arlistaY + 30
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, arlistaY, 670, 5)
            arlistaY = arlistaY + 10
            ' The labour header titles only the price columns. The row labels under x 80 have no
            ' column title.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 16) 'munkafejlec
            ev.Graphics.DrawString("Nettó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(420, arlistaY, 80, 16), formatbal)
            ev.Graphics.DrawString("ÁFA", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(535, arlistaY, 170, 16), formatbal)
            ev.Graphics.DrawString("Bruttó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(645, arlistaY, 80, 16), formatbal)

            arlistaY = arlistaY + 17
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255)), 80, arlistaY, 670, 16)

            ' Afa is reused by every optional row below as the VAT amount for that row.
            Dim Afa As Integer
            ' szurkesor is reset so the labour table always starts with a grey row, however many
            ' rows the film table drew.
            szurkesor = 1
            ' A labour row is hidden only when its field holds exactly "0". An empty field or "00"
            ' still prints a row, and CInt must then parse it. This code is outside the Try, so a
            ' non-numeric value raises an exception from the print handler.
            If Not EltavolitasT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                ' VAT is the net amount times AfaT as a percentage; CInt first rounds the rate to
                ' a whole number. The product is rounded on assignment to Integer. For example,
                ' net 10000 at 27 gives 2700, and net 1001 at 27 gives 270.27, printed as 270.
                Afa = CInt(EltavolitasT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Korábbi fólia eltávolítása", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 150, 16), formatbal)
                ev.Graphics.DrawString(EltavolitasT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ' Gross is printed as net plus the rounded VAT, so the three columns always add up
                ' on the printout.
                ev.Graphics.DrawString((CInt(EltavolitasT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' Shading continues from the row above. If the removal row was hidden (field "0"),
            ' this row is the table's first and is grey. Otherwise it is the second and plain.
            If Not FeluletT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(FeluletT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Felület tisztítás, előkészítés", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 180, 16), formatbal)
                ev.Graphics.DrawString(FeluletT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(FeluletT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' Same pattern. A row's shade depends only on how many rows before it in this table
            ' were printed, not on its own position in the code.
            If Not RagasztasT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(RagasztasT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Fólia ragasztása", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 150, 16), formatbal)
                ev.Graphics.DrawString(RagasztasT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(RagasztasT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17
            End If

            ' Same pattern for the edge-sealing labour row; the layout advances 17 only when the
            ' row prints.
            If Not ElzarasT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(ElzarasT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Élzárás", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 180, 16), formatbal)
                ev.Graphics.DrawString(ElzarasT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(ElzarasT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17
            End If

            ' Same pattern. Every row has its own label width (150 or 180), so longer labels still
            ' fit before the price column at 420.
            If Not EjszakaT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(EjszakaT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Éjszakai munkavégzés díja", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 180, 16), formatbal)
                ev.Graphics.DrawString(EjszakaT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(EjszakaT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' Same pattern for the rope-access surcharge row.
            If Not AlpinT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(AlpinT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Alpintechnika felára", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 180, 16), formatbal)
                ev.Graphics.DrawString(AlpinT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(AlpinT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' Same pattern for the weekend-work surcharge row.
            If Not HetvegeT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(HetvegeT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Hétvégi munkavégzés felára", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 180, 16), formatbal)
                ev.Graphics.DrawString(HetvegeT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(HetvegeT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' The last optional labour row. If every labour field is "0", the table is just its
            ' header and a white slot, and arlistaY has moved only past the header.
            If Not EgyebT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(EgyebT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Egyéb kivitelezési költségek", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 180, 16), formatbal)
                ev.Graphics.DrawString(EgyebT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(EgyebT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17
            End If

            ' Closes the labour table with the same 5 + 3 + 20 spacing as the film table.
            arlistaY = arlistaY + 5
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 3)
            arlistaY = arlistaY + 20

            ' The other-costs section repeats the labour table's heading, bar and header layout.
            ev.Graphics.DrawString("EGYÉB KÖLTSÉGEK", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, arlistaY, 670, 24), formatbal)
            arlistaY = arlistaY + 30
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, arlistaY, 670, 5)
            arlistaY = arlistaY + 10
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 16) 'munkafejlec
            ev.Graphics.DrawString("Nettó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(420, arlistaY, 80, 16), formatbal)
            ev.Graphics.DrawString("ÁFA", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(535, arlistaY, 170, 16), formatbal)
            ev.Graphics.DrawString("Bruttó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(645, arlistaY, 80, 16), formatbal)

            arlistaY = arlistaY + 17
            ' White first row slot, painted grey if the first optional row below prints.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255)), 80, arlistaY, 670, 16)

            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255)), 80, arlistaY, 670, 16)

            ' szurkesor is reset so this table starts shading from a grey row, independent of the
            ' labour table.
            szurkesor = 1

            ' The rows below follow the labour-table pattern: hidden only when the field is
            ' exactly "0", with VAT from AfaT rounded to Integer and gross = net + VAT. For
            ' example, tools at 5000 with AfaT 27 print 5000, 1350 and 6350.
            If Not EszkozT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(EszkozT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Eszközök", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 150, 16), formatbal)
                ev.Graphics.DrawString(EszkozT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(EszkozT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' Shading continues within this table. If the tools row was hidden, this scaffolding
            ' row is grey.
            If Not AllvanyT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(AllvanyT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Állványozás felára", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 150, 16), formatbal)
                ev.Graphics.DrawString(AllvanyT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(AllvanyT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' Same pattern for the call-out fee row.
            If Not KiszallasT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(KiszallasT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Kiszálási díj", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 150, 16), formatbal)
                ev.Graphics.DrawString(KiszallasT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(KiszallasT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' The last row of this table. Its parity sets whether the next table starts grey,
            ' because the shading counter is not reset for the total table.
            If Not ElzaroanyagT.Text = "0" Then
                If szurkesor = 1 Then
                    ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                    szurkesor = szurkesor - 2
                End If
                szurkesor = szurkesor + 1

                Afa = CInt(ElzaroanyagT.Text) * (CInt(AfaT.Text) / 100)
                ev.Graphics.DrawString("Élzáró anyag", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 150, 16), formatbal)
                ev.Graphics.DrawString(ElzaroanyagT.Text & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 80, 16), formatbal)
                ev.Graphics.DrawString(Afa.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 170, 16), formatbal)
                ev.Graphics.DrawString((CInt(ElzaroanyagT.Text) + Afa).ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 80, 16), formatbal)
                arlistaY = arlistaY + 17

            End If

            ' Closes the other-costs table with the same rule and spacing.
            arlistaY = arlistaY + 5
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 3)

            arlistaY = arlistaY + 20

            ' The total installation cost table lists each selected film again, this time with
            ' installation prices.
            ev.Graphics.DrawString("TELJES KIVITELEZÉSI KÖLTSÉG", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, arlistaY, 670, 24), formatbal)
            arlistaY = arlistaY + 30
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, arlistaY, 670, 5)
            arlistaY = arlistaY + 10
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 16) 'munkafejlec

            ' The header reuses the film table's five x positions (80, 280, 420, 535, 645) so the
            ' two film tables line up.
            ev.Graphics.DrawString("Fólia", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(80, arlistaY, 200, 16), formatbal)
            ev.Graphics.DrawString("Nettó ár / m² ", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(280, arlistaY, 125, 16), formatbal)
            ev.Graphics.DrawString("Nettó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(420, arlistaY, 115, 16), formatbal)
            ev.Graphics.DrawString("ÁFA", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(535, arlistaY, 105, 16), formatbal)
            ev.Graphics.DrawString("Bruttó ár", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(645, arlistaY, 95, 16), formatbal)

            arlistaY = arlistaY + 17
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255)), 80, arlistaY, 670, 16)

            ' Same connection handling as the first query: close, open, read, and close again in
            ' Finally. An error here shows the same message and skips only this table's remaining
            ' rows.
            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()

                Dim arlistacommand As New MySqlCommand
                With arlistacommand
                    .Connection = LocalhostMysql
                    ' Uses the same joins and row set as the first query, so both film tables list
                    ' the same films in whatever order the server returns them. The prices come
                    ' from the per-m² net and installation net/gross columns.
                    .CommandText = "Select foliak_arak.nev, foliak_arak.ar, foliak_arak_t.ar_m2_netto, foliak_arak_t.kivitelezes_ara_netto, foliak_arak_t.kivitelezes_ara_brutto from folia_kivalasztott_t left join foliak_arak_t on foliak_arak_t.folia_kivalasztott_id = folia_kivalasztott_t.id left join foliak_arak ON foliak_arak.id =  folia_kivalasztott_t.foliaid;"
                End With
                Dim arlistareader As MySqlDataReader = arlistacommand.ExecuteReader
                Dim Kulonbseg As Integer
                While arlistareader.Read = True
                    ' szurkesor is not set back to 1 before this table, so the shading carries on
                    ' from where the other-costs table left it. If that table drew an odd number of
                    ' rows, this table starts with a plain row; after an even number, or none, it
                    ' starts grey.
                    If szurkesor = 1 Then
                        ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, arlistaY, 670, 16)
                        szurkesor = szurkesor - 2
                    End If
                    szurkesor = szurkesor + 1

                    ' VAT is the stored installation gross minus net, computed the same way as in
                    ' the first film table.
                    Kulonbseg = arlistareader("kivitelezes_ara_brutto") - arlistareader("kivitelezes_ara_netto")
                    ev.Graphics.DrawString(arlistareader("nev").ToString, New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 200, 16), formatbal)
                    ev.Graphics.DrawString(arlistareader("ar_m2_netto").ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(280, arlistaY, 125, 16), formatbal)
                    ev.Graphics.DrawString(arlistareader("kivitelezes_ara_netto").ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(420, arlistaY, 115, 16), formatbal)
                    ev.Graphics.DrawString(Kulonbseg.ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(535, arlistaY, 105, 16), formatbal)
                    ev.Graphics.DrawString(arlistareader("kivitelezes_ara_brutto").ToString & " Ft", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(645, arlistaY, 95, 16), formatbal)
                    arlistaY = arlistaY + 17
                End While
                LocalhostMysql.Close()

            Catch ex As Exception
                MsgBox("NY3 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            arlistaY = arlistaY + 5
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, arlistaY, 670, 3)
            arlistaY = arlistaY + 20

            ev.Graphics.DrawString("Lorem de honnan?", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, arlistaY, 670, 120), formatbal)

            ' The page-3 header uses the same box and format as the page-2 header. Only the "3 /
            ' 3" text differs.
            Dim F1 As New Rectangle(194, 82, 555, 15)
            Dim Datum As Date = Now
            ev.Graphics.DrawString(ProjektC.Text & " • " & Format(Datum, "yyyy.MM.dd.") & " • oldal: 3 / 3", New Font("Calibri", 8, FontStyle.Regular), New SolidBrush(Color.Black), F1, formatjobb)

        End If

        ' HasMorePages is True after pages 2 and 1 and False after page 0. That is how the print
        ' job ends after exactly three pages when it starts at 2.
        If oldalszam = 0 Then
            ev.HasMorePages = False
        Else
            ev.HasMorePages = True
        End If

        ' The decrement selects the next page: 2 → 1 → 0 → -1. The -1 left after the cost page is
        ' turned back into 2 at the start of the next job.
        oldalszam = oldalszam - 1

    End Sub

End Class
