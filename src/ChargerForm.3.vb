' Computes each student's class ranking for a school, promotion and school year, and saves it as
' one Proclamation column per period. A requested period is first expanded into the list of
' columns it depends on, such as its periods, exam and the term itself. A guard refuses a later
' term until the earlier term's column holds a value. For each column, a grouped query over
' Cotation and Eleve turns marks into percentages, the sorted results get tie-aware ranks such as
' "2è/30", and each rank is inserted or updated per student. EnregistrerClassement expands both
' cycles, while EnregistrerClassement_Primaire expands only the primary cycle and passes any other
' period through unchanged.
Imports System.Data.SQLite

Partial Module ChargerForm


    ''' <summary>
    ''' ecole, promotion and Annee_scolaire filter both Cotation and Proclamation; utilisateur is
    ''' stored as IdUtilisateur on every written row. The cycle is not a parameter: it is read from
    ''' Form1.Lab_Cycle, so that label must already be set before the call.
    ''' </summary>
    Public Sub EnregistrerClassement(ecole As String,
                             promotion As String,
                             Annee_scolaire As String,
                             periode As String,
                             utilisateur As String)

        ' Any exception, whether a failed CInt on a malformed period label or an SQL error, lands
        ' in the Catch below. No transaction wraps the loops, so rows written before the failure
        ' stay written.
        Try
            cc.Connect()

            ' 🔹 Liste des périodes à enregistrer
            Dim listePeriodes As New List(Of String)

            ' 🔹 Vérifie si c'est le primaire
            Dim isPrimaire As Boolean = (Form1.Lab_Cycle.Text.Trim() = "Primaire")

            ' Primary works in trimesters: asking for a trimester also recomputes its two periods
            ' and its exam, so one call fills every column that term needs.
            If isPrimaire Then
                Select Case periode
                    Case "1er Trimestre"
                        listePeriodes.AddRange({"Période 1", "Période 2", "Examen 1", "1er Trimestre"})

                    Case "2è Trimestre"
                        ' The guard passes as soon as any Proclamation row for this school,
                        ' promotion and year has a non-empty Trimestre1; it does not check every
                        ' student.
                        If Not VerifierPeriodePrecedenteExiste(ecole, promotion, Annee_scolaire, "Trimestre1") Then
                            MsgBox("Action annulée : Le classement du 1er Trimestre doit d'abord être enregistré.", vbExclamation, "Sécurité SCOLARIS")
                            Return
                        End If
                        listePeriodes.AddRange({"Période 3", "Période 4", "Examen 2", "2è Trimestre"})

                    ' "3è Trimestre" and "Moyenne annuelle" share one list, so asking for either
                    ' also recomputes the other, and both require Trimestre2 to be recorded.
                    Case "3è Trimestre", "Moyenne annuelle"
                        If Not VerifierPeriodePrecedenteExiste(ecole, promotion, Annee_scolaire, "Trimestre2") Then
                            MsgBox("Action annulée : Le classement du 2è Trimestre doit d'abord être enregistré.", vbExclamation, "Sécurité SCOLARIS")
                            Return
                        End If
                        listePeriodes.AddRange({"Période 5", "Période 6", "Examen 3", "3è Trimestre", "Moyenne annuelle"})

                    ' Any other label, such as "Période 2" on its own, is processed alone with no
                    ' prerequisite check; an unknown label maps to no column and is skipped in the
                    ' loop.
                    Case Else
                        listePeriodes.Add(periode)
                End Select
            Else
                ' 🔸 Cas secondaire
                Select Case periode
                    Case "1er Semestre"
                        listePeriodes.AddRange({"Période 1", "Période 2", "Examen 1", "1er Semestre"})

                    Case "2è Semestre"
                        ' Same one-row guard as the trimesters, here on the Semestre1 column.
                        If Not VerifierPeriodePrecedenteExiste(ecole, promotion, Annee_scolaire, "Semestre1") Then
                            MsgBox("Action annulée : Le classement du 1er Semestre doit d'abord être enregistré.", vbExclamation, "Sécurité SCOLARIS")
                            Return
                        End If
                        listePeriodes.AddRange({"Période 3", "Période 4", "Examen 2", "2è Semestre"})

                    ' The secondary annual average requires only Semestre1 and recomputes the
                    ' whole second semester along with FinAnnee, so it can be asked for without
                    ' saving "2è Semestre" first.
                    Case "Moyenne annuelle"
                        If Not VerifierPeriodePrecedenteExiste(ecole, promotion, Annee_scolaire, "Semestre1") Then
                            MsgBox("Action annulée : Le classement du 1er Semestre doit d'abord être enregistré.", vbExclamation, "Sécurité SCOLARIS")
                            Return
                        End If
                        listePeriodes.AddRange({"Période 3", "Période 4", "Examen 2", "2è Semestre", "Moyenne annuelle"})

                    Case Else
                        listePeriodes.Add(periode)
                End Select
            End If

            ' 🔹 Boucle sur toutes les périodes à enregistrer
            For Each p In listePeriodes
                ' 🔹 Sélection seulement de la période actuelle
                Dim colonnePeriode As String = ""

                ' Column names come only from this fixed mapping or from "P"/"Examen" plus an
                ' integer, and they are the only text interpolated into the SQL statements below.
                Select Case p
                    Case "1er Semestre" : colonnePeriode = "Semestre1"
                    Case "2è Semestre" : colonnePeriode = "Semestre2"
                    Case "1er Trimestre" : colonnePeriode = "Trimestre1"
                    Case "2è Trimestre" : colonnePeriode = "Trimestre2"
                    Case "3è Trimestre" : colonnePeriode = "Trimestre3"
                    Case "Moyenne annuelle" : colonnePeriode = "FinAnnee"
                    Case Else
                        If p.StartsWith("Période") Then
                            ' "Période 3" becomes "P3"; CInt throws on a non-numeric remainder,
                            ' which aborts the whole call through the Catch.
                            colonnePeriode = "P" & CInt(p.Replace("Période", "").Trim())
                        End If
                        If p.StartsWith("Examen") Then
                            colonnePeriode = "Examen" & CInt(p.Replace("Examen", "").Trim())
                        End If
                End Select

                ' A label that matched nothing leaves the column empty and is skipped without any
                ' query or write.
                If String.IsNullOrEmpty(colonnePeriode) Then
                    Continue For
                End If

                ' 🔹 Construction de la requête pour la période actuelle
                Dim formule As String
                ' Term percentage is both periods plus the exam, over four times the summed
                ' ponderation. Example: P1=8, P2=7, Examen1=15 with ponderation 10 gives
                ' (30*100)/(10*4) = 75.0. NULLIF turns a zero denominator into NULL, which is read
                ' as 0 below.
                If colonnePeriode = "Semestre1" OrElse colonnePeriode = "Trimestre1" Then
                    formule = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.Examen1,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"
                ElseIf colonnePeriode = "Semestre2" OrElse colonnePeriode = "Trimestre2" Then
                    ' Semester 2 and trimester 2 use the same columns P3, P4 and Examen2, so one
                    ' formula serves both cycles.
                    formule = "((SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"
                ElseIf colonnePeriode = "Trimestre3" Then
                    formule = "((SUM(IFNULL(c.P5,0)) + SUM(IFNULL(c.P6,0)) + SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"
                ElseIf colonnePeriode = "FinAnnee" Then
                    ' 🔹 Gestion du primaire séparément
                    If isPrimaire Then
                        ' The primary annual figure sums all six periods and three exams over
                        ' ponderation*12, three times the term denominator. Example: totals of 90
                        ' with ponderation 10 give 9000/120 = 75.0.
                        formule = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0))+ SUM(IFNULL(c.P5,0)) + SUM(IFNULL(c.P6,0))+ SUM(IFNULL(c.Examen1,0)) + SUM(IFNULL(c.Examen2,0))+ SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 12,0)"
                    Else
                        ' The secondary annual figure uses only P1–P4 and two exams, over
                        ' ponderation*8.
                        formule = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen1,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 8,0)"
                    End If
                Else
                    ' A single period or exam column is its sum over the summed ponderation.
                    ' Example: P3 totalling 16 over ponderation 20 gives 80.0.
                    formule = $"(SUM(IFNULL(c.{colonnePeriode},0)) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)),0)"
                End If

                ' Grouping by student sums every Cotation row of that student for this school,
                ' promotion and year, and soft-deleted students are excluded. The descending order
                ' is what the rank loop below relies on.
                Dim requete As String = $"
            SELECT e.IdEleve, {formule} AS Pourcentage
            FROM Cotation c
            INNER JOIN Eleve e ON c.IdEleve = e.IdEleve
            WHERE c.IdEcole=@IdEcole AND c.Idpromotion=@Idpromotion AND c.Annee_scolaire=@An_sc AND e.is_deleted=0
            GROUP BY e.IdEleve
            ORDER BY Pourcentage DESC"

                ' Holds (IdEleve, percentage) pairs in query order, highest percentage first.
                Dim elevesPourcent As New List(Of (String, Double))

                Using cmd As New SQLiteCommand(requete, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@IdEcole", ecole)
                    cmd.Parameters.AddWithValue("@Idpromotion", promotion)
                    cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim pourcentageDouble As Double = 0
                            ' A NULL percentage (zero total ponderation) and a failed parse both
                            ' leave 0, so such students share the bottom rank.
                            If Not IsDBNull(reader("Pourcentage")) Then
                                Double.TryParse(reader("Pourcentage").ToString(), pourcentageDouble)
                            End If
                            ' IdEleve is kept as text and reused as the key for the Proclamation
                            ' lookup.
                            elevesPourcent.Add((reader("IdEleve").ToString(), pourcentageDouble))
                        End While
                    End Using
                End Using

                ' 🔹 Boucle pour calculer les rangs en tenant compte des ex-aequo
                Dim effectifPromo As Integer = elevesPourcent.Count
                ' rangValide is the rank of the current tie group and compteurGroupe is the size
                ' of the previous group. Starting the last percentage at -1 makes the first
                ' student open a new group.
                Dim rangValide As Integer = 1
                Dim dernierPourcentage As Double = -1
                Dim compteurGroupe As Integer = 0

                ' If the query returned no students, nothing is written for this period.
                For i As Integer = 0 To elevesPourcent.Count - 1
                    Dim idEleve As String = elevesPourcent(i).Item1
                    Dim pourcentage As Double = elevesPourcent(i).Item2

                    ' Competition ranking: tied students share a rank and the next distinct score
                    ' skips the tied places. Example: for 80, 75, 75, 60 the ranks are 1, 2, 2 and
                    ' 4, because on 60 rangValide becomes 2 + 2.
                    If pourcentage = dernierPourcentage Then
                        compteurGroupe += 1
                    Else
                        rangValide += compteurGroupe
                        compteurGroupe = 1
                    End If

                    dernierPourcentage = pourcentage

                    ' Only rank 1 gets "er"; every other rank gets "è", followed by the number of
                    ' ranked students, e.g. "1er/4" or "4è/4". Every student tied for first gets
                    ' "1er".
                    Dim rangFormatted As String = If(rangValide = 1,
                                                $"{rangValide}er/{effectifPromo}",
                                                $"{rangValide}è/{effectifPromo}")

                    ' A fresh GUID is made for each student but only the INSERT uses it; an
                    ' existing row keeps its IdProclamation.
                    Dim idProclamation As String = Guid.NewGuid.ToString

                    Dim query As String
                    ' A Proclamation row is matched by school, year, promotion and student. This
                    ' count decides between insert and update, so rerunning a period overwrites
                    ' the same column instead of adding rows.
                    Using cmdCheck As New SQLiteCommand("SELECT COUNT(*) FROM Proclamation WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve ", CommandClass_.con)
                        cmdCheck.Parameters.AddWithValue("@IdEcole", ecole)
                        cmdCheck.Parameters.AddWithValue("@Idpromotion", promotion)
                        cmdCheck.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                        cmdCheck.Parameters.AddWithValue("@IdEleve", idEleve)

                        Dim existe As Integer = Convert.ToInt32(cmdCheck.ExecuteScalar())

                        ' A new row receives only the current period column; later iterations and
                        ' later calls fill the other columns through the UPDATE branch.
                        If existe = 0 Then
                            ' 🔹 Insertion
                            query = $"
                        INSERT INTO Proclamation (IdProclamation, IdEleve, Idpromotion, {colonnePeriode}, IdEcole, IdUtilisateur, Annee_scolaire, updated_at, is_deleted)
                        VALUES (@IdProclamation, @IdEleve, @Idpromotion, @Valeur, @IdEcole, @IdUtilisateur, @An_sc, datetime('now'), 0)"
                        Else
                            ' 🔹 Mise à jour
                            query = $"UPDATE Proclamation SET {colonnePeriode}=@Valeur, IdUtilisateur=@IdUtilisateur, updated_at=datetime('now'), synced=0 WHERE IdEleve=@IdEleve AND Idpromotion=@Idpromotion AND IdEcole=@IdEcole AND Annee_scolaire=@An_sc"
                        End If

                        ' The UPDATE also resets synced to 0 and refreshes updated_at, leaving the
                        ' other period columns untouched.
                        Using cmd As New SQLiteCommand(query, CommandClass_.con)
                            cmd.Parameters.AddWithValue("@IdProclamation", idProclamation)
                            cmd.Parameters.AddWithValue("@IdEleve", idEleve)
                            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
                            ' @Valeur carries the formatted rank string, not the percentage; the
                            ' percentage itself is never stored.
                            cmd.Parameters.AddWithValue("@Valeur", rangFormatted)
                            cmd.Parameters.AddWithValue("@IdEcole", ecole)
                            cmd.Parameters.AddWithValue("@IdUtilisateur", utilisateur)
                            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                            cmd.ExecuteNonQuery()
                        End Using

                    End Using

                Next

            Next

        Catch ex As Exception
            ' Errors are shown to the user and swallowed, so the caller gets no signal that the
            ' ranking was not saved.
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one Proclamation row for the school, promotion and year has a
    ''' non-NULL, non-empty value in the given column. It runs on CommandClass_.con without
    ''' connecting itself, so it is called after the caller's cc.Connect(). colonnePrecedente goes
    ''' straight into the SQL text, and callers pass only fixed column names.
    ''' </summary>
    Private Function VerifierPeriodePrecedenteExiste(
    ecole As String,
    promotion As String,
    Annee_scolaire As String,
    colonnePrecedente As String
) As Boolean

        Dim existe As Boolean = False

        ' Testing for '' as well as NULL means a column holding an empty string also counts as not
        ' recorded.
        Dim sql As String =
        $"SELECT COUNT(*) FROM Proclamation WHERE IdEcole=@IdEcole AND Idpromotion=@Idpromotion AND Annee_scolaire=@An_sc AND {colonnePrecedente} IS NOT NULL AND {colonnePrecedente} <> ''"

        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

            Dim result As Integer = Convert.ToInt32(cmd.ExecuteScalar())

            If result > 0 Then
                existe = True
            End If
        End Using

        Return existe

    End Function


    ''' <summary>
    ''' Same query and result as VerifierPeriodePrecedenteExiste; EnregistrerClassement_Primaire
    ''' uses this one for its trimester guard.
    ''' </summary>
    Private Function VerifierTrimestrePrecedentExiste(
    ecole As String,
    promotion As String,
    Annee_scolaire As String,
    colonnePrecedente As String
) As Boolean

        Dim existe As Boolean = False

        Dim sql As String =
        $"SELECT COUNT(*) FROM Proclamation WHERE IdEcole=@IdEcole AND Idpromotion=@Idpromotion AND Annee_scolaire=@An_sc AND {colonnePrecedente} IS NOT NULL AND {colonnePrecedente} <> ''"

        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

            Dim result As Integer = Convert.ToInt32(cmd.ExecuteScalar())

            If result > 0 Then
                existe = True
            End If
        End Using

        Return existe

    End Function

    ''' <summary>
    ''' Same pipeline as EnregistrerClassement, but only the primary cycle is expanded and guarded.
    ''' For any other cycle the given label is processed alone, with no semester expansion or
    ''' prerequisite check.
    ''' </summary>
    Public Sub EnregistrerClassement_Primaire(ecole As String,
                             promotion As String,
                             Annee_scolaire As String,
                             periode As String,
                             utilisateur As String)

        Try
            cc.Connect()

            Dim listePeriodes As New List(Of String)

            ' Unlike EnregistrerClassement, the label text is not trimmed, so surrounding spaces
            ' make the cycle count as non-primary.
            Dim isPrimaire As Boolean = Form1.Lab_Cycle.Text = "Primaire"

            ' ================= PRIMAIRE =================
            If isPrimaire Then
                Select Case periode
                    Case "1er Trimestre"
                        listePeriodes.AddRange({
                    "Période 1",
                    "Période 2",
                    "Examen 1",
                    "1er Trimestre"
                })

                    Case "2è Trimestre"
                        ' Exit Sub leaves before any ranking is computed or written.
                        If Not VerifierTrimestrePrecedentExiste(ecole, promotion, Annee_scolaire, "Trimestre1") Then
                            MsgBox("Impossible de générer le 2è Trimestre : Le classement du 1er Trimestre doit d'abord être enregistré.",
                           vbExclamation, "Action Bloquée")
                            Exit Sub
                        End If

                        listePeriodes.AddRange({
                    "Période 3",
                    "Période 4",
                    "Examen 2",
                    "2è Trimestre"
                })

                    ' Both labels share the expanded list and the Trimestre2 guard, so either one
                    ' recomputes the third trimester and the annual average together.
                    Case "3è Trimestre", "Moyenne annuelle"
                        If Not VerifierTrimestrePrecedentExiste(ecole, promotion, Annee_scolaire, "Trimestre2") Then
                            MsgBox("Impossible de générer cette période : Le classement du 2è Trimestre doit d'abord être enregistré.",
                           vbExclamation, "Action Bloquée")
                            Exit Sub
                        End If

                        listePeriodes.AddRange({
                    "Période 5",
                    "Période 6",
                    "Examen 3",
                    "3è Trimestre",
                    "Moyenne annuelle"
                })

                    Case Else
                        listePeriodes.Add(periode)
                End Select

            Else
                ' For a non-primary cycle, "1er Semestre" or "Moyenne annuelle" is written on its
                ' own; the latter uses the eight-unit annual formula because isPrimaire is False.
                listePeriodes.Add(periode)
            End If

            ' ================= BOUCLE =================
            For Each p In listePeriodes

                Dim colonnePeriode As String = ""

                Select Case p
                    Case "1er Semestre" : colonnePeriode = "Semestre1"
                    Case "2è Semestre" : colonnePeriode = "Semestre2"
                    Case "1er Trimestre" : colonnePeriode = "Trimestre1"
                    Case "2è Trimestre" : colonnePeriode = "Trimestre2"
                    Case "3è Trimestre" : colonnePeriode = "Trimestre3"
                    Case "Moyenne annuelle" : colonnePeriode = "FinAnnee"
                    Case Else
                        If p.StartsWith("Période") Then
                            colonnePeriode = "P" & CInt(p.Replace("Période", "").Trim())
                        End If
                        If p.StartsWith("Examen") Then
                            colonnePeriode = "Examen" & CInt(p.Replace("Examen", "").Trim())
                        End If
                End Select

                ' Labels outside the mapping are skipped without any write.
                If String.IsNullOrEmpty(colonnePeriode) Then Continue For

                ' ================= FORMULE =================
                Dim formule As String

                If colonnePeriode = "Semestre1" OrElse colonnePeriode = "Trimestre1" Then
                    formule = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.Examen1,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"

                ElseIf colonnePeriode = "Semestre2" OrElse colonnePeriode = "Trimestre2" Then
                    formule = "((SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"

                ElseIf colonnePeriode = "Trimestre3" Then
                    formule = "((SUM(IFNULL(c.P5,0)) + SUM(IFNULL(c.P6,0)) + SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"

                ElseIf colonnePeriode = "FinAnnee" Then

                    If isPrimaire Then
                        formule = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0))+ SUM(IFNULL(c.P5,0)) + SUM(IFNULL(c.P6,0))+ SUM(IFNULL(c.Examen1,0)) + SUM(IFNULL(c.Examen2,0))+ SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 12,0)"
                    Else
                        formule = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen1,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 8,0)"
                    End If

                Else
                    ' Single period or exam column, computed the same way as in
                    ' EnregistrerClassement.
                    formule = $"(SUM(IFNULL(c.{colonnePeriode},0)) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)),0)"
                End If

                ' ================= REQUETE =================
                Dim requete As String = $"
            SELECT e.IdEleve, {formule} AS Pourcentage
            FROM Cotation c
            INNER JOIN Eleve e ON c.IdEleve = e.IdEleve
            WHERE c.IdEcole=@IdEcole AND c.Idpromotion=@Idpromotion AND c.Annee_scolaire=@An_sc AND e.is_deleted=0
            GROUP BY e.IdEleve
            ORDER BY Pourcentage DESC"

                Dim elevesPourcent As New List(Of (String, Double))

                Using cmd As New SQLiteCommand(requete, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@IdEcole", ecole)
                    cmd.Parameters.AddWithValue("@Idpromotion", promotion)
                    cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            elevesPourcent.Add((
                            reader("IdEleve").ToString(),
                            If(IsDBNull(reader("Pourcentage")), 0.0, Convert.ToDouble(reader("Pourcentage")))
                        ))
                        End While
                    End Using
                End Using

                ' ================= CALCUL RANG (EX-AEQUO) =================
                Dim effectif As Integer = elevesPourcent.Count
                Dim rangValide As Integer = 1
                Dim dernierPourcentage As Double = -1
                Dim compteurGroupe As Integer = 0

                For i As Integer = 0 To elevesPourcent.Count - 1

                    Dim idEleve = elevesPourcent(i).Item1
                    Dim pourcentage = elevesPourcent(i).Item2

                    ' Same tie handling as in EnregistrerClassement: 80, 75, 75, 60 gives 1er, 2è,
                    ' 2è, 4è.
                    If pourcentage = dernierPourcentage Then
                        compteurGroupe += 1
                    Else
                        rangValide += compteurGroupe
                        compteurGroupe = 1
                    End If

                    dernierPourcentage = pourcentage

                    ' IIf builds both format strings before choosing one, and the chosen value is
                    ' converted to String on assignment.
                    Dim rangFormatted As String = IIf(rangValide = 1,
                                                 $"{rangValide}er/{effectif}",
                                                 $"{rangValide}è/{effectif}")

                    Dim idProclamation As String = Guid.NewGuid.ToString

                    Dim query As String
                    ' Same upsert rule as above: one row per student, school, promotion and year,
                    ' with only the current period column written.
                    Using cmdCheck As New SQLiteCommand("SELECT COUNT(*) FROM Proclamation WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve ", CommandClass_.con)
                        cmdCheck.Parameters.AddWithValue("@IdEcole", ecole)
                        cmdCheck.Parameters.AddWithValue("@Idpromotion", promotion)
                        cmdCheck.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                        cmdCheck.Parameters.AddWithValue("@IdEleve", idEleve)

                        Dim existe As Integer = Convert.ToInt32(cmdCheck.ExecuteScalar())

                        If existe = 0 Then
                            ' 🔹 Insertion
                            query = $"
                        INSERT INTO Proclamation (IdProclamation, IdEleve, Idpromotion, {colonnePeriode}, IdEcole, IdUtilisateur, Annee_scolaire, updated_at, is_deleted)
                        VALUES (@IdProclamation, @IdEleve, @Idpromotion, @Valeur, @IdEcole, @IdUtilisateur, @An_sc, datetime('now'), 0)"
                        Else
                            ' 🔹 Mise à jour
                            query = $"UPDATE Proclamation SET {colonnePeriode}=@Valeur, IdUtilisateur=@IdUtilisateur, updated_at=datetime('now'), synced=0 WHERE IdEleve=@IdEleve AND Idpromotion=@Idpromotion AND IdEcole=@IdEcole AND Annee_scolaire=@An_sc"
                        End If

                        Using cmd As New SQLiteCommand(query, CommandClass_.con)
                            cmd.Parameters.AddWithValue("@IdProclamation", idProclamation)
                            cmd.Parameters.AddWithValue("@IdEleve", idEleve)
                            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
                            cmd.Parameters.AddWithValue("@Valeur", rangFormatted)
                            cmd.Parameters.AddWithValue("@IdEcole", ecole)
                            cmd.Parameters.AddWithValue("@IdUtilisateur", utilisateur)
                            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                            cmd.ExecuteNonQuery()
                        End Using

                    End Using

                Next

            Next

        Catch ex As Exception
            ' As in EnregistrerClassement, the error is shown and swallowed, and earlier writes
            ' stay in place.
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try

    End Sub

End Module
