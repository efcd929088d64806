' Opens and holds two shared MySQL connections, a local one set up by Localhost and a remote one
' set up by Tavoli, each built from server, database, user and password. The four query helpers
' all work only on LocalhostMysql, closing and reopening it before each query and closing it
' afterwards, so Localhost must have created that connection before any of them is called. The
' rest are formatting helpers that turn a date into text and an integer into Hungarian words.
Imports MySql.Data.MySqlClient
Module osztalyok
    Public LocalhostMysqlString As String
    Public TavoliMysqlString As String
    Public LocalhostMysql As MySqlConnection
    Public TavoliMysql As MySqlConnection

    Public Sub Localhost(server As String, db As String, user As String, pass As String)
        Try
            ' Allow Zero Datetime lets zero dates in the local database be read without an error.
            ' On failure a message is shown along with the Beallitasok form, and nothing is
            ' rethrown.
            LocalhostMysqlString = "Server=" & server & ";Database=" & db & ";Uid=" & user & ";Pwd=" & pass & ";Connect Timeout=30;Allow Zero Datetime=True;"
            LocalhostMysql = New MySqlConnection
            LocalhostMysql.ConnectionString = LocalhostMysqlString
            LocalhostMysql.Open()
        Catch ex As Exception
            MessageBox.Show("HIBA: A lokális Mysql adatbázis nem elérhető!", "HIBA", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Beallitasok.Show()
        End Try
    End Sub

    Public Sub Tavoli(server As String, db As String, user As String, pass As String)
        Try
            ' Unlike the local string, this one sets the utf8 character set and does not allow
            ' zero dates.
            TavoliMysqlString = "Server=" & server & ";Database=" & db & ";Uid=" & user & ";Pwd=" & pass & ";Connect Timeout=30;Character Set=utf8;"
            TavoliMysql = New MySqlConnection
            TavoliMysql.ConnectionString = TavoliMysqlString
            TavoliMysql.Open()

        Catch ex As Exception
            MessageBox.Show("HIBA: A távoli Mysql adatbázis nem elérhető!", "HIBA", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Beallitasok.Show()
        End Try
    End Sub

    Public Sub MysqlDGV(SQLSTR As String, dgv As DataGridView)
        Try
            Dim ds As New DataSet
            ' Closing first and then opening gives an open connection whatever state the last
            ' caller left it in.
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            Dim da As New MySqlDataAdapter(SQLSTR, LocalhostMysql)
            da.Fill(ds)
            ' Only the first result table is bound, so any later SELECTs in SQLSTR are not shown.
            dgv.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox("HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other helpers this has no Try, so a failing statement raises its exception to the
    ''' caller.
    ''' </summary>
    Public Sub MysqlUtasit(SQLSTR As String)
        LocalhostMysql.Close()
        LocalhostMysql.Open()
        Dim utasit As New MySqlCommand
        utasit.Connection = LocalhostMysql
        utasit.CommandText = SQLSTR
        utasit.ExecuteNonQuery()
        LocalhostMysql.Close()
    End Sub

    Public Sub ComboboxTolt(SQLSTR As String, cb As ComboBox, ertek As String)
        Dim olvas As MySqlDataReader
        Dim parancs As MySqlCommand
        Try
            ' Clearing first makes the list show only this query's rows; ComboboxToltC skips this
            ' and appends instead.
            cb.Items.Clear()
            parancs = New MySqlCommand
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            With parancs
                .Connection = LocalhostMysql
                .CommandText = SQLSTR
                olvas = .ExecuteReader
            End With
            While olvas.Read
                ' ertek is the column name whose value each row adds.
                cb.Items.Add(olvas.Item(ertek))
            End While
            LocalhostMysql.Close()
        Catch ex As Exception
            MsgBox("HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try
    End Sub

    Public Sub ComboboxToltC(SQLSTR As String, cb As ComboBox, ertek As String)
        Dim olvas As MySqlDataReader
        Dim parancs As MySqlCommand
        Try
            parancs = New MySqlCommand
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            With parancs
                .Connection = LocalhostMysql
                .CommandText = SQLSTR
                olvas = .ExecuteReader
            End With
            While olvas.Read
                cb.Items.Add(olvas.Item(ertek))
            End While
            LocalhostMysql.Close()
        Catch ex As Exception
            MsgBox("HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 0 becomes 1 and every other value, negatives included, is returned unchanged.
    ''' </summary>
    Public Function RemoveZeros(value As Integer) As Integer
        Select Case value
            Case 0
                Return 1
            Case Else
                Return value
        End Select
    End Function

    Public Function mysqldate(tol As DateTime) As String
        ' Parts are not zero-padded and seconds are dropped, so minute 5 is written as ":5".
        Return tol.Year.ToString & "-" & tol.Month.ToString & "-" & tol.Day.ToString & " " & tol.Hour.ToString & ":" & tol.Minute.ToString

    End Function

    ''' <summary>
    ''' Splits the number into three-digit groups from the lowest, names each group with its scale
    ''' word, and joins the groups with hyphens. For 1234 the groups 234 and 1 give
    ''' "egyezer-kettőszázharmincnégy".
    ''' </summary>
    Public Function NumberToText(ByVal number As Integer) As String
        If number = 0 Then _
            Return "nulla"

        Dim negativ As Boolean = False
        If number < 0 Then
            number *= -1
            negativ = True
        End If

        ' egyesek
        Dim szotovek1 As String() = {"egy", "kettő", "három", "négy", "öt", "hat", "hét", "nyolc", "kilenc", "tíz",
                                     "tizenegy", "tizenkettő", "tizenhárom", "tizennégy", "tizenöt", "tizenhat", "tizenhét", "tizennyolc", "tizenkilenc",
                                     "húsz", "huszonegy", "huszonkettő", "huszonhárom", "huszonnégy", "huszonöt", "huszonhat", "huszonhét", "huszonnyolc", "huszonkilenc"}
        ' tízesek
        Dim szotovek10 As String() = {"harminc", "negyven", "ötven", "hatvan",
                                      "hetven", "nyolcvan", "kilencven"}

        ' Indexed by group position: units, thousands, millions, billions.
        Dim szotovekC As String() = {"", "ezer", "millió", "milliárd"}
        Dim szazas As String = "száz"

        Dim vege As Boolean = False
        Dim counter As Integer = 0
        Dim kimenet As String = ""
        Dim eredmeny As String = ""

        Do While Not (vege)
            Dim vanertek As Boolean = False

            kimenet = ""
            Dim n As Integer = number Mod 1000
            ' number - n is a multiple of 1000, so the division is exact before it is stored back
            ' in the Integer.
            number = ((number - n) / 1000)

            ' The loop stops once a group is 0 and nothing is left above it. A 0 group with higher
            ' digits still runs through and adds nothing, so 1000005 becomes "egymillió-öt".
            If (n < 1 AndAlso n > 0) OrElse (n = 0 AndAlso number < 1) Then
                vege = True
            Else

                If n >= 100 Then
                    kimenet &= szotovek1(Math.Truncate(n / 100) - 1) & szazas
                    n = n Mod 100
                    vanertek = True
                End If

                If n >= 30 Then
                    If n Mod 10 <> 0 Then
                        kimenet &= szotovek10(Math.Truncate(n / 10) - 3) & szotovek1((n Mod 10) - 1)
                    Else
                        kimenet &= szotovek10(Math.Truncate(n / 10) - 3)
                    End If
                    vanertek = True
                Else
                    If n > 0 Then
                        kimenet &= szotovek1(n - 1)
                        vanertek = True
                    End If
                End If

                ' The scale word is added only when the group produced a word, so empty groups get
                ' no "ezer" or "millió".
                If vanertek Then _
                    kimenet &= szotovekC(counter)

            End If

            If counter >= 0 AndAlso kimenet <> "" Then _
                eredmeny = kimenet & "-" & eredmeny

            counter += 1
        Loop

        If negativ Then _
            eredmeny = "mínusz " & eredmeny

        ' Removes the hyphen left after the lowest group, which was prepended first.
        If eredmeny.EndsWith("-") Then _
            eredmeny = eredmeny.Remove(eredmeny.Length - 1, 1)

        Return eredmeny
    End Function

End Module
