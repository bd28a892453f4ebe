' Saves one user's access rights for one school by overwriting every permission flag of the
' matching Previlege row in the local SQLite database. The caller passes all fourteen flags at
' once, so a flag that should stay unchanged must be passed with its current value.
Imports System.Data.SqlClient
Imports System.Data.SQLite

Public Class Previlege
    Dim cc As New CommandClass_

    Public Sub previleger(IdUser As String, Admin As Boolean, Finance As Boolean, communication As Boolean, cotation As Boolean, Deliberation As Boolean, parametres As Boolean, Rapport As Boolean, Inscription As Boolean, Admission As Boolean, Stat As Boolean, Palmares As Boolean, Discip As Boolean, Carte_E As Boolean, Liste_P As Boolean, IdEcole As String)
        ' Connect is called first because the command below runs on the shared CommandClass_.con
        ' connection.
        Call cc.Connect()

        ' Resetting synced to 0 and refreshing updated_at marks the row as changed locally. The
        ' WHERE clause needs both IdUser and IdEcole, so the same user's row in another school is
        ' left alone.
        Dim query As String = "UPDATE Previlege
                         SET Administration=@Admin,
                             Finance=@Finance,
                             Communication=@Comm,
                             Cotation=@Cotation,
                             Deliberation=@Delib,
                             Parametres=@Param,
                             Rapport=@Rapport,
                             Inscription=@Inscrip,
                             Admission=@Admis,
                             Stat=@Stat,
                             Palmares=@Palm,
                             Discipline=@Disc,
                             Carte_E=@Carte_E,
                             Liste_P=@Liste_P,
                             updated_at=CURRENT_TIMESTAMP,
                            synced=0
                         WHERE IdUser=@IdUser
                           AND IdEcole=@IdEcole"

        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .AddWithValue("@IdUser", IdUser)
                .AddWithValue("@IdEcole", IdEcole)

                .AddWithValue("@Admin", Admin)
                .AddWithValue("@Finance", Finance)
                .AddWithValue("@Comm", communication)
                .AddWithValue("@Cotation", cotation)
                .AddWithValue("@Delib", Deliberation)
                .AddWithValue("@Param", parametres)
                .AddWithValue("@Rapport", Rapport)
                .AddWithValue("@Inscrip", Inscription)
                .AddWithValue("@Admis", Admission)
                .AddWithValue("@Stat", Stat)
                .AddWithValue("@Palm", Palmares)
                .AddWithValue("@Disc", Discip)
                .AddWithValue("@Carte_E", Carte_E)
                .AddWithValue("@Liste_P", Liste_P)

            End With

            ' If no row matches, zero rows are updated and the success message still appears.
            Call cmd.ExecuteNonQuery()
            MsgBox("Mise à jour effectuée", vbInformation, "Mise à jour")
        End Using
 
    End Sub

End Class
