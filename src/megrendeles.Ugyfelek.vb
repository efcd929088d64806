' Customer handling of the order form: on load it fills paired name and id drop-downs from the
' ugyfelek and mentes tables, shows the own company's details from settings, and loads fixed
' choices plus the foil list. Each name list and its id list are filled by the same id-ordered
' query after a blank first entry, so a row has the same index in both. Selecting a customer by
' name uses that index to pick its id and load its fields. Saving inserts or updates from the text
' boxes, deleting removes by id, and the lists are rebuilt where rows are added or removed.
Imports MySql.Data.MySqlClient

Partial Public Class megrendeles
    Inherits System.Windows.Forms.Form

    Private Sub megrendeles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The setting comes back as text and is converted implicitly to the window state value.
        Me.WindowState = GetSetting("tstate")
        ' A blank first entry in each list stands for no selection; it keeps index 0 free so the
        ' query rows line up at the same indexes in the name and id lists.
        UgyfelidC.Items.Add("")
        UgyfelC.Items.Add("")
        ProjektidC.Items.Add("")
        ProjektC.Items.Add("")
        ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
        ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")
        ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
        ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")
        ProjektC.SelectedIndex = 0
        ProjektidC.SelectedIndex = 0
        UgyfelidC.SelectedIndex = 0
        ' The initial index is -1, so setting 0 raises the name list's change handler, which
        ' clears the customer fields.
        UgyfelC.SelectedIndex = 0

        CegnevL.Text = GetSetting("CegNev")
        CimL.Text = GetSetting("CegIrsz") & " " & GetSetting("CegVaros") & " " & GetSetting("CegUtca")
        AdoszamL.Text = GetSetting("CegAdoszam")
        CégjegyzékL.Text = GetSetting("CegCegjegyzekszam")
        KapcsolatL.Text = GetSetting("Kapcsolattarto")
        EmailL.Text = GetSetting("Email")
        TelefonL.Text = GetSetting("Telefonszam")
        FaxL.Text = GetSetting("Fax")

        HivatkozasC.Items.Add("Előzetes felmérés és árajánlat alapján")
        HivatkozasC.Items.Add("Árajánlat alapján")
        HivatkozasC.SelectedIndex = 0

        KifizetesC.Items.Add("Egy össszegben")
        KifizetesC.Items.Add("2 részletben")
        KifizetesC.Items.Add("3 részletben")
        KifizetesC.SelectedIndex = 0

        ModC.Items.Add("készpénzben a helyszínen")
        ModC.Items.Add("8 napos átutalással")
        ModC.Items.Add("15 napos átutalással")
        ModC.Items.Add("30 napos átutalással")
        ModC.SelectedIndex = 0

        AtvetelC.Items.Add("azonnal a helyszínen")
        AtvetelC.Items.Add("5 munkanapon belül")
        AtvetelC.SelectedIndex = 0

        ' No blank entry is added here, so index 0 is the first foil the query returns, and the
        ' query must return a row for this selection to succeed.
        ComboboxToltC("select * from foliak where uvegrendszer = 1 order by id;", FoliaC, "folia_neve")
        FoliaC.SelectedIndex = 0

        ' All three installment fields start disabled with an amount of 0, matching the first
        ' payment option selected above.
        Reszlet1T.Enabled = False
        Reszlet1T.Text = "0"
        Reszlet1D.Enabled = False

        Reszlet2T.Enabled = False
        Reszlet2T.Text = "0"
        Reszlet2D.Enabled = False

        Reszlet3T.Enabled = False
        Reszlet3T.Text = "0"
        Reszlet3D.Enabled = False
        feltolt = False
        letolt = False

    End Sub

    Private Sub UgyfelC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UgyfelC.SelectedIndexChanged
        ' Keeps the id list on the same row as the name list; this relies on both being filled in
        ' the same order.
        UgyfelidC.SelectedIndex = UgyfelC.SelectedIndex

        Dim Reader As MySqlDataReader
        Dim komm As MySqlCommand
        If UgyfelC.SelectedIndex <> 0 Then
            Try
                ' Closing first lets Open succeed even if an earlier call left the shared
                ' connection open.
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                komm = New MySqlCommand

                With komm
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from ugyfelek where id = @id;"
                    .Parameters.AddWithValue("@id", UgyfelidC.SelectedItem.ToString)

                    Reader = .ExecuteReader
                End With

                ' If no row matches, the fields keep their earlier text; if several rows matched,
                ' the last one read would win.
                While Reader.Read
                    CimT.Text = Reader("cim").ToString
                    AdoszamT.Text = Reader("adoszam").ToString
                    CegjegyzekT.Text = Reader("cegjegyzek").ToString
                    KapcsolatT.Text = Reader("kapcsolat").ToString
                    EmailT.Text = Reader("email").ToString
                    TelefonT.Text = Reader("telefon").ToString
                    FaxT.Text = Reader("fax").ToString
                End While
                LocalhostMysql.Close()

            Catch ex As Exception
                MsgBox("U1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
            Finally
                LocalhostMysql.Close()
            End Try
        Else
            ' The blank entry clears all fields, so a new customer can be typed in.
            CimT.Text = ""
            AdoszamT.Text = ""
            CegjegyzekT.Text = ""
            KapcsolatT.Text = ""
            EmailT.Text = ""
            TelefonT.Text = ""
            FaxT.Text = ""
        End If


    End Sub

    Private Sub UgyfelmentesG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UgyfelmentesG.Click
        ' With the blank entry (or none) selected, the typed details are saved as a new customer.
        ' Otherwise the selected customer's row is updated by its id.
        If UgyfelidC.SelectedIndex <= 0 Then
            sqlu = "insert into ugyfelek(nev, cim, adoszam, cegjegyzek, kapcsolat, email, telefon, fax) values('" & MySqlHelper.EscapeString(UgyfelC.Text) & "', '" & MySqlHelper.EscapeString(CimT.Text) & "', '" & MySqlHelper.EscapeString(AdoszamT.Text) & "', '" & MySqlHelper.EscapeString(CegjegyzekT.Text) & "', '" & MySqlHelper.EscapeString(KapcsolatT.Text) & "', '" & MySqlHelper.EscapeString(EmailT.Text) & "', '" & MySqlHelper.EscapeString(TelefonT.Text) & "', '" & MySqlHelper.EscapeString(FaxT.Text) & "');"
            Call MysqlUtasit(sqlu)
            UgyfelidC.Items.Clear()
            UgyfelC.Items.Clear()
            UgyfelidC.Items.Add("")
            UgyfelC.Items.Add("")
            ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
            ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")
            ' Because the list is ordered by id, the last entry is taken as the new row. Setting
            ' the index raises the name handler, which selects the matching id and reloads the
            ' fields.
            UgyfelC.SelectedIndex = UgyfelC.Items.Count - 1
        Else
            ' The lists are not rebuilt after an update; the chosen entry takes the saved name.
            sqlu = "update ugyfelek set nev = '" & MySqlHelper.EscapeString(UgyfelC.Text) & "', cim = '" & MySqlHelper.EscapeString(CimT.Text) & "', adoszam = '" & MySqlHelper.EscapeString(AdoszamT.Text) & "', cegjegyzek = '" & MySqlHelper.EscapeString(CegjegyzekT.Text) & "', kapcsolat = '" & MySqlHelper.EscapeString(KapcsolatT.Text) & "', email = '" & MySqlHelper.EscapeString(EmailT.Text) & "', telefon = '" & MySqlHelper.EscapeString(TelefonT.Text) & "', fax = '" & MySqlHelper.EscapeString(FaxT.Text) & "' where id = '" & MySqlHelper.EscapeString(UgyfelidC.SelectedItem.ToString) & "';"
            Call MysqlUtasit(sqlu)
            ' The name list is edited at the id list's index, which is the same row in both lists.
            UgyfelC.Items(UgyfelidC.SelectedIndex) = UgyfelC.Text
        End If


    End Sub

    Private Sub UgyfeltorlesG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UgyfeltorlesG.Click

        Try
            ' With the blank entry selected, the delete matches id ''. With nothing selected,
            ' SelectedItem is Nothing, and the resulting exception is reported by the message box
            ' below.
            sqlu = "delete from ugyfelek where id = '" & MySqlHelper.EscapeString(UgyfelidC.SelectedItem.ToString) & "';"
            Call MysqlUtasit(sqlu)
            UgyfelidC.Items.Clear()
            UgyfelC.Items.Clear()
            UgyfelidC.Items.Add("")
            UgyfelC.Items.Add("")
            ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
            ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")
            ' If index 0 was already selected, the change handler does not run, so the fields are
            ' cleared explicitly below.
            UgyfelC.SelectedIndex = 0
            CimT.Text = ""
            AdoszamT.Text = ""
            CegjegyzekT.Text = ""
            KapcsolatT.Text = ""
            EmailT.Text = ""
            TelefonT.Text = ""
            FaxT.Text = ""
        Catch ex As Exception
            MsgBox("UT1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads a key of the private settings file that the settings window and the other forms share.
    ''' </summary>
    Private Function GetSetting(ByVal key As String) As String
        ' The call is qualified with beallitasok so that it reaches that GetSetting rather than
        ' calling this method again.
        Return beallitasok.GetSetting(key)
    End Function
End Class
