Imports MySql.Data.MySqlClient

''' <summary>
''' FrmDemarrage.SynchronizeTable / SynchronizeTableReverse copy the newer rows of a table
''' between a SQLite database and the MySQL server (MariaDB on 127.0.0.1, database rennerex_test).
''' </summary>
Public Class CopieMySqlTests
    <Fact>
    Public Sub Les_lignes_plus_recentes_passent_d_une_base_a_l_autre()
        Programme.Demarrer()
        Dim demarrage = Sur(Function()
                                Dim d As New FrmDemarrage()
                                Dim poignee = d.Progress_B.Handle
                                poignee = d.LabelStatus.Handle
                                Return d
                            End Function)
        ' The test needs a reachable MySQL-protocol server that accepts the credentials in this
        ' connection string. The SQLite side exists only in memory and is gone once its connection
        ' closes, so nothing carries over between runs.
        Using maria As New MySqlConnection("Server=127.0.0.1;Port=3306;Database=rennerex_test;Uid=rennerex;Pwd=rennerex;SslMode=Disabled"),
              lite As New SQLiteConnection("Data Source=:memory:;Version=3;")
            maria.Open()
            lite.Open()
            ' The MySQL table is dropped and rebuilt on every run, so rows from an earlier run
            ' cannot change the outcome. All four MySQL rows share one timestamp.
            For Each requete In {"DROP TABLE IF EXISTS b_copie", "CREATE TABLE b_copie (id VARCHAR(20) PRIMARY KEY, nom VARCHAR(50), updated_at DATETIME, is_deleted INT)",
                                 "INSERT INTO b_copie VALUES ('A', 'ancien', '2026-01-01 10:00:00', 0), ('B', 'mysql', '2026-01-01 10:00:00', 0), ('C', 'mysql récent', '2026-01-01 10:00:00', 0), ('D', 'seulement mysql', '2026-01-01 10:00:00', 0)"}
                Using cmd As New MySqlCommand(requete, maria)
                    cmd.ExecuteNonQuery()
                End Using
            Next
            ' Relative to MySQL, SQLite row A is newer, B has the same timestamp, C is older and E
            ' exists only here. So A should win on both sides, C's MySQL value should win, D and E
            ' should be copied across, and B, being a tie, should keep each side's own value.
            For Each requete In {"CREATE TABLE b_copie (id TEXT PRIMARY KEY, nom TEXT, updated_at DATETIME, is_deleted INTEGER)",
                                 "INSERT INTO b_copie VALUES ('A', 'nouveau', '2026-01-01 10:05:00', 0), ('B', 'sqlite', '2026-01-01 10:00:00', 0), ('C', 'vieux', '2026-01-01 09:00:00', 0), ('E', 'seulement sqlite', '2026-01-01 10:00:00', 0)"}
                Using cmd As New SQLiteCommand(requete, lite)
                    cmd.ExecuteNonQuery()
                End Using
            Next

            ' Four SQLite rows, then five MySQL rows: one progress step each.
            FrmDemarrage.lignesTraitees = 0
            ' The nine steps count the five MySQL rows of the second pass, and one of them is E,
            ' copied in by the first pass. The two calls must therefore run in this order for the
            ' total to hold.
            FrmDemarrage.totalLignes = 9
            ' Each pass gets a transaction on its destination connection and is committed only
            ' after the call returns.
            Using t = maria.BeginTransaction()
                FrmDemarrage.SynchronizeTable(lite, maria, "b_copie", "id", demarrage.LabelStatus, t, demarrage.Progress_B)
                t.Commit()
            End Using
            Using t = lite.BeginTransaction()
                FrmDemarrage.SynchronizeTableReverse(maria, lite, "b_copie", "id", demarrage.LabelStatus, t, demarrage.Progress_B)
                t.Commit()
            End Using
            ' Nine means every source row read is counted, not only rows written. Only A and E
            ' change in the first pass, and only C and D in the second.
            Assert.Equal(9, FrmDemarrage.lignesTraitees)

            Dim dansMaria As New DataTable, dansLite As New DataTable
            Using a As New MySqlDataAdapter("SELECT id, nom FROM b_copie ORDER BY id", maria)
                a.Fill(dansMaria)
            End Using
            Using a As New SQLiteDataAdapter("SELECT id, nom FROM b_copie ORDER BY id", lite)
                a.Fill(dansLite)
            End Using
            ' B keeps "mysql" here but "sqlite" on the other side: an equal timestamp overwrites
            ' neither copy.
            Assert.Equal("A=nouveau B=mysql C=mysql récent D=seulement mysql E=seulement sqlite", String.Join(" ", dansMaria.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}={r(1)}")))
            Assert.Equal("A=nouveau B=sqlite C=mysql récent D=seulement mysql E=seulement sqlite", String.Join(" ", dansLite.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}={r(1)}")))
        End Using
        ' The form was built on the window thread, so it is disposed there too.
        Sur(Sub() demarrage.Dispose())
    End Sub
End Class
