Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Database work behind the two refresh buttons (Form1.17.vb). Both run on a pool thread through
''' Task.Run, so they touch no control and no default form instance, and they open their own
''' connection instead of the shared CommandClass_.con that other threads reassign and close.
''' Errors are not caught here: the button's Await rethrows them into its MsgBox.
''' </summary>
Module DB_LOG

    ' Same file and connection string as CommandClass_ (its dbPath / connString).
    Private ReadOnly dbPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX", "bd_Ecole.db")

    ''' <summary>
    ''' "Actualiser" of the tab "Eleves et Stat." (Guna2GradientButton21): forces out the duplicate
    ''' admissions, then rebuilds the class counters (Effectif) that the tab's labels and Chart1 sum.
    ''' A pupil with two active admissions for the same year, school and cycle is counted twice; the
    ''' row kept is the one with the smallest idadmission, so every machine keeps the same row and the
    ''' soft deletions pushed by sync never remove both.
    ''' </summary>
    Public Sub ProcessQuery305()
        Using cn As SQLiteConnection = Ouvrir()
            Using tr As SQLiteTransaction = cn.BeginTransaction()
                ' Soft delete, as the rest of the program does, with synced=0 so the sync carries it.
                Dim query As String = "UPDATE admission SET is_deleted=1, updated_at=CURRENT_TIMESTAMP, synced=0
                                       WHERE is_deleted=0 AND EXISTS (
                                           SELECT 1 FROM admission b
                                           WHERE b.is_deleted=0
                                           AND b.IdEleve=admission.IdEleve
                                           AND b.Annee_scolaire=admission.Annee_scolaire
                                           AND b.IdEcole=admission.IdEcole
                                           AND b.Cycle=admission.Cycle
                                           AND b.idadmission < admission.idadmission)"
                Using cmd As New SQLiteCommand(query, cn, tr)
                    cmd.ExecuteNonQuery()
                End Using

                RecompterEffectifs(cn, tr)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reload of the dashboard (Guna2ImageButton28): the dashboard's labels and charts read the
    ''' Effectif counters, which only the admitting machine increments; a pupil admitted elsewhere and
    ''' brought in by sync is only in admission and eleve. So a class with active admissions but no
    ''' Effectif row gets one, and every counter is rebuilt from the active admissions.
    ''' </summary>
    Public Sub ProcessQuery3011()
        Using cn As SQLiteConnection = Ouvrir()
            Using tr As SQLiteTransaction = cn.BeginTransaction()
                ' Effectif holds one row per promotion (its primary key): the latest year comes first
                ' and OR IGNORE skips the other years of the same promotion.
                Dim manquantes As New DataTable()
                Dim query As String = "SELECT DISTINCT a.IdPromotion, a.Annee_scolaire, a.IdEcole, a.Cycle
                                       FROM admission a
                                       WHERE a.is_deleted=0 AND a.IdPromotion IS NOT NULL
                                       AND NOT EXISTS (SELECT 1 FROM effectif e WHERE e.idpromotion=a.IdPromotion)
                                       ORDER BY a.Annee_scolaire DESC"
                Using da As New SQLiteDataAdapter(New SQLiteCommand(query, cn, tr))
                    da.Fill(manquantes)
                End Using

                Dim insertion As String = "INSERT OR IGNORE INTO effectif (idpromotion, Frequence, Garcon, M, Fille, F,
                                                                Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted)
                                           VALUES (@Idpromotion, 0, @Garcon, 0, @Fille, 0,
                                                                @An_sc, @IdEcole, @Cycle, CURRENT_TIMESTAMP, 0)"
                For Each row As DataRow In manquantes.Rows
                    Using cmd As New SQLiteCommand(insertion, cn, tr)
                        With cmd.Parameters
                            .AddWithValue("@Idpromotion", row("IdPromotion"))
                            .AddWithValue("@Garcon", "M")
                            .AddWithValue("@Fille", "F")
                            .AddWithValue("@An_sc", row("Annee_scolaire"))
                            .AddWithValue("@IdEcole", row("IdEcole"))
                            .AddWithValue("@Cycle", row("Cycle"))
                        End With
                        cmd.ExecuteNonQuery()
                    End Using
                Next

                RecompterEffectifs(cn, tr)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Sets M, F and Frequence of each live Effectif row to the distinct pupils actively admitted in
    ''' that promotion for the row's year, school and cycle, by the pupil's Sexe ("M" or "F", the two
    ''' values Collecter_Effectif counts). Only rows that change are written and marked for sync.
    ''' </summary>
    Private Sub RecompterEffectifs(cn As SQLiteConnection, tr As SQLiteTransaction)
        Dim effectifs As New DataTable()
        Using da As New SQLiteDataAdapter(New SQLiteCommand("SELECT idpromotion, Annee_scolaire, IdEcole, Cycle, M, F, Frequence FROM effectif WHERE is_deleted=0", cn, tr))
            da.Fill(effectifs)
        End Using

        Dim comptage As String = "SELECT COUNT(DISTINCT CASE WHEN el.Sexe=@M THEN a.IdEleve END) AS NbM,
                                         COUNT(DISTINCT CASE WHEN el.Sexe=@F THEN a.IdEleve END) AS NbF
                                  FROM admission a
                                  INNER JOIN eleve el ON el.ideleve=a.IdEleve
                                  WHERE a.IdPromotion=@Idpromotion AND a.Annee_scolaire=@An_sc
                                  AND a.IdEcole=@IdEcole AND a.Cycle=@Cycle AND a.is_deleted=0"
        Dim miseAJour As String = "UPDATE effectif SET Frequence=@Frequence, M=@NbM, F=@NbF, updated_at=CURRENT_TIMESTAMP, synced=0
                                   WHERE idpromotion=@Idpromotion"

        For Each row As DataRow In effectifs.Rows
            Dim nbM As Integer = 0
            Dim nbF As Integer = 0
            Using cmd As New SQLiteCommand(comptage, cn, tr)
                With cmd.Parameters
                    .AddWithValue("@M", "M")
                    .AddWithValue("@F", "F")
                    .AddWithValue("@Idpromotion", row("idpromotion"))
                    .AddWithValue("@An_sc", row("Annee_scolaire"))
                    .AddWithValue("@IdEcole", row("IdEcole"))
                    .AddWithValue("@Cycle", row("Cycle"))
                End With
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        nbM = Convert.ToInt32(reader("NbM"))
                        nbF = Convert.ToInt32(reader("NbF"))
                    End If
                End Using
            End Using

            ' NULL counters (which the statistics cannot read) count as different.
            If EnEntier(row("M")) <> nbM OrElse EnEntier(row("F")) <> nbF OrElse EnEntier(row("Frequence")) <> nbM + nbF Then
                Using cmd As New SQLiteCommand(miseAJour, cn, tr)
                    With cmd.Parameters
                        .AddWithValue("@Frequence", nbM + nbF)
                        .AddWithValue("@NbM", nbM)
                        .AddWithValue("@NbF", nbF)
                        .AddWithValue("@Idpromotion", row("idpromotion"))
                    End With
                    cmd.ExecuteNonQuery()
                End Using
            End If
        Next
    End Sub

    Private Function EnEntier(valeur As Object) As Integer
        If valeur Is Nothing OrElse IsDBNull(valeur) Then Return -1
        Return Convert.ToInt32(valeur)
    End Function

    ''' <summary>
    ''' A connection of this thread's own, waiting on locks like CommandClass_.Connect does (the
    ''' background sync may be writing at the same time).
    ''' </summary>
    Private Function Ouvrir() As SQLiteConnection
        Dim cn As New SQLiteConnection($"Data Source={dbPath};Version=3;")
        cn.Open()
        Using cmd As New SQLiteCommand("PRAGMA busy_timeout = 10000;", cn)
            cmd.ExecuteNonQuery()
        End Using
        Return cn
    End Function

End Module
