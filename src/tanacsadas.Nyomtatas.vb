' Builds a five-page printed report, one page per PrintPage event. The form-level counter
' oldalszam picks the page, counting down from 4 (cover) to 0 (last page). Each page first
' stretches a background resource over the page, then places text at fixed coordinates using three
' StringFormat alignments built at the top of the handler. Project, client, building and company
' text come from form controls. Film, glazing and surface rows come from the shared LocalhostMysql
' connection, which every block closes, reopens and closes again. The film list, the comparison
' table and chart, and the energy tables all read the foliak_kivalasztott selection, so they print
' the same films.
Imports System.IO, System.Drawing.Printing
Imports MySql.Data.MySqlClient

Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call draws one page: exactly one of the five If blocks matches the current oldalszam,
    ''' then the tail sets HasMorePages and decrements the counter, so the printing framework calls
    ''' back with the next lower value. For one job the sequence is 4 cover, 3 client and building
    ''' data, 2 film descriptions, 1 technical comparison and chart, 0 energy tables; after page 0
    ''' the counter becomes -1 and the job ends. Database errors show a message box, and the page is
    ''' still finished with whatever rows were read.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        '-1 -nak kell lennie
        If (oldalszam = -1) Then
            ' The reset happens at the start of a job, so the previous job only has to leave the
            ' counter at -1. A value above 4 would print blank pages until it counted down to 4. A
            ' value below -1 would never reach 0 and would keep requesting pages. So between calls
            ' the counter has to stay within -1 to 4.
            oldalszam = 4
        End If

        ' The three formats differ only in horizontal Alignment. All keep LineAlignment Near, so
        ' text starts at the top of its rectangle and wraps downward. Right alignment is used for
        ' field labels and numeric columns so their right edges line up, left alignment for values
        ' and headings, and centre alignment only on the cover.
        Dim right_aligned_style As New StringFormat
        right_aligned_style.Alignment = StringAlignment.Far
        right_aligned_style.LineAlignment = StringAlignment.Near

        Dim left_aligned_style As New StringFormat
        left_aligned_style.Alignment = StringAlignment.Near
        left_aligned_style.LineAlignment = StringAlignment.Near

        Dim centre_aligned_style As New StringFormat
        centre_aligned_style.Alignment = StringAlignment.Center
        centre_aligned_style.LineAlignment = StringAlignment.Near

        '4es alapertelmezett oldal, ha 4 el egyenlo akkor kirajzolja a cimlapot.
        If oldalszam = 4 Then

            '' BORÍTÓLAP '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ev.Graphics.DrawImage(My.Resources.cimlap_margo, 0, 0, 827, 1170)

            '# cím #

            Dim slmf_cimlap_kiemelt_szoveg_font As New Font("Calibri", 36, FontStyle.Bold)

            ' The title comes from ProjektC and is centred in a box 670 wide and 128 tall. At 36
            ' point, a long title wraps onto further lines inside the box instead of running past
            ' the side margins, and anything beyond the box height is clipped.
            Dim slmf_cimlap_kiemelt_szoveg_value As String = ProjektC.Text
            ' The same RGB 11, 114, 178 value is used for every blue heading, table header band
            ' and dark rule in this handler. Changing that colour means changing each occurrence
            ' separately.
            Dim slmf_cimlap_kiemelt_szoveg_color As Color = Color.FromArgb(11, 114, 178)
            Dim slmf_cimlap_kiemelt_szoveg_brush As New SolidBrush(slmf_cimlap_kiemelt_szoveg_color)
            Dim slmf_cimlap_kiemelt_szoveg_rectangle As New Rectangle(80, 355, 670, 128)

            ev.Graphics.DrawString(slmf_cimlap_kiemelt_szoveg_value, slmf_cimlap_kiemelt_szoveg_font, slmf_cimlap_kiemelt_szoveg_brush, slmf_cimlap_kiemelt_szoveg_rectangle, centre_aligned_style)


            '# cégnév #

            Dim slmf_cimlap_cegnev_font As New Font("Calibri", 18, FontStyle.Bold)
            ' CegnevL, CimL, EmailL and TelefonL are the same labels the right-hand column of the
            ' next page prints, so the cover and page two show identical company details.
            Dim slmf_cimlap_cegnev_rectangle As New Rectangle(80, 540, 670, 30)

            ev.Graphics.DrawString(CegnevL.Text, slmf_cimlap_cegnev_font, Brushes.Black, slmf_cimlap_cegnev_rectangle, centre_aligned_style)

            '# cég adatok, cím, mail, telefon, adószám, stb. #

            Dim slmf_cimlap_adat_font_big As New Font("Calibri", 18, FontStyle.Regular)
            Dim slmf_cimlap_adat_font_small As New Font("Calibri", 12, FontStyle.Regular)
            ' slmf_cimlap_adat_top steps the rows down: address at 565, e-mail at 565 + 40 = 605,
            ' phone at 605 + 20 = 625. Each rectangle is 40 high, so a two-line address still ends
            ' above the e-mail row, while e-mail and phone are only 20 apart.
            Dim slmf_cimlap_adat_top As Integer = 565
            Dim slmf_cimlap_adat_rectangle As New Rectangle(80, slmf_cimlap_adat_top, 670, 40)
            Dim slmf_cimlap_adat_rectangle_mail As Rectangle
            Dim slmf_cimlap_adat_rectangle_telefon As Rectangle

            ev.Graphics.DrawString(CimL.Text, slmf_cimlap_adat_font_small, Brushes.Black, slmf_cimlap_adat_rectangle, centre_aligned_style)
            slmf_cimlap_adat_top = slmf_cimlap_adat_top + 40
            slmf_cimlap_adat_rectangle_mail = New Rectangle(80, slmf_cimlap_adat_top, 670, 40)
            ev.Graphics.DrawString(EmailL.Text, slmf_cimlap_adat_font_small, Brushes.Black, slmf_cimlap_adat_rectangle_mail, centre_aligned_style)
            slmf_cimlap_adat_top = slmf_cimlap_adat_top + 20
            slmf_cimlap_adat_rectangle_telefon = New Rectangle(80, slmf_cimlap_adat_top, 670, 40)
            ev.Graphics.DrawString(TelefonL.Text, slmf_cimlap_adat_font_small, Brushes.Black, slmf_cimlap_adat_rectangle_telefon, centre_aligned_style)


        End If

        ' Page two of five draws a header line and two side-by-side columns: client fields from
        ' the T text boxes starting at x 80, and company fields from the L labels starting at x
        ' 415. Below them it stacks building data, the glazing description, the project goal and
        ' an optional note.
        If oldalszam = 3 Then

            '' FELADÓK ÉS CÍMZETTEK ''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            '# oldalfejléc #    
            Dim oldal_fejlec_font As New Font("Calibri", 8, FontStyle.Regular)
            ' The header sits at the top right of every inner page: 194 + 555 ends at 749,
            ' matching the right edge of the body blocks (80 + 670 = 750). The page number in the
            ' text is fixed in each block, so adding or removing a page means editing every "/ 5"
            ' together with the counter values.
            Dim oldal_fejlec_rectangle As New Rectangle(194, 82, 555, 15)

            ' Now() is read at print time, so the header shows the printing date, formatted as
            ' year.month.day with a trailing dot. Each inner page reads the clock again.
            Dim datum = Now()
            Dim datum_szoveg As String = Format(datum, "yyyy.MM.dd.")

            ev.Graphics.DrawString(ProjektC.Text + " • " + datum_szoveg + " • oldal: 2 / 5", oldal_fejlec_font, New SolidBrush(System.Drawing.Color.Black), oldal_fejlec_rectangle, right_aligned_style)

            '# FELADÓK ÉS CÍMZETTEK ARKOD # 

            Dim asm_oszlop_nevek_font As New Font("Calibri", 16, FontStyle.Bold)

            Dim asm_ugyfel_nev_rectangle As New Rectangle(80, 145, 335, 24)
            ev.Graphics.DrawString("ÜGYFÉL ADATAI", asm_oszlop_nevek_font, New SolidBrush(Color.FromArgb(11, 114, 178)), asm_ugyfel_nev_rectangle, left_aligned_style)

            Dim asm_cyleria_nev_rectangle As New Rectangle(415, 145, 335, 24)
            ev.Graphics.DrawString("CYLERIA TELEPÍTŐ", asm_oszlop_nevek_font, New SolidBrush(Color.FromArgb(11, 114, 178)), asm_cyleria_nev_rectangle, left_aligned_style)

            ' Each field is a label/value pair on one row. The label is right-aligned in a
            ' 110-wide box ending at x 190, and the value is left-aligned from x 200 with width
            ' 200. Row tops step by 20 for single-line fields, with 40 or 60 reserved where the
            ' name or address may wrap. The gap between 305 and 345 separates the upper group from
            ' the Kapcsolat group.
            ev.Graphics.DrawString("Ügyfél neve:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 185, 110, 40), right_aligned_style)
            ev.Graphics.DrawString(UgyfelC.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 185, 200, 40), left_aligned_style)

            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 225, 110, 60), right_aligned_style)
            ev.Graphics.DrawString(CimT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 225, 200, 60), left_aligned_style)

            ev.Graphics.DrawString("Adószám:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 285, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(AdoszamT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 285, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("Cégjegyzék:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 305, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(CegjegyzekT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 305, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("Kapcsolat:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 345, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(KapcsolatT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 345, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("e-mail:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 365, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(EmailT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 365, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("telefon:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 385, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(TelefonT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 385, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("fax:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 405, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(FaxT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 405, 200, 20), left_aligned_style)

            '######################################################################################################################
            '######################################################################################################################
            '######################################################################################################################

            ev.Graphics.DrawString("Cyleria:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 185, 110, 40), right_aligned_style)
            ' The right column repeats the left layout shifted by 335 (labels 80 to 415, values
            ' 200 to 530) on the same row tops, so each company field lines up with the matching
            ' client field.
            ev.Graphics.DrawString(CegnevL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 185, 200, 40), left_aligned_style)

            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 225, 110, 60), right_aligned_style)
            ev.Graphics.DrawString(CimL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 225, 200, 60), left_aligned_style)

            ev.Graphics.DrawString("Adószám:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 285, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(AdoszamL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 285, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("Cégjegyzék:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 305, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(CégjegyzékL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 305, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("Kapcsolat:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 345, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(KapcsolatL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 345, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("e-mail:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 365, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(EmailL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 365, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("telefon:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 385, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(TelefonL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 385, 200, 20), left_aligned_style)

            ev.Graphics.DrawString("fax:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(415, 405, 110, 20), right_aligned_style)
            ev.Graphics.DrawString(FaxL.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(530, 405, 200, 20), left_aligned_style)

            '##########################################################################################################################


            '### ÉPÜELT ADATAI ### 

            '# oszlop elválasztó vonal #
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, 445, 670, 5)

            '# oszlop neve #

            ev.Graphics.DrawString("ÉPÜLET ADATAI", asm_oszlop_nevek_font, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 465, 670, 24), left_aligned_style)

            '# oszlop kiírásai #

            ev.Graphics.DrawString("Épület:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 500, 110, 40), right_aligned_style)
            ' The building name gets 40 and its address 60, the same heights as the client name
            ' and address rows, so both may wrap onto extra lines without touching the next row.
            ev.Graphics.DrawString(EpuletT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 500, 200, 40), left_aligned_style)

            ev.Graphics.DrawString("Cím:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 540, 110, 60), right_aligned_style)
            ev.Graphics.DrawString(EpuletCimT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(200, 540, 200, 60), left_aligned_style)

            '### ÜVEGEK LEÍRÁSA ###

            '# oszlop neve #

            ev.Graphics.DrawString("ÜVEGFELÜLET LEÍRÁSA", asm_oszlop_nevek_font, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 610, 670, 24), left_aligned_style)

            '# oszlop kiírásai #

            '#üvegrendszer leirasa#
            Dim leiras_magassag As Integer = ((LeirasT.Text.Length / 55) * 20)
            ' The box height for LeirasT is estimated from its length at 55 characters per 20-high
            ' line, then kept between 20 and 180. For example, 110 characters give 110 / 55 * 20 =
            ' 40. 30 characters give about 10.9, which is stored as 11 and raised to 20. 600
            ' characters give about 218, which is cut to 180, and the excess text is clipped.
            ' Every block below on this page is positioned relative to this height.
            If leiras_magassag < 20 Then
                leiras_magassag = 20
            End If
            If leiras_magassag > 180 Then
                leiras_magassag = 180
            End If
            ev.Graphics.DrawString(LeirasT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, 640, 670, leiras_magassag), left_aligned_style)

            '### PROJEKT JELLEMZÉS ###

            '# oszlop neve #

            ev.Graphics.DrawString("PROJEKT CÉLJA", asm_oszlop_nevek_font, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, (640 + leiras_magassag + 10), 670, 24), left_aligned_style)

            '# oszlop kiírásai #

            Dim projektcel_magassag As Integer = ((ProjektceljaT.Text.Length / 55) * 20)
            ' The goal text uses the same estimate but with a three-line cap of 60. Its heading is
            ' drawn 10 below the description box and its text 40 below it, leaving 30 for the
            ' heading itself.
            If projektcel_magassag < 20 Then
                projektcel_magassag = 20
            End If
            If projektcel_magassag > 60 Then
                projektcel_magassag = 60
            End If

            ev.Graphics.DrawString(ProjektceljaT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, (640 + leiras_magassag + 40), 670, projektcel_magassag), left_aligned_style)

            '# oszlop neve #

            If (MegjegyzesT.Text <> String.Empty) Then
                ' The note block is skipped entirely when MegjegyzesT is empty. Its heading top
                ' works out to 10 below the goal box, since 710 - 20 = 690 = 640 + 40 + 10.
                ' Example: description 40 and goal 20 give description 640–680, goal heading 690,
                ' goal text 720–740, note heading 750, and note text from 780 with a fixed height
                ' of 60.
                ev.Graphics.DrawString("MEGJEGYZÉS", asm_oszlop_nevek_font, New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, (710 + leiras_magassag + projektcel_magassag - 20), 670, 24), left_aligned_style)

                '# oszlop kiírásai #

                ev.Graphics.DrawString(MegjegyzesT.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, (710 + leiras_magassag + projektcel_magassag + 10), 670, 60), left_aligned_style)

            End If

        End If

        ' Page three of five lists each selected film once, with its name in a narrow column at
        ' the left and its description beside it. Rows grow with the description length. This
        ' block never starts a new page, so the page height limits how many films are visible.
        If oldalszam = 2 Then

            '' JAVASOLT FÓLIÁK LISTÁJA ''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            '# Kiírások #

            'Fejléc
            ev.Graphics.DrawString("JAVASOLT FÓLIA ADATAI", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 145, 335, 24), left_aligned_style)

            '# oldalfejléc #    
            Dim oldal_fejlec_font As New Font("Calibri", 8, FontStyle.Regular)
            Dim oldal_fejlec_rectangle As New Rectangle(194, 82, 555, 15)


            Dim datum = Now()
            Dim datum_szoveg As String = Format(datum, "yyyy.MM.dd.")

            ev.Graphics.DrawString(ProjektC.Text + " • " + datum_szoveg + " • oldal: 3 / 5", oldal_fejlec_font, New SolidBrush(System.Drawing.Color.Black), oldal_fejlec_rectangle, right_aligned_style)
            ' y holds the foliaid of the most recently drawn row, and y_position the top of the
            ' next row. Both start fresh on each call.
            Dim y As Integer = 0
            Dim y_position As Integer = 180

            Try
                ' Closing before Open lets each block start from a closed connection, whatever
                ' state an earlier block left it in. The Finally Close also runs when a read
                ' throws, so the next block again finds it closed. Every query block in this
                ' handler repeats this pattern.
                LocalhostMysql.Close()
                LocalhostMysql.Open()

                Dim leirascommand As New MySqlCommand
                With leirascommand
                    .Connection = LocalhostMysql
                    ' When the joins return several rows for one film, ordering by foliak.foliaid
                    ' puts them next to each other, and the check against y below keeps only the
                    ' first row of each run.
                    .CommandText = "Select foliak_leirasok.leiras, foliak.folia_neve, foliak.energiaszures, foliak.foliaid FROM foliak_kivalasztott LEFT JOIN foliak ON foliak.id = foliak_kivalasztott.foliaid LEFT JOIN foliak_leirasok ON foliak_leirasok.foliaid = foliak.foliaid order by foliak.foliaid;"
                    Dim leirasreader As MySqlDataReader = .ExecuteReader
                    While leirasreader.Read = True
                        'PRINTNÉL NINCS HIBÁS FOLIA
                        Dim foliaid As Integer = ((leirasreader("foliaid")).ToString)
                        ' Because y starts at 0, the first row is drawn whenever its foliaid is
                        ' not 0, and each later row only when it starts a new foliaid.
                        If (foliaid <> y) Then

                            ' Each film entry begins with a 3-high grey rule, moves 10 down, draws
                            ' name and description, then moves by the description height plus 10.
                            ' For example, an entry starting at 180 has its rule at 180 and text
                            ' from 190 to 210, and the next entry starts at 220.
                            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, y_position, 670, 3)
                            y_position = y_position + 10

                            'folia neve
                            ev.Graphics.DrawString((leirasreader("folia_neve")).ToString, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, y_position, 70, 20), right_aligned_style)

                            ' This uses the same 55-characters-per-line estimate, at least one
                            ' line (20) and capped at three lines (60).
                            Dim leiras_magassag As Integer = (((leirasreader("leiras")).ToString.Length / 55) * 20)
                            ' Example: a 140-character description gives about 50.9, stored as 51,
                            ' so the box is 51 high and the next entry starts 61 below this one's
                            ' text top.
                            If leiras_magassag > 60 Then
                                leiras_magassag = 60
                            End If
                            If leiras_magassag < 20 Then
                                leiras_magassag = 20
                            End If

                            ev.Graphics.DrawString((leirasreader("leiras")).ToString, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(160, y_position, 585, leiras_magassag), left_aligned_style)


                            y_position = y_position + (leiras_magassag + 10)

                            y = foliaid

                        End If

                    End While

                    LocalhostMysql.Close()

                End With

            Catch exs As Exception
                ' Each block's message carries its own code (NY1 to NY8, NY12, NYB1), so the code
                ' in the box tells which query failed. NY5 appears in two blocks on page five. The
                ' rows already drawn stay, and drawing continues after the Try.
                MsgBox("NY1 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            ' The light blue bar closes the list just below the last entry, or at 180 when no film
            ' was read.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, y_position, 670, 5)

        End If

        ' Page four of five first collects the selected films' names and energiaszures values for
        ' the chart. It then draws a technical table with a row for glass without film and one row
        ' per selected film, followed by the chart and five fixed explanations.
        If oldalszam = 1 Then

            '' ÖSSZEHASONLÍTÁSI GRAFIKONOK '''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)


            'OLDALFEJLÉC ELEMEK
            Dim datum = Now()
            Dim datum_szoveg As String = Format(datum, "yyyy.MM.dd.")

            ' Same header text and position as the other inner pages, written inline with a new
            ' font and rectangle.
            ev.Graphics.DrawString(ProjektC.Text + " • " + datum_szoveg + " • oldal: 4 / 5", New Font("Calibri", 8, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(194, 82, 555, 15), right_aligned_style)


            'Változóók
            Dim y As Integer = 0
            Dim y_position As Integer = 180

            ' arrTexts and arrValues are parallel lists: index i in both belongs to the same query
            ' row, so DrawBarGraph can pair names with values. A "-" is kept as the string "-",
            ' and any other value is stored as an Int32, so the value list holds mixed types.
            ' Convert.ToInt32 accepts only whole-number text. A decimal value throws before either
            ' list is appended, so both lists stay the same length and end at the previous row.
            Dim arrTexts As New ArrayList
            Dim arrValues As New ArrayList

            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()

                Dim diagramcommand As New MySqlCommand
                With diagramcommand
                    .Connection = LocalhostMysql
                    ' This query orders by foliak.foliaid, while the table below orders by
                    ' foliak_kivalasztott.id, so the chart bars and the table rows need not appear
                    ' in the same order.
                    .CommandText = "Select foliak.folia_neve, foliak.energiaszures FROM foliak_kivalasztott LEFT JOIN foliak ON foliak.id = foliak_kivalasztott.foliaid order by foliak.foliaid;"
                    Dim diagramreader As MySqlDataReader = .ExecuteReader
                    While diagramreader.Read = True
                        If (diagramreader("energiaszures")).ToString = "-" Then
                            arrValues.Add("-")
                        Else
                            arrValues.Add(Convert.ToInt32((diagramreader("energiaszures")).ToString))
                        End If

                        arrTexts.Add((diagramreader("folia_neve")).ToString)
                    End While

                    LocalhostMysql.Close()

                End With

            Catch exs As Exception
                MsgBox("NY12 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            ' From here the layout is a running y_position: heading at 190, glass type line at
            ' 220, light rule at 250, header band at 253, and the plain glass row at 270.
            y_position = y_position + 10

            'FŐCÍMEK VLT,VLR IN...
            ev.Graphics.DrawString("TECHNIKAI PARAMÉTEREK ÖSSZEHASONLÍTÁSA", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, y_position, 670, 24), left_aligned_style)
            y_position = y_position + 30

            ' The line shows the combo's displayed text, while the database lookups below use its
            ' SelectedIndex, so both refer to the same item only if the combo order matches the
            ' table ids.
            ev.Graphics.DrawString("üvegtípus:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_position, 670, 20), left_aligned_style)
            ev.Graphics.DrawString(UvegrendszerC.Text, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(155, y_position, 670, 20), left_aligned_style)
            y_position = y_position + 30

            'FÓLIA NÉLKÜLI ÜVEG
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, y_position, 670, 5)
            y_position = y_position + 3

            ' Column x ranges: name 80–190, TSER 190–250, VLT 250–330, VLR IN 330–425, VLR EX
            ' 425–530, UWINTER 600–705, with 530–600 left empty. The header, the plain glass row
            ' and the film rows all use these ranges, so changing a column means changing all
            ' three.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_position, 670, 16)
            ev.Graphics.DrawString("Fólia neve", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(80, y_position, 110, 16), right_aligned_style)
            ev.Graphics.DrawString("TSER", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(190, y_position, 60, 16), right_aligned_style)
            ev.Graphics.DrawString("VLT", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(250, y_position, 80, 16), right_aligned_style)
            ev.Graphics.DrawString("VLR IN", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(330, y_position, 95, 16), right_aligned_style)
            ev.Graphics.DrawString("VLR EX", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(425, y_position, 105, 16), right_aligned_style)
            ev.Graphics.DrawString("UWINTER", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(600, y_position, 105, 16), right_aligned_style)
            y_position = y_position + 17

            ' The white fill under the plain glass row keeps that row unshaded over the background
            ' image. Striping starts with the film rows below.
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255)), 80, y_position, 670, 16)

            Dim Besugarzas As String

            Try
                ' The glazing id is the combo position plus one, so the combo items have to be
                ' listed in uvegrendszerid order starting at 1. With nothing selected,
                ' SelectedIndex is -1 and the query asks for id 0.
                Dim Uvegrendszer = CStr(UvegrendszerC.SelectedIndex + 1)
                LocalhostMysql.Close()
                LocalhostMysql.Open()

                Dim uvegrendszercommand As New MySqlCommand
                With uvegrendszercommand
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from uvegrendszerek where uvegrendszerid = @uvegrendszerid;"
                    .Parameters.AddWithValue("@uvegrendszerid", Uvegrendszer.ToString)
                    Dim uvegrendszerreader As MySqlDataReader = .ExecuteReader
                    While uvegrendszerreader.Read = True
                        ' If several rows match, the last one wins. If none match, Besugarzas
                        ' stays Nothing, and the TSER cell below prints just " %".
                        Besugarzas = ((uvegrendszerreader("besugarzas")).ToString)

                    End While

                    LocalhostMysql.Close()

                End With

            Catch exs As Exception
                MsgBox("NY2 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            ev.Graphics.DrawString("Fólia nélküli üveg", New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_position, 110, 16), right_aligned_style)
            ' For glass without film only the TSER column carries a value; the other four cells
            ' show "-".
            ev.Graphics.DrawString((Besugarzas + " %"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(190, y_position, 60, 16), right_aligned_style)
            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(250, y_position, 80, 16), right_aligned_style)
            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(330, y_position, 95, 16), right_aligned_style)
            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(425, y_position, 105, 16), right_aligned_style)
            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(600, y_position, 105, 16), right_aligned_style)

            ' szin drives the row striping. A row with szin = 1 is filled grey and szin drops to
            ' -1, then every row adds 1. Trace from 1: row 1 grey (1 → -1 → 0), row 2 plain (0 →
            ' 1), row 3 grey, and so on, so the first film row is grey.
            Dim szin = 1

            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()

                Dim foliacommand As New MySqlCommand
                With foliacommand
                    .Connection = LocalhostMysql
                    ' Many joined columns are selected, but the loop draws only folia_neve,
                    ' energiaszures, vlt, vlr_in, vlr_ex and uwinter. Rows arrive in
                    ' foliak_kivalasztott.id order.
                    .CommandText = "Select foliak_kivalasztott.id, foliak.id, nyelv_uvegrendszerek.nev as uvegrendszer, foliak.vlt, foliak.vlr_in, foliak.vlr_ex, foliak.uwinter, foliak.folia_neve, nyelv_telepithetoseg.nev as telepithetoseg, nyelv_fenyszures.nev as fenyszures, nyelv_energiavedelem.nev as energiavedelem, nyelv_megjelenes.nev as megjelenes, nyelv_belatasvedelem.nev as belatasvedelem, nyelv_biztonsag.nev as biztonsag, foliak.energiaszures FROM foliak_kivalasztott LEFT JOIN foliak ON foliak.id = foliak_kivalasztott.foliaid LEFT JOIN nyelv_telepithetoseg ON nyelv_telepithetoseg.id = foliak.telepithetoseg LEFT JOIN nyelv_uvegrendszerek ON nyelv_uvegrendszerek.id = foliak.uvegrendszer LEFT JOIN nyelv_fenyszures ON foliak.fenyszures =  nyelv_fenyszures.id LEFT JOIN nyelv_energiavedelem ON nyelv_energiavedelem.id = foliak.energiavedelem LEFT JOIN nyelv_megjelenes ON  nyelv_megjelenes.id = foliak.megjelenes LEFT JOIN nyelv_belatasvedelem ON nyelv_belatasvedelem.id = foliak.belatasvedelem LEFT JOIN nyelv_biztonsag ON nyelv_biztonsag.id = foliak.biztonsag order by foliak_kivalasztott.id;"
                    Dim foliareader As MySqlDataReader = .ExecuteReader

                    While foliareader.Read = True

                        ' y_position advances before drawing, so the first film row lands 17 below
                        ' the plain glass row, giving 16-high cells with a 1-unit gap.
                        y_position = y_position + 17

                        If (szin = 1) Then
                            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, y_position, 670, 16)
                            szin = szin - 2
                        End If
                        szin = szin + 1


                        'folia neve
                        ev.Graphics.DrawString((foliareader("folia_neve")).ToString, New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_position, 110, 16), right_aligned_style)


                        'tser
                        ev.Graphics.DrawString(((foliareader("energiaszures")).ToString + " %"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(190, y_position, 60, 16), right_aligned_style)

                        'VLT
                        ev.Graphics.DrawString(((foliareader("vlt")).ToString + " %"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(250, y_position, 80, 16), right_aligned_style)

                        'VLR IN
                        ev.Graphics.DrawString(((foliareader("vlr_in")).ToString + " %"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(330, y_position, 95, 16), right_aligned_style)

                        'VLR EX
                        ev.Graphics.DrawString(((foliareader("vlr_ex")).ToString + " %"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(425, y_position, 105, 16), right_aligned_style)

                        'UWINTER
                        ev.Graphics.DrawString(((foliareader("uwinter")).ToString + " W/(m²×K)"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(600, y_position, 105, 16), right_aligned_style)

                    End While

                    LocalhostMysql.Close()

                End With

            Catch exs As Exception
                MsgBox("NY3 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            ' After the table come the dark 3-high rule 22 below the last row's top, the light
            ' rule 20 further down, the TSER heading 20 further, and the chart 25 further, so the
            ' chart top is 87 below the last row. With two films the last row is at 304 and the
            ' chart starts at 391.
            y_position = y_position + 22

            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_position, 670, 3)
            y_position = y_position + 20

            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, y_position, 670, 5)

            y_position = y_position + 20
            ev.Graphics.DrawString("TSER ÉRTÉKEK ÖSSZEHASONLÍTÁSA", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, y_position, 670, 24), left_aligned_style)
            y_position = y_position + 25
            Dim intChartX As Integer
            Dim intChartY As Integer
            ' DrawBarGraph is called three times with the same lists: once for Width, once for
            ' Height, and once for the image that is drawn. Each call builds the chart anew, so
            ' the sizes read match the drawn image only if it produces the same size each time.
            intChartX = DrawBarGraph(arrTexts, arrValues).Width
            intChartY = DrawBarGraph(arrTexts, arrValues).Height

            ev.Graphics.DrawImage(DrawBarGraph(arrTexts, arrValues), 80, y_position, intChartX, intChartY)

            Dim Felirat As String
            Dim Magyarazat As String
            Dim y_eltolas As Integer


            '===============================================================================================================
            'TSER MAGYARÁZAT

            Felirat = "TSER:"
            Magyarazat = "A teljes szoláris energia spektrumban százalékosan meghatározott kiszűrt energiaérték százalékban. A hővédő üvegfóliák legfontosabb mutatója, mely hővédelmi hatásfokukat mutatja. Hatalmas eltérések lehetnek különböző üvegrendszereken."
            ' The explanations start a fixed 325 below the chart top rather than intChartY below
            ' it, so the layout relies on the chart being no taller than about 325.
            y_position = y_position + 325

            ' Each explanation box uses the 55-characters-per-20 estimate with a cap of 60 and no
            ' lower bound. The TSER text is long enough to reach the cap, so its box is 60 high
            ' and the next label starts 60 + 15 = 75 lower.
            y_eltolas = (Magyarazat.Length / 55) * 20
            If y_eltolas > 60 Then
                y_eltolas = 60
            End If

            ev.Graphics.DrawString(Felirat, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, y_position, 70, 20), right_aligned_style)
            ev.Graphics.DrawString(Magyarazat, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(160, y_position, 585, y_eltolas), left_aligned_style)

            y_position = y_position + y_eltolas + 15

            'TSER MAGYARÁZAT VÉGE
            '===============================================================================================================
            'VLT MAGYARÁZAT

            Felirat = "VLT:"
            Magyarazat = "Az elektromágneses sugárzás látható fény tartományában áteresztett mennyisége százalékban."

            ' The VLT text is 90 characters: 90 / 55 * 20 ≈ 32.7, plus 5 gives about 37.7, stored
            ' as 38. Only this entry gets the extra 5.
            y_eltolas = (Magyarazat.Length / 55) * 20 + 5
            If y_eltolas > 60 Then
                y_eltolas = 60
            End If

            ev.Graphics.DrawString(Felirat, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, y_position, 70, 20), right_aligned_style)
            ev.Graphics.DrawString(Magyarazat, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(160, y_position, 585, y_eltolas), left_aligned_style)

            y_position = y_position + y_eltolas + 15

            'VLT MAGYARÁZAT VÉGE
            '===============================================================================================================
            'VLR IN MAGYARÁZAT

            Felirat = "VLR IN:"
            Magyarazat = "Az elektromágneses sugárzás látható fény tartományában a belső tér felé visszatükrözött mennyisége százalékban."

            ' The VLR IN text is 111 characters, giving about 40.4, stored as 40. The VLR EX text
            ' below has the same length and also gets 40.
            y_eltolas = (Magyarazat.Length / 55) * 20
            If y_eltolas > 60 Then
                y_eltolas = 60
            End If

            ev.Graphics.DrawString(Felirat, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, y_position, 70, 20), right_aligned_style)
            ev.Graphics.DrawString(Magyarazat, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(160, y_position, 585, y_eltolas), left_aligned_style)

            y_position = y_position + y_eltolas + 15

            'VLR IN MAGYARÁZAT VÉGE
            '===============================================================================================================
            'VLR EX MAGYARÁZAT

            Felirat = "VLR EX:"
            Magyarazat = "Az elektromágneses sugárzás látható fény tartományában a külső tér felé visszatükrözött mennyisége százalékban."

            y_eltolas = (Magyarazat.Length / 55) * 20
            If y_eltolas > 60 Then
                y_eltolas = 60
            End If

            ev.Graphics.DrawString(Felirat, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, y_position, 70, 20), right_aligned_style)
            ev.Graphics.DrawString(Magyarazat, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(160, y_position, 585, y_eltolas), left_aligned_style)

            y_position = y_position + y_eltolas + 15

            'VLR EX MAGYARÁZAT VÉGE
            '===============================================================================================================
            'UWINTER MAGYARÁZAT

            Felirat = "UWINTER:"
            Magyarazat = "Megmutatja, hogy az üvegszerkezeten egységnyi idő alatt mennyi energia távozik."

            ' The UWINTER text is 79 characters, giving about 28.7, stored as 29. It is the last
            ' block on the page, so y_position is not advanced after it.
            y_eltolas = (Magyarazat.Length / 55) * 20
            If y_eltolas > 60 Then
                y_eltolas = 60
            End If

            ev.Graphics.DrawString(Felirat, New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(System.Drawing.Color.Black), New Rectangle(80, y_position, 70, 20), right_aligned_style)
            ev.Graphics.DrawString(Magyarazat, New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(System.Drawing.Color.Black), New Rectangle(160, y_position, 585, y_eltolas), left_aligned_style)

            'UWINTER MAGYARÁZAT VÉGE
            '===============================================================================================================
        End If

        ' Page five of five draws, in order: a table of irradiated surfaces with totals; energy
        ' let in and kept out for plain glass and for each selected film; a savings table driven
        ' by the cooling figures; and, only for IdotartamC index 2, a winter table. All of it
        ' shares one running y_poszicio.
        If oldalszam = 0 Then

            '' ENERGETIKAI ADATOK ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ev.Graphics.DrawImage(My.Resources.oldalak_teljes_margoval, 0, 0, 827, 1170)

            '# KIÍRÁSOK #

            ev.Graphics.DrawString("ENERGETIKAI ADATOK", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, 145, 335, 24), left_aligned_style)

            '# oldalfejléc #    
            Dim oldal_fejlec_font As New Font("Calibri", 8, FontStyle.Regular)
            Dim oldal_fejlec_rectangle As New Rectangle(194, 82, 555, 15)

            Dim datum = Now()
            Dim datum_szoveg As String = Format(datum, "yyyy.MM.dd.")

            ev.Graphics.DrawString(ProjektC.Text + " • " + datum_szoveg + " • oldal: 5 / 5", oldal_fejlec_font, New SolidBrush(System.Drawing.Color.Black), oldal_fejlec_rectangle, right_aligned_style)


            '# kiírások #

            Dim y_poszicio = 150

            ' y_poszicio goes from 150 to 170 for the IdotartamC line, then 200 for the light
            ' rule, 203 for the header band, and 220 for the first surface row.
            y_poszicio = y_poszicio + 20
            ev.Graphics.DrawString("időtartam:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 670, 20), left_aligned_style)
            ev.Graphics.DrawString((IdotartamC.Text), New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(155, y_poszicio, 670, 20), left_aligned_style)
            y_poszicio = y_poszicio + 30

            'TÁBLÁZAT
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, y_poszicio, 670, 5)
            y_poszicio = y_poszicio + 3
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_poszicio, 670, 16)
            ev.Graphics.DrawString("Tájolás", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(80, y_poszicio, 50, 16), right_aligned_style)
            ev.Graphics.DrawString("Dőlészszög", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(130, y_poszicio, 80, 16), right_aligned_style)
            ev.Graphics.DrawString("Felület", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(210, y_poszicio, 80, 16), right_aligned_style)
            ev.Graphics.DrawString("Üvegfelületre eső energia", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(580, y_poszicio, 170, 16), right_aligned_style)

            ' Here szin starts at 0, so the first surface row is plain and the second grey, the
            ' reverse of the film tables.
            Dim szin = 0
            ' Foliasor starts at 0 and grows by felulet for each surface row read. It stays 0 when
            ' the table is empty or the query fails before the first row.
            Dim Foliasor As Double = 0

            Try
                szin = 0
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                Dim feluletcommand As New MySqlCommand
                With feluletcommand
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from besugarzott_feluletek order by id;"
                    Dim feluletreader As MySqlDataReader = .ExecuteReader
                    While feluletreader.Read = True

                        y_poszicio = y_poszicio + 17

                        If (szin = 1) Then
                            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, y_poszicio, 670, 16)
                            szin = szin - 2
                        End If
                        szin = szin + 1

                        ev.Graphics.DrawString((feluletreader("tajolas")).ToString, New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 50, 16), right_aligned_style)
                        ev.Graphics.DrawString(((feluletreader("dolesszog")).ToString + " °"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(130, y_poszicio, 80, 16), right_aligned_style)
                        ' Double + String adds numerically, so decimal areas are summed as they
                        ' are. Foliasor is used again as the total area in the winter balance.
                        Foliasor = Foliasor + (feluletreader("felulet")).ToString
                        ev.Graphics.DrawString(((feluletreader("felulet")).ToString & " m²"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(210, y_poszicio, 80, 16), right_aligned_style)
                        ' Each row's energia is printed as stored. The total beneath this column
                        ' is not summed from these rows; it is taken from besugarzotto.
                        ev.Graphics.DrawString(((feluletreader("energia")).ToString & " kW / év"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(580, y_poszicio, 170, 16), right_aligned_style)

                    End While

                    LocalhostMysql.Close()

                End With

            Catch exs As Exception
                MsgBox("NY4 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            ' The totals row continues the stripe sequence. With three surface rows szin ends at 1
            ' (0 → 1, 1 → 0, 0 → 1), so the totals row is grey. With two rows it ends at 0 and
            ' stays plain.
            y_poszicio = y_poszicio + 17

            If (szin = 1) Then
                ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, y_poszicio, 670, 16)
                szin = szin - 2
            End If

            ' Foliasor.ToString uses the current culture, so a fractional total prints with the
            ' local decimal separator. For example, 12.5 and 7.25 give 19.75 m².
            ev.Graphics.DrawString((String.Concat("összesen: ", Foliasor.ToString + " m²")), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(190, y_poszicio, 100, 16), right_aligned_style)
            ' besugarzotto is also the base for every let-in, kept-out and savings figure below,
            ' so the printed total and those calculations always agree.
            ev.Graphics.DrawString((String.Concat("összesen: ", besugarzotto.Text + " kW / év")), New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(580, y_poszicio, 170, 16), right_aligned_style)

            y_poszicio = y_poszicio + 22
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_poszicio, 670, 3)
            y_poszicio = y_poszicio + 10
            ev.Graphics.DrawString("MEGTAKARÍTÁS", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, y_poszicio, 335, 24), left_aligned_style)
            y_poszicio = y_poszicio + 25

            ev.Graphics.DrawString("üvegtípus:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 670, 20), left_aligned_style)
            ev.Graphics.DrawString((UvegrendszerC.Text), New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(155, y_poszicio, 670, 20), left_aligned_style)
            y_poszicio = y_poszicio + 30

            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, y_poszicio, 670, 5)
            y_poszicio = y_poszicio + 3
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_poszicio, 670, 16)
            ev.Graphics.DrawString("Fólia neve", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)
            ev.Graphics.DrawString("Besugárzott energia", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(400, y_poszicio, 130, 16), right_aligned_style)
            ev.Graphics.DrawString("Kívül tartott energia", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(580, y_poszicio, 170, 16), right_aligned_style)

            ' The plain glass row of the next table needs besugarzas again. Locals from page four
            ' do not survive between calls, so the same lookup is repeated here.
            y_poszicio = y_poszicio + 17

            Dim Besugarzas As String

            Try
                Dim Uvegrendszer = CStr(UvegrendszerC.SelectedIndex + 1)
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                Dim uvegrendszercommand As New MySqlCommand
                With uvegrendszercommand
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from uvegrendszerek where uvegrendszerid = @uvegrendszerid;"
                    .Parameters.AddWithValue("@uvegrendszerid", Uvegrendszer.ToString)
                    Dim uvegrendszerreader As MySqlDataReader = .ExecuteReader
                    While uvegrendszerreader.Read = True
                        Besugarzas = ((uvegrendszerreader("besugarzas")).ToString)
                    End While
                    LocalhostMysql.Close()
                End With

            Catch exs As Exception
                MsgBox("NY5 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try


            Dim kiszurt As String
            Dim kivul As String

            ' kiszurt is besugarzotto times (1 - besugarzas / 100) and kivul is besugarzotto times
            ' besugarzas / 100, both rounded. With 10000 and 40 they are 6000 and 4000. kiszurt
            ' goes under "Besugárzott energia" and kivul under "Kívül tartott energia".
            ' besugarzotto.Text is converted to a number outside any Try, so it has to hold a
            ' number when this page prints.
            kiszurt = Math.Round(besugarzotto.Text * (1 - (Besugarzas / 100)))
            ' Math.Round rounds halves to the nearest even number, so 2.5 becomes 2 and 3.5
            ' becomes 4. The Double result is stored as text such as "4000".
            kivul = Math.Round(besugarzotto.Text * Besugarzas / 100)

            ev.Graphics.DrawString("Fólia nélküli üveg", New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)
            ev.Graphics.DrawString((kiszurt.ToString & " kW"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(400, y_poszicio, 130, 16), right_aligned_style)
            ev.Graphics.DrawString((kivul.ToString & " kW"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(580, y_poszicio, 170, 16), right_aligned_style)

            ' szin restarts at 1 so the first film row of this table is grey, like the film table
            ' on page four.
            szin = 1

            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                Dim foliacommand As New MySqlCommand
                With foliacommand
                    .Connection = LocalhostMysql
                    .CommandText = "Select foliak_kivalasztott.id, foliak.id, nyelv_uvegrendszerek.nev as uvegrendszer, foliak.folia_neve, nyelv_telepithetoseg.nev as telepithetoseg, nyelv_fenyszures.nev as fenyszures, nyelv_energiavedelem.nev as energiavedelem, nyelv_megjelenes.nev as megjelenes, nyelv_belatasvedelem.nev as belatasvedelem, nyelv_biztonsag.nev as biztonsag, foliak.energiaszures as energiaszures FROM foliak_kivalasztott LEFT JOIN foliak ON foliak.id = foliak_kivalasztott.foliaid LEFT JOIN nyelv_telepithetoseg ON nyelv_telepithetoseg.id = foliak.telepithetoseg LEFT JOIN nyelv_uvegrendszerek ON nyelv_uvegrendszerek.id = foliak.uvegrendszer LEFT JOIN nyelv_fenyszures ON foliak.fenyszures =  nyelv_fenyszures.id LEFT JOIN nyelv_energiavedelem ON nyelv_energiavedelem.id = foliak.energiavedelem LEFT JOIN nyelv_megjelenes ON  nyelv_megjelenes.id = foliak.megjelenes LEFT JOIN nyelv_belatasvedelem ON nyelv_belatasvedelem.id = foliak.belatasvedelem LEFT JOIN nyelv_biztonsag ON nyelv_biztonsag.id = foliak.biztonsag order by foliak_kivalasztott.id;"
                    Dim foliareader As MySqlDataReader = .ExecuteReader

                    While foliareader.Read = True

                        y_poszicio = y_poszicio + 17

                        If (szin = 1) Then
                            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, y_poszicio, 670, 16)
                            szin = szin - 2
                        End If
                        szin = szin + 1

                        'folia neve
                        ev.Graphics.DrawString((foliareader("folia_neve")).ToString, New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)

                        'folia keszletrol a szuresi ertek (besugarzott energia)
                        If (((foliareader("energiaszures")).ToString <> "-")) Then
                            ' Each film repeats the plain glass split, with its own energiaszures
                            ' in place of besugarzas. With 10000 and 55 it prints 4500 under the
                            ' first column and 5500 under the second. Films whose energiaszures is
                            ' "-" get dashes in both cells.
                            Dim kiszurt2 As String = Math.Round(besugarzotto.Text * (1 - ((foliareader("energiaszures")).ToString / 100)))
                            Dim kivul2 As String = Math.Round(besugarzotto.Text * (foliareader("energiaszures")).ToString / 100)
                            ev.Graphics.DrawString((kiszurt2.ToString & " kW"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(400, y_poszicio, 130, 16), right_aligned_style)
                            ev.Graphics.DrawString((kivul2.ToString & " kW"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(580, y_poszicio, 170, 16), right_aligned_style)
                        Else
                            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(400, y_poszicio, 130, 16), right_aligned_style)
                            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(580, y_poszicio, 170, 16), right_aligned_style)
                        End If

                    End While

                    LocalhostMysql.Close()

                End With

            Catch exs As Exception
                MsgBox("NY6 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            y_poszicio = y_poszicio + 22
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_poszicio, 670, 3)
            y_poszicio = y_poszicio + 10
            ev.Graphics.DrawString("ENERGIAMEGTAKARÍTÁS", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, y_poszicio, 335, 24), left_aligned_style)
            y_poszicio = y_poszicio + 25

            ' The cooling and input fields are printed as typed with " kW" appended, so an empty
            ' field prints just " kW".
            ev.Graphics.DrawString("Hűtő teljesítmény:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 670, 20), left_aligned_style)
            ev.Graphics.DrawString((HutoenergiaT.Text + " kW"), New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(210, y_poszicio, 670, 20), left_aligned_style)

            ev.Graphics.DrawString("Teljesítmény felvétel:", New Font("Calibri", 12, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(300, y_poszicio, 670, 20), left_aligned_style)
            ev.Graphics.DrawString((FelvettenergiaT.Text + " kW"), New Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(450, y_poszicio, 670, 20), left_aligned_style)

            Dim cop_h1 As String
            ' cop_h3 is HutoenergiaT divided by FelvettenergiaT, e.g. 3.5 / 1 gives 3.5. It is set
            ' only when both fields are filled and the power input is not 0; otherwise it stays
            ' Nothing and the savings columns show "-". And evaluates both sides, which is
            ' harmless here since both sides are plain Text comparisons.
            If HutoenergiaT.Text <> String.Empty Then
                cop_h1 = HutoenergiaT.Text
            End If

            Dim cop_h2 As String
            If FelvettenergiaT.Text <> String.Empty Then
                cop_h2 = FelvettenergiaT.Text
            End If

            Dim cop_h3 As String
            If FelvettenergiaT.Text <> String.Empty And HutoenergiaT.Text <> String.Empty AndAlso Val(FelvettenergiaT.Text) <> 0 Then
                ' The quotient is kept as text, and the savings loop converts it back with the
                ' current culture, so it round-trips through the same number format.
                cop_h3 = (cop_h1 / cop_h2)
            End If

            y_poszicio = y_poszicio + 30

            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, y_poszicio, 670, 5)
            y_poszicio = y_poszicio + 3
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_poszicio, 670, 16)
            ev.Graphics.DrawString("Fólia neve", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)
            ev.Graphics.DrawString("Energiamegtakarítás", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(270, y_poszicio, 145, 16), right_aligned_style)
            ev.Graphics.DrawString("Költségmegtakarítás", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(460, y_poszicio, 140, 16), right_aligned_style)
            ev.Graphics.DrawString("CO2 csökkenés", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(610, y_poszicio, 140, 16), right_aligned_style)

            szin = 1

            ' These are declared once and overwritten for each film. Only the branch that draws
            ' them assigns them, so a dash row never shows values from an earlier film.
            Dim kiszurt3 As String
            Dim kivul3 As String
            Dim supercop_h1 As String
            Dim araram As Integer
            Dim arambol As String
            Dim kg As String


            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                Dim foliacommand As New MySqlCommand
                With foliacommand
                    .Connection = LocalhostMysql
                    .CommandText = "Select foliak_kivalasztott.id, foliak.id, nyelv_uvegrendszerek.nev as uvegrendszer, foliak.folia_neve, nyelv_telepithetoseg.nev as telepithetoseg, nyelv_fenyszures.nev as fenyszures, nyelv_energiavedelem.nev as energiavedelem, nyelv_megjelenes.nev as megjelenes, nyelv_belatasvedelem.nev as belatasvedelem, nyelv_biztonsag.nev as biztonsag, foliak.energiaszures as energiaszures FROM foliak_kivalasztott LEFT JOIN foliak ON foliak.id = foliak_kivalasztott.foliaid LEFT JOIN nyelv_telepithetoseg ON nyelv_telepithetoseg.id = foliak.telepithetoseg LEFT JOIN nyelv_uvegrendszerek ON nyelv_uvegrendszerek.id = foliak.uvegrendszer LEFT JOIN nyelv_fenyszures ON foliak.fenyszures =  nyelv_fenyszures.id LEFT JOIN nyelv_energiavedelem ON nyelv_energiavedelem.id = foliak.energiavedelem LEFT JOIN nyelv_megjelenes ON  nyelv_megjelenes.id = foliak.megjelenes LEFT JOIN nyelv_belatasvedelem ON nyelv_belatasvedelem.id = foliak.belatasvedelem LEFT JOIN nyelv_biztonsag ON nyelv_biztonsag.id = foliak.biztonsag order by foliak_kivalasztott.id;"
                    Dim foliareader As MySqlDataReader = .ExecuteReader

                    While foliareader.Read = True

                        y_poszicio = y_poszicio + 17

                        If (szin = 1) Then
                            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, y_poszicio, 670, 16)
                            szin = szin - 2
                        End If
                        szin = szin + 1

                        'folia neve
                        ev.Graphics.DrawString((foliareader("folia_neve")).ToString, New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)

                        'folia keszletrol a szuresi ertek (besugarzott energia)
                        If (((foliareader("energiaszures")).ToString <> "-")) And cop_h3 IsNot Nothing Then
                            ' Trace for one film, with besugarzotto 10000, energiaszures 55,
                            ' cop_h3 3.5 and AramaraT 40. kivul3 = 5500. supercop_h1 = 5500 / 3.5
                            ' ≈ 1571.4 → 1571 kW. arambol = 1571 × 40 = 62840 Ft. kg = 1571 × 1340
                            ' / 1000 ≈ 2105.1 → 2105 kg.
                            kiszurt3 = Math.Round(besugarzotto.Text * (1 - ((foliareader("energiaszures")).ToString / 100)))
                            kivul3 = Math.Round(besugarzotto.Text * (foliareader("energiaszures")).ToString / 100)
                            supercop_h1 = Math.Round(kivul3 / cop_h3)

                            araram = 0
                            If (AramaraT.Text <> String.Empty) Then
                                ' araram is an Integer, so a fractional price in AramaraT is
                                ' rounded to a whole number on assignment. An empty field leaves
                                ' 0, and the cost column then shows 0 Ft.
                                araram = AramaraT.Text
                            End If

                            arambol = Math.Round(supercop_h1 * araram)
                            ' kg depends only on supercop_h1, scaled by the 1340 / 1000 factor,
                            ' and not on the price.
                            kg = Math.Round(supercop_h1 * 1340 / 1000)

                            ev.Graphics.DrawString((supercop_h1.ToString & " kW"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(270, y_poszicio, 145, 16), right_aligned_style)
                            ev.Graphics.DrawString((arambol.ToString & " Ft"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(460, y_poszicio, 140, 16), right_aligned_style)
                            ev.Graphics.DrawString((kg.ToString & " kg"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(610, y_poszicio, 140, 16), right_aligned_style)
                        Else
                            ' A film gets three dashes when its energiaszures is "-", or when
                            ' cop_h3 was never set because a cooling field is empty or the input
                            ' power is 0.
                            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(270, y_poszicio, 145, 16), right_aligned_style)
                            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(460, y_poszicio, 140, 16), right_aligned_style)
                            ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(610, y_poszicio, 140, 16), right_aligned_style)
                        End If

                    End While

                    LocalhostMysql.Close()

                End With

            Catch exs As Exception
                MsgBox("NY7 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            ' The winter table is drawn only when IdotartamC has its third item (index 2)
            ' selected; otherwise the page goes straight to the closing rule. It uses
            ' besugarzottotel instead of besugarzotto and reads the glazing value again.
            If IdotartamC.SelectedIndex = 2 Then
                y_poszicio = y_poszicio + 32
                ev.Graphics.DrawString("TÉLI ENERGIAEGYENLEG", New Font("Calibri", 16, FontStyle.Bold), New SolidBrush(Color.FromArgb(11, 114, 178)), New Rectangle(80, y_poszicio, 335, 24), left_aligned_style)
                y_poszicio = y_poszicio + 25

                ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(190, 231, 251)), 80, y_poszicio, 670, 5)
                y_poszicio = y_poszicio + 3
                ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_poszicio, 670, 16)
                ev.Graphics.DrawString("Fólia neve", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)
                ev.Graphics.DrawString("Bent tartott energia", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(255, 255, 255)), New Rectangle(270, y_poszicio, 140, 16), right_aligned_style)

                y_poszicio = y_poszicio + 17

                Try
                    Dim Uvegrendszer = CStr(UvegrendszerC.SelectedIndex + 1)
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim uvegrendszercommand As New MySqlCommand
                    With uvegrendszercommand
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from uvegrendszerek where uvegrendszerid = @uvegrendszerid;"
                        .Parameters.AddWithValue("@uvegrendszerid", Uvegrendszer.ToString)
                        Dim uvegrendszerreader As MySqlDataReader = .ExecuteReader
                        While uvegrendszerreader.Read = True
                            Besugarzas = ((uvegrendszerreader("besugarzas")).ToString)
                        End While
                        LocalhostMysql.Close()
                    End With

                Catch exs As Exception
                    MsgBox("NY5 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
                Finally
                    LocalhostMysql.Close()
                End Try

                ' besugarzottotel.Text is converted outside any Try, so it has to hold a number
                ' whenever index 2 is selected.
                kiszurt = Math.Round(besugarzottotel.Text * (1 - (Besugarzas / 100)))
                kivul = Math.Round(besugarzottotel.Text * Besugarzas / 100)

                ev.Graphics.DrawString("Fólia nélküli üveg", New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)
                ' The plain glass row shows only a dash in the kept-in column. The per-film values
                ' below are differences measured against the glass value read next.
                ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(270, y_poszicio, 140, 16), right_aligned_style)

                Dim bent As Integer = Math.Round(kiszurt - kivul)

                'Feltöltjük a bent tartott értékeket.
                Dim bentvan As Integer
                Try
                    Dim Uvegrendszer = CStr(UvegrendszerC.SelectedIndex + 1)
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim telicommand As New MySqlCommand
                    With telicommand
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from uvegrendszerek_teli where id = @id;"
                        .Parameters.AddWithValue("@id", Uvegrendszer.ToString)
                        Dim telireader As MySqlDataReader = .ExecuteReader
                        While telireader.Read = True
                            ' bentvan comes from uvegrendszerek_teli, matched by the same
                            ' SelectedIndex + 1 as the glazing lookups. Because it is an Integer,
                            ' a fractional stored value is rounded on assignment, and with no
                            ' matching row it stays 0.
                            bentvan = ((telireader("teli_benntartott").ToString))

                        End While
                        LocalhostMysql.Close()
                    End With

                Catch exs As Exception
                    MsgBox("NYB1 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
                Finally
                    LocalhostMysql.Close()
                End Try

                Try
                    ' szin restarts at 1, so the first winter film row is grey like the other film
                    ' tables on this page.
                    szin = 1
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()

                    Dim telifoliacommand As New MySqlCommand
                    With telifoliacommand
                        .Connection = LocalhostMysql
                        .CommandText = "Select foliak_kivalasztott.id, foliak.id, foliak.teli_bent_tartott, nyelv_uvegrendszerek.nev as uvegrendszer, foliak.folia_neve, nyelv_telepithetoseg.nev as telepithetoseg, nyelv_fenyszures.nev as fenyszures, nyelv_energiavedelem.nev as energiavedelem, nyelv_megjelenes.nev as megjelenes, nyelv_belatasvedelem.nev as belatasvedelem, nyelv_biztonsag.nev as biztonsag, foliak.energiaszures as energiaszures FROM foliak_kivalasztott LEFT JOIN foliak ON foliak.id = foliak_kivalasztott.foliaid LEFT JOIN nyelv_telepithetoseg ON nyelv_telepithetoseg.id = foliak.telepithetoseg LEFT JOIN nyelv_uvegrendszerek ON nyelv_uvegrendszerek.id = foliak.uvegrendszer LEFT JOIN nyelv_fenyszures ON foliak.fenyszures =  nyelv_fenyszures.id LEFT JOIN nyelv_energiavedelem ON nyelv_energiavedelem.id = foliak.energiavedelem LEFT JOIN nyelv_megjelenes ON  nyelv_megjelenes.id = foliak.megjelenes LEFT JOIN nyelv_belatasvedelem ON nyelv_belatasvedelem.id = foliak.belatasvedelem LEFT JOIN nyelv_biztonsag ON nyelv_biztonsag.id = foliak.biztonsag order by foliak_kivalasztott.id;"
                        Dim telifoliareader As MySqlDataReader = .ExecuteReader
                        While telifoliareader.Read = True


                            y_poszicio = y_poszicio + 17

                            If (szin = 1) Then
                                ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(231, 231, 231)), 80, y_poszicio, 670, 16)
                                szin = szin - 2
                            End If
                            szin = szin + 1

                            'folia neve
                            ev.Graphics.DrawString((telifoliareader("folia_neve")).ToString, New Font("Calibri", 10, FontStyle.Bold), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(80, y_poszicio, 130, 16), right_aligned_style)

                            'folia keszletrol a szuresi ertek (besugarzott energia)
                            If (((telifoliareader("energiaszures")).ToString <> "-")) Then
                                ' teli_kulonbseg is (bentvan - teli_bent_tartott) × Foliasor,
                                ' rounded, so it scales the per-film difference by the total
                                ' surface area from the first table. For example, bentvan 3,
                                ' teli_bent_tartott 1.8 and 120 m² give 1.2 × 120 = 144 kW. A film
                                ' whose teli_bent_tartott exceeds bentvan gets a negative value.
                                Dim teli_kulonbseg As String = Math.Round((bentvan - (telifoliareader("teli_bent_tartott")).ToString) * Foliasor)

                                Dim teli_kiszurt As String = Math.Round(besugarzottotel.Text * (telifoliareader("energiaszures")).ToString / 100)

                                ev.Graphics.DrawString((teli_kulonbseg & " kW"), New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(270, y_poszicio, 145, 16), right_aligned_style)

                                Dim teli_bent As Integer

                                teli_bent = Math.Round(-(teli_kiszurt - kivul) + teli_kulonbseg)


                            Else
                                ev.Graphics.DrawString("-", New Font("Calibri", 10, FontStyle.Regular), New SolidBrush(Color.FromArgb(0, 0, 0)), New Rectangle(270, y_poszicio, 145, 16), right_aligned_style)
                            End If

                        End While
                        LocalhostMysql.Close()
                    End With

                Catch exs As Exception
                    MsgBox("NY8 HIBA: Hiba az adatbáziskezelőben. " + exs.Message)
                Finally
                    LocalhostMysql.Close()
                End Try
            End If

            ' The closing dark rule is drawn 22 below the last row, whether or not the winter
            ' table was printed.
            y_poszicio = y_poszicio + 22
            ev.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(11, 114, 178)), 80, y_poszicio, 670, 3)
            y_poszicio = y_poszicio + 10

        End If

        ' HasMorePages is False only on page 0, which ends the job after five pages. Every other
        ' page asks the framework for another call.
        If (oldalszam = 0) Then
            ev.HasMorePages = False

        Else
            ' Oldal sorai.
            ev.HasMorePages = True

        End If
        ' The decrement comes after all branches, so the value seen at the next call selects the
        ' next page. After page 0 it becomes -1, which the check at the top of the handler turns
        ' back into 4.
        oldalszam = oldalszam - 1
    End Sub

End Class
