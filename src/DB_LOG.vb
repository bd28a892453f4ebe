Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Database work behind the two refresh buttons (Form1.17.vb). Both run on a pool thread through
''' Task.Run, so they touch no control and open their own connection instead of the shared
''' CommandClass_.con. Errors are not caught here: the button's Await rethrows them into its MsgBox.
''' </summary>
Module DB_LOG

    ' Same file and connection string as CommandClass_ (its dbPath / connString).
    Private ReadOnly dbPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX", "bd_Ecole.db")

    ''' <summary>
    ''' "Actualiser" of the tab "Eleves et Stat." (Guna2GradientButton21): forces out the duplicate
    ''' admissions, a pupil actively admitted twice for the same year, school and cycle (as two
    ''' machines admitting the same pupil leave after sync), whom the tab's labels and Chart1 count
    ''' twice. The row kept is the one with the smallest idadmission, so every machine keeps the same
    ''' one. The class counters those statistics sum are then recounted.
    ''' </summary>
    Public Sub SupprimerAdmissionsEnDouble()
        ' Soft delete, as the rest of the program does, with synced=0 so the sync carries it.
        Executer("UPDATE admission SET is_deleted=1, updated_at=CURRENT_TIMESTAMP, synced=0
                  WHERE is_deleted=0 AND EXISTS (
                      SELECT 1 FROM admission b
                      WHERE b.is_deleted=0 AND b.IdEleve=admission.IdEleve AND b.Annee_scolaire=admission.Annee_scolaire
                      AND b.IdEcole=admission.IdEcole AND b.Cycle=admission.Cycle AND b.idadmission < admission.idadmission)")
    End Sub

    ''' <summary>
    ''' Reload of the dashboard (Guna2ImageButton28): its labels and charts read the class counters
    ''' (Effectif), which only the admitting machine increments, so they are recounted to take in the
    ''' pupils admitted since, here or brought by sync.
    ''' </summary>
    Public Sub RecompterEffectifs()
        Executer(Nothing)
    End Sub

    ''' <summary>
    ''' Runs the query if any, then sets M, F and Frequence of each live Effectif row to the distinct
    ''' pupils actively admitted in that class for the row's year, school and cycle, by the pupil's
    ''' Sexe ("M" or "F", the two values Collecter_Effectif counts). Only the rows that change are
    ''' written and marked for sync.
    ''' </summary>
    Private Sub Executer(requete As String)
        Using cn As New SQLiteConnection($"Data Source={dbPath};Version=3;")
            cn.Open()
            ' Waits on locks like CommandClass_.Connect does: the background sync may be writing.
            Using cmd As New SQLiteCommand("PRAGMA busy_timeout = 10000;", cn)
                cmd.ExecuteNonQuery()
            End Using
            Using tr As SQLiteTransaction = cn.BeginTransaction()
                If requete IsNot Nothing Then
                    Using cmd As New SQLiteCommand(requete, cn, tr)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
                Dim comptage As String = "UPDATE effectif SET M=c.NbM, F=c.NbF, Frequence=c.NbM+c.NbF, updated_at=CURRENT_TIMESTAMP, synced=0
                    FROM (SELECT e.idpromotion,
                                 COUNT(DISTINCT CASE WHEN el.Sexe=@M THEN a.IdEleve END) AS NbM,
                                 COUNT(DISTINCT CASE WHEN el.Sexe=@F THEN a.IdEleve END) AS NbF
                          FROM effectif e
                          LEFT JOIN admission a ON a.IdPromotion=e.idpromotion AND a.Annee_scolaire=e.Annee_scolaire
                               AND a.IdEcole=e.IdEcole AND a.Cycle=e.Cycle AND a.is_deleted=0
                          LEFT JOIN eleve el ON el.ideleve=a.IdEleve
                          GROUP BY e.idpromotion) c
                    WHERE effectif.idpromotion=c.idpromotion AND effectif.is_deleted=0
                    AND (effectif.M IS NOT c.NbM OR effectif.F IS NOT c.NbF OR effectif.Frequence IS NOT c.NbM+c.NbF)"
                Using cmd As New SQLiteCommand(comptage, cn, tr)
                    cmd.Parameters.AddWithValue("@M", "M")
                    cmd.Parameters.AddWithValue("@F", "F")
                    cmd.ExecuteNonQuery()
                End Using
                tr.Commit()
            End Using
        End Using
    End Sub

End Module
