' Loads the irradiated surfaces into the grid, totals their area and yearly energy, and separately
' sums the winter table through a data reader on the shared LocalhostMysql connection. The delete
' handler removes the selected id from both tables, then reloads through feltolt_energia so all
' three totals are recomputed.
Imports MySql.Data.MySqlClient
Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form

    'TDL
    Private Sub feltolt_energia()
        ' Integer, so the running sum is rounded to a whole number at each step.
        Dim energia As Integer
        Dim terulet As Double
        Dim energia_teli As Double
        'energia
        Dim szamlal, kezdoertek, vegertek As Integer
        sqlu = "Select * from besugarzott_feluletek order by id;"
        MysqlDGV(sqlu, EnergiamennyisegD)
        EnergiamennyisegD.Columns(0).Visible = False
        EnergiamennyisegD.Columns(1).HeaderText = "Tájolás"
        EnergiamennyisegD.Columns(2).HeaderText = "Dőlésszög (°)"
        EnergiamennyisegD.Columns(3).HeaderText = "Felület (m²)"
        EnergiamennyisegD.Columns(4).HeaderText = "Besugárzott energia (kW/év)"
        terulet = 0
        kezdoertek = 0
        ' On an empty grid this is -1, so neither loop runs and both totals stay 0.
        vegertek = EnergiamennyisegD.RowCount - 1
        For szamlal = kezdoertek To vegertek
            terulet = terulet + EnergiamennyisegD.Rows(szamlal).Cells(3).Value
        Next
        energia = 0
        kezdoertek = 0
        vegertek = EnergiamennyisegD.RowCount - 1
        For szamlal = kezdoertek To vegertek
            energia = energia + EnergiamennyisegD.Rows(szamlal).Cells(4).Value
        Next
        teruletoL.Text = terulet
        besugarzotto.Text = energia

        'energia - téli
        energia_teli = 0
        Try
            ' Closing first lets Open succeed even if an earlier call left the connection open.
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            Dim mColumnReader As MySqlDataReader
            Dim utasit As New MySqlCommand
            With utasit
                .Connection = LocalhostMysql
                .CommandText = "Select * from besugarzott_feluletek_teli;"
                mColumnReader = .ExecuteReader()
            End With
            While mColumnReader.Read
                ' Each row is added as a Double, so fractions are kept: three rows of 0.5 give
                ' 1.5.
                energia_teli = energia_teli + CDbl(mColumnReader.Item("energia").ToString)
            End While


            LocalhostMysql.Close()
        Catch ex As Exception
            ' Any failure leaves energia_teli at its sum so far, which is still shown below.
            MsgBox("NY2 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            ' Runs on the error path too, so the connection is never left open.
            LocalhostMysql.Close()
        End Try
        besugarzottotel.Text = energia_teli

    End Sub

    Private Sub TorlesEnergiaG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TorlesEnergiaG.Click
        ' Exits with no selected row, which also stops a read of Cells(0) on Nothing.
        If EnergiamennyisegD.CurrentRow Is Nothing Then Exit Sub
        sqlu = "delete from besugarzott_feluletek where id = '" & MySqlHelper.EscapeString(EnergiamennyisegD.CurrentRow.Cells(0).Value.ToString) & "';"
        MysqlUtasit(sqlu)
        ' Uses the same id as the first delete, so the winter row goes with the year-round row.
        sqlu = "delete from besugarzott_feluletek_teli where id = '" & MySqlHelper.EscapeString(EnergiamennyisegD.CurrentRow.Cells(0).Value.ToString) & "';"
        MysqlUtasit(sqlu)
        feltolt_energia()
    End Sub
End Class
