Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports MySql.Data.MySqlClient

''' <summary>
''' Test helpers: one UI thread for every form, a fresh settings file and database for each test,
''' clicks, and answers to the modal boxes the program opens.
''' </summary>
Public Module Kornyezet

    Public Const Szerver As String = "localhost"
    Public Const Adatbazis As String = "solvalor"
    Public Const Felhasznalo As String = "solvalor"
    Public Const Jelszo As String = "solvalor"

    Private ReadOnly munkak As New BlockingCollection(Of Action)
    Private szal As Thread

    ''' <summary>
    ''' Runs a test body on the single UI thread, where every form of every test lives.
    ''' </summary>
    Public Sub Futtat(ByVal munka As Action)
        SyncLock munkak
            If szal Is Nothing Then
                szal = New Thread(Sub()
                                      Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                      For Each m In munkak.GetConsumingEnumerable()
                                          m()
                                      Next
                                  End Sub)
                szal.IsBackground = True
                szal.SetApartmentState(ApartmentState.STA)
                szal.Start()
            End If
        End SyncLock
        Dim hiba As Exception = Nothing
        Using kesz As New ManualResetEventSlim()
            munkak.Add(Sub()
                           Try
                               munka()
                           Catch ex As Exception
                               hiba = ex
                           Finally
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   f.Dispose()
                               Next
                               kesz.Set()
                           End Try
                       End Sub)
            kesz.Wait()
        End Using
        If hiba IsNot Nothing Then ExceptionDispatchInfo.Capture(hiba).Throw()
    End Sub

    ''' <summary>
    ''' A settings file in a folder of its own with a working login and company data, and the
    ''' database loaded from db/schema.sql.
    ''' </summary>
    Public Sub Alaphelyzet(Optional ByVal jelszoLokal As String = Jelszo)
        Dim mappa As String = Path.Combine(Path.GetTempPath(), "solvalor-tests-" & Process.GetCurrentProcess().Id)
        If Directory.Exists(mappa) Then Directory.Delete(mappa, True)
        Directory.CreateDirectory(mappa)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", mappa)
        Dim beallito As New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile)
        For Each kv In {({"SzerverLokal", Szerver}), ({"AdatbazisLokal", Adatbazis}), ({"FelhasznaloLokal", Felhasznalo}),
                        ({"JelszoLokal", jelszoLokal}), ({"SzerverTavoli", Szerver}), ({"AdatbazisTavoli", Adatbazis}),
                        ({"FelhasznaloTavoli", Felhasznalo}), ({"JelszoTavoli", Jelszo}), ({"CegNev", "Fólia Kft."}),
                        ({"CegIrsz", "1111"}), ({"CegVaros", "Budapest"}), ({"CegUtca", "Fő utca 1."}), ({"Nyelv", "hu"})}
            beallito.SaveSetting(kv(0), kv(1))
        Next

        Using kapcsolat As New MySqlConnection(KapcsolatSzoveg())
            kapcsolat.Open()
            Dim tablak As New List(Of String)
            Using olvas = New MySqlCommand("select table_name from information_schema.tables where table_schema = database();", kapcsolat).ExecuteReader()
                While olvas.Read()
                    tablak.Add(olvas.GetString(0))
                End While
            End Using
            For Each tabla In tablak
                Call New MySqlCommand("drop table `" & tabla & "`;", kapcsolat).ExecuteNonQuery()
            Next
            Call New MySqlScript(kapcsolat, File.ReadAllText(Forras("db/schema.sql"))).Execute()
        End Using
    End Sub

    Public Function KapcsolatSzoveg() As String
        Return "Server=" & Szerver & ";Database=" & Adatbazis & ";Uid=" & Felhasznalo & ";Pwd=" & Jelszo & ";"
    End Function

    ''' <summary>
    ''' A file of the repository, found upwards from the test assembly.
    ''' </summary>
    Public Function Forras(ByVal utvonal As String) As String
        Dim mappa As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(mappa.FullName, utvonal))
            mappa = mappa.Parent
        End While
        Return Path.Combine(mappa.FullName, utvonal)
    End Function

    ''' <summary>
    ''' The first column of every row the query returns, as text.
    ''' </summary>
    Public Function Lekerdez(ByVal sql As String) As List(Of String)
        Dim eredmeny As New List(Of String)
        Using kapcsolat As New MySqlConnection(KapcsolatSzoveg())
            kapcsolat.Open()
            Using olvas = New MySqlCommand(sql, kapcsolat).ExecuteReader()
                While olvas.Read()
                    eredmeny.Add(olvas(0).ToString())
                End While
            End Using
        End Using
        Return eredmeny
    End Function

    Public Sub Vegrehajt(ByVal sql As String)
        Using kapcsolat As New MySqlConnection(KapcsolatSzoveg())
            kapcsolat.Open()
            Call New MySqlCommand(sql, kapcsolat).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Lets the window manager answer: messages are handled until the condition holds, two seconds at most.
    ''' </summary>
    Public Sub Varakozik(ByVal feltetel As Func(Of Boolean))
        Dim vege As Date = Now.AddSeconds(2)
        While Not feltetel() AndAlso Now < vege
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Runs a print and returns the page count of the PDF that the cups-pdf queue writes into ~/PDF.
    ''' </summary>
    Public Function Nyomtat(ByVal munka As Action) As Integer
        Dim mappa As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(mappa)
        Dim elotte = Directory.GetFiles(mappa, "*.pdf")
        munka()
        Dim vege As Date = Now.AddSeconds(60)
        Dim uj As String = Nothing
        While uj Is Nothing AndAlso Now < vege
            Thread.Sleep(500)
            uj = Directory.GetFiles(mappa, "*.pdf").Except(elotte).FirstOrDefault()
        End While
        Assert.NotNull(uj)
        Dim meret As Long = -1
        While meret <> New FileInfo(uj).Length
            meret = New FileInfo(uj).Length
            Thread.Sleep(1000)
        End While
        Dim folyamat = Process.Start(New ProcessStartInfo("pdfinfo", """" & uj & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim sorok As String = folyamat.StandardOutput.ReadToEnd()
        folyamat.WaitForExit()
        Return CInt(sorok.Split(ControlChars.Lf).First(Function(sor) sor.StartsWith("Pages:")).Substring(6))
    End Function

    ''' <summary>
    ''' The customer at position 1, typed over with a new name and saved, keeps it: chosen again it
    ''' shows the new name, and a later save of that customer does not write the old one back.
    ''' </summary>
    Public Sub UgyfelAtnevezese(ByVal ugyfel As ComboBox, ByVal telefon As TextBox, ByVal mentes As Button)
        ugyfel.SelectedIndex = 1
        ugyfel.Text = "Kovács és Társa Bt."
        mentes.PerformClick()
        ugyfel.SelectedIndex = 0
        ugyfel.SelectedIndex = 1
        telefon.Text = "+36 1 234 5678"
        mentes.PerformClick()
        Assert.Equal("Kovács és Társa Bt.", ugyfel.Text)
        Assert.Equal({"Kovács és Társa Bt."}, Lekerdez("select nev from ugyfelek;"))
    End Sub

    ''' <summary>
    ''' A project saved with the third of three customers loads that customer again after the first
    ''' one is deleted.
    ''' </summary>
    Public Sub ProjektUgyfeleAzElsoTorleseUtan(ByVal ugyfel As ComboBox, ByVal ugyfelTorles As Button, ByVal projekt As ComboBox, ByVal mentes As Button)
        ugyfel.SelectedIndex = 3
        projekt.Text = "Harmadik projektje"
        Using figyelo As New Uzenetfigyelo()
            mentes.PerformClick()
        End Using
        ugyfel.SelectedIndex = 1
        ugyfelTorles.PerformClick()
        projekt.SelectedIndex = 0
        projekt.SelectedIndex = 1
        Assert.Equal("Harmadik Kft.", ugyfel.Text)
    End Sub

    ''' <summary>
    ''' A click on a label or picture, which has no PerformClick.
    ''' </summary>
    Public Sub Kattint(ByVal vezerlo As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vezerlo, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The main window as the start makes it, shown with its Load run.
    ''' </summary>
    Public Function Indit() As Fokepernyo
        Dim alkalmazas As New SolvaLor.My.MyApplication()
        Dim tipus = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        tipus.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alkalmazas, Nothing)
        Dim foablak As Fokepernyo = tipus.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(alkalmazas)
        foablak.Show()
        Application.DoEvents()
        Return foablak
    End Function
End Module

''' <summary>
''' While it lives, answers every modal box with its first button (OK) and keeps the text of each
''' message box.
''' </summary>
Public Class Uzenetfigyelo
    Implements IDisposable

    Public ReadOnly Szovegek As New List(Of String)
    Private WithEvents ora As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New()
        ora.Start()
    End Sub

    Private Sub ora_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ora.Tick
        For Each ablak As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If ablak.Modal AndAlso ablak.Visible Then
                Dim szoveg = ablak.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                If szoveg IsNot Nothing Then
                    Szovegek.Add(szoveg.GetValue(ablak))
                    CType(ablak.GetType().GetField("buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(ablak), Button())(0).PerformClick()
                Else
                    CType(ablak.AcceptButton, Button).PerformClick()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ora.Stop()
        ora.Dispose()
    End Sub
End Class
