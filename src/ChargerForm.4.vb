' Reads students' marks from a SQLite database for one school, promotion or cycle, and school
' year, and turns them into percentages for a grid or for RDLC reports shown in a ReportViewer.
' Every routine calls cc.Connect() before running parameterized commands on CommandClass_.con. The
' two report routines close that connection after filling tables of a DataSet1, while the grid and
' weighting routines leave it open. A percentage is always the student's summed raw marks divided
' by their summed weighting ("ponderation"), scaled by how many weighting units the mark spans: 1
' for a period, 2 for an exam, 4 for a semester or trimester block, and 8 or 12 for the year. The
' proclamation list also ranks students within each promotion and counts passes at a 50%
' threshold.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports NHunspell

Partial Module ChargerForm

    ''' <summary>
    ''' Rebuilds the grid from nothing and adds one row per non-deleted student, with period, exam,
    ''' block and overall percentages computed from that student's marks summed over all their
    ''' Cotation rows for the school, promotion and year.
    ''' </summary>
    Public Sub chargerClasseDeliberAvecTri(ecole As String, promotion As String, Annee_scolaire As String, ByVal c1 As Guna.UI2.WinForms.Guna2DataGridView, triPar As String)
        ' Clearing rows and columns first means repeated calls replace the grid's layout instead
        ' of adding a second set of columns.
        c1.Rows.Clear()
        c1.Columns.Clear()

        ' Création des colonnes
        c1.Columns.Add("NomComplet", "Élève")
        ' The order of these columns must match the order of the values passed to Rows.Add below,
        ' because rows are added by position.
        c1.Columns.Add("P1", "P1 (%)")
        c1.Columns.Add("P2", "P2 (%)")
        c1.Columns.Add("Ex1", "Examen1 (%)")
        c1.Columns.Add("P1P2Ex1", "P1+P2+Ex1 (%)")
        c1.Columns.Add("P3", "P3 (%)")
        c1.Columns.Add("P4", "P4 (%)")
        c1.Columns.Add("Ex2", "Examen2 (%)")
        c1.Columns.Add("P3P4Ex2", "P3+P4+Ex2 (%)")
        c1.Columns.Add("Ex1_2", "Ex1x2 (%)")
        c1.Columns.Add("TotalGlobal", "Total (%)")

        cc.Connect()
        ' triPar is placed directly into ORDER BY, not bound as a parameter. It is used only if it
        ' is made entirely of letters, digits, underscores or dots. For example "e.nom" is kept,
        ' while "nom DESC" contains a space and falls back to NomComplet.
        If String.IsNullOrEmpty(triPar) OrElse Not Regex.IsMatch(triPar, "^[\w.]+$") Then
            triPar = "NomComplet"
        End If
        ' Groups Cotation rows by student. IFNULL makes a missing mark or weighting count as 0, so
        ' a course with no P3 still adds its weighting to SomPOnd.
        Dim sql As String = $"
        SELECT 
            e.IdEleve,
            e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet,
            SUM(IFNULL(c.P1,0)) AS TotalP1,
            SUM(IFNULL(c.P2,0)) AS TotalP2,
            SUM(IFNULL(c.Examen1,0)) AS TotalEx1,
            SUM(IFNULL(c.P3,0)) AS TotalP3,
            SUM(IFNULL(c.P4,0)) AS TotalP4,
            SUM(IFNULL(c.Examen2,0)) AS TotalEx2,
            SUM(IFNULL(c.ponderation,0)) AS SomPOnd
        FROM Cotation c
        INNER JOIN Eleve e ON c.IdEleve = e.IdEleve
        WHERE c.IdEcole = @IdEcole
          AND c.Idpromotion = @Idpromotion
          AND c.Annee_scolaire = @An_sc
          AND e.is_deleted = 0
        GROUP BY e.IdEleve
        ORDER BY {triPar} ASC
    "
        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

            Using r As SQLiteDataReader = cmd.ExecuteReader()
                While r.Read()
                    ' A student whose summed weighting is 0 or less gets no row at all. This also
                    ' keeps every division below away from a zero divisor.
                    Dim ponderation As Double = SafeToDouble(r("SomPOnd"))
                    If ponderation > 0 Then
                        Dim totalP1 As Double = SafeToDouble(r("TotalP1"))
                        Dim totalP2 As Double = SafeToDouble(r("TotalP2"))
                        Dim totalEx1 As Double = SafeToDouble(r("TotalEx1"))
                        Dim totalP3 As Double = SafeToDouble(r("TotalP3"))
                        Dim totalP4 As Double = SafeToDouble(r("TotalP4"))
                        Dim totalEx2 As Double = SafeToDouble(r("TotalEx2"))

                        ' Worked example with summed weighting 100, P1 70, P2 80 and Examen1 150:
                        ' P1 gives 70, Ex1 gives 150*100/200 = 75, and P1+P2+Ex1 gives 300*100/400
                        ' = 75. Values go into the grid unrounded.
                        c1.Rows.Add(
                        r("NomComplet"),
                        (totalP1 * 100 / ponderation),
                        (totalP2 * 100 / ponderation),
                        (totalEx1 * 100 / (ponderation * 2)),
                        ((totalP1 + totalP2 + totalEx1) * 100 / (ponderation * 4)),
                        (totalP3 * 100 / ponderation),
                        (totalP4 * 100 / ponderation),
                        (totalEx2 * 100 / (ponderation * 2)),
                        ((totalP3 + totalP4 + totalEx2) * 100 / (ponderation * 4)),
                        ((totalEx1 + totalEx2) * 100 / (ponderation * 4)),
                        ((totalP1 + totalP2 + totalP3 + totalP4 + totalEx1 + totalEx2) * 100 / (ponderation * 8))
                        )
                    End If
                End While
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Returns the weighting of every non-deleted Cours row that matches the school, promotion and
    ''' course name, as strings. It also shows a value in the given text box.
    ''' </summary>
    Public Function chargerPonderation_param(ecole As String, promotion As String, cours As String, ByVal t As Guna.UI2.WinForms.Guna2TextBox) As List(Of String)
        Dim list As New List(Of String)
        cc.Connect()
        Dim sql As String = "
        SELECT ponderation
        FROM Cours
        WHERE IdEcole=@IdEcole AND Idpromotion=@Idpromotion AND Cours=@Cours AND is_deleted=0
    "
        ' The box is cleared first, so when nothing matches it stays empty and the returned list
        ' is empty. When several rows match, the box ends up holding the last row's value.
        t.Text = ""
        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@Cours", cours)

            Using r As SQLiteDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim v As String = r("ponderation").ToString()
                    list.Add(v)
                    t.Text = v
                End While
            End Using
        End Using

        Return list
    End Function

    ''' <summary>
    ''' Turns the periode text into an SQL percentage expression, runs a ranking query for the
    ''' cycle, and binds the result to Liste_proclamation.rdlc. Every failure is reported in a
    ''' message box instead of being thrown.
    ''' </summary>
    Public Sub Imprimer_Liste_de_Proclamation(ecole As String, annee_scolaire As String, cycle As String, periode As String, ByVal Rep As Microsoft.Reporting.WinForms.ReportViewer)
        Try
            Dim r1 As Microsoft.Reporting.WinForms.LocalReport = Rep.LocalReport
            r1.ReportPath = Application.StartupPath & "\Liste_proclamation.rdlc"
            ' Clearing the data sources keeps a previous call's source from staying attached next
            ' to the new one.
            r1.DataSources.Clear()
            Dim pctExpr As String = ""

            ' For example, "Période 3" leaves "3" after the word is removed, so the expression
            ' becomes SUM(P3)*100/SUM(ponderation). Text whose remainder is not an integer leaves
            ' pctExpr empty.
            If periode.StartsWith("Période", StringComparison.OrdinalIgnoreCase) Then
                Dim n As Integer
                If Integer.TryParse(periode.Replace("Période", "").Trim(), n) Then
                    pctExpr = $"(SUM(IFNULL(c.P{n},0)) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)),0)"
                End If
            ElseIf periode.StartsWith("Examen", StringComparison.OrdinalIgnoreCase) Then
                Dim n As Integer
                If Integer.TryParse(periode.Replace("Examen", "").Trim(), n) Then
                    ' The exam denominator is the weighting times 2, so 150 exam marks on a
                    ' weighting of 100 give 75%. NULLIF turns a zero weighting into NULL, so the
                    ' percentage becomes NULL instead of the division failing.
                    pctExpr = $"(SUM(IFNULL(c.Examen{n},0)) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*2,0)"
                End If
            ElseIf periode.EndsWith("Semestre", StringComparison.OrdinalIgnoreCase) Then
                ' "1" is tested before "2", so text containing both digits is treated as the first
                ' semester. Each semester block is two periods plus one exam over 4 times the
                ' weighting.
                If periode.Contains("1") Then
                    pctExpr = $"((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.Examen1,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*4,0)"
                ElseIf periode.Contains("2") Then
                    pctExpr = $"((SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*4,0)"
                End If
            ElseIf periode.EndsWith("Trimestre", StringComparison.OrdinalIgnoreCase) Then
                ' The trimester branches use the same 4-unit blocks. The third trimester draws on
                ' P5, P6 and Examen3.
                If periode.Contains("1") Then
                    pctExpr = $"((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.Examen1,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*4,0)"
                ElseIf periode.Contains("2") Then
                    pctExpr = $"((SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*4,0)"
                ElseIf periode.Contains("3") Then
                    pctExpr = $"((SUM(IFNULL(c.P5,0)) + SUM(IFNULL(c.P6,0)) + SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*4,0)"
                End If
            ElseIf periode.Equals("Moyenne annuelle", StringComparison.OrdinalIgnoreCase) Then
                ' The yearly average depends on the cycle. Sécondaire adds six columns over 8
                ' units, and Primaire adds nine columns over 12 units. Any other cycle leaves the
                ' expression empty.
                If cycle.Equals("Sécondaire", StringComparison.OrdinalIgnoreCase) Then
                    pctExpr = $"((SUM(IFNULL(c.P1,0))+SUM(IFNULL(c.P2,0))+SUM(IFNULL(c.Examen1,0))+SUM(IFNULL(c.P3,0))+SUM(IFNULL(c.P4,0))+SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*8,0)"
                ElseIf cycle.Equals("Primaire", StringComparison.OrdinalIgnoreCase) Then
                    pctExpr = $"((SUM(IFNULL(c.P1,0))+SUM(IFNULL(c.P2,0))+SUM(IFNULL(c.Examen1,0))+SUM(IFNULL(c.P3,0))+SUM(IFNULL(c.P4,0))+SUM(IFNULL(c.Examen2,0))+SUM(IFNULL(c.P5,0))+SUM(IFNULL(c.P6,0))+SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0))*12,0)"
                End If
            End If

            ' An empty expression means the period text matched no branch, so the user is told and
            ' no query runs.
            If String.IsNullOrEmpty(pctExpr) Then
                MsgBox($"Le filtre '{periode}' n'est pas valide.", MsgBoxStyle.Critical, "Erreur")
                Return
            End If
            ' pctExpr is repeated wherever it is needed because the window functions rank and
            ' count on the grouped value. RANK gives tied students the same place, shown as
            ' "1er/30" or "3è/30". Reussite and Echec count rounded percentages at or above 50, or
            ' below 50, within the promotion, and the _E columns count across the whole result. A
            ' NULL percentage is counted in neither, but it is still counted by COUNT(*). The
            ' inner join on Cotation drops students who have no marks.
            Dim sql As String = $"
SELECT 
    e.IdEleve,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,
    ROUND({pctExpr},1) AS Pourcentage,

    -- Rang par promotion avec égalité de pourcentage
    CASE 
        WHEN RANK() OVER (PARTITION BY p.Sigle ORDER BY {pctExpr} DESC) = 1 
            THEN '1er/' || (COUNT(*) OVER (PARTITION BY p.Sigle))
        ELSE (RANK() OVER (PARTITION BY p.Sigle ORDER BY {pctExpr} DESC)) || 'è/' || (COUNT(*) OVER (PARTITION BY p.Sigle))
    END AS Place,

    -- 🔹 Nombre et taux de réussite/échec par promotion
    SUM(CASE WHEN ROUND({pctExpr},1) >= 50 THEN 1 ELSE 0 END) OVER (PARTITION BY p.Sigle) AS Reussite,
    SUM(CASE WHEN ROUND({pctExpr},1) < 50 THEN 1 ELSE 0 END) OVER (PARTITION BY p.Sigle) AS Echec,
    ROUND((SUM(CASE WHEN ROUND({pctExpr},1) >= 50 THEN 1 ELSE 0 END) OVER (PARTITION BY p.Sigle)) * 100.0 / (COUNT(*) OVER (PARTITION BY p.Sigle)),1) AS TauxR,
    ROUND((SUM(CASE WHEN ROUND({pctExpr},1) < 50 THEN 1 ELSE 0 END) OVER (PARTITION BY p.Sigle)) * 100.0 / (COUNT(*) OVER (PARTITION BY p.Sigle)),1) AS TauxE,

    -- 🔹 Nombre et taux de réussite/échec pour l'ensemble de l'école
    SUM(CASE WHEN ROUND({pctExpr},1) >= 50 THEN 1 ELSE 0 END) OVER () AS Reussite_E,
    SUM(CASE WHEN ROUND({pctExpr},1) < 50 THEN 1 ELSE 0 END) OVER () AS Echec_E,
    ROUND((SUM(CASE WHEN ROUND({pctExpr},1) >= 50 THEN 1 ELSE 0 END) OVER ()) * 100.0 / (COUNT(*) OVER ()),1) AS TauxR_E,
    ROUND((SUM(CASE WHEN ROUND({pctExpr},1) < 50 THEN 1 ELSE 0 END) OVER ()) * 100.0 / (COUNT(*) OVER ()),1) AS TauxE_E,

    -- 🔹 Nombre total d'élèves pour toute l'école
    COUNT(*) OVER () AS TotalEleves,

    ec.Nom_Ecole,
    ec.Province,
    ec.Ville,
    ec.Commune,
    ec.Adresse,
    ec.Logo,
    a.Annee_scolaire,
    ec.RCCM,
    ec.IDNAT,
    ec.Email,
    ec.Contact,
    p.Sigle AS Promotion

FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND a.Annee_scolaire = @An_sc
   AND a.IdEcole = @IdEcole
   AND a.Cycle = @Cycle
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec 
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
INNER JOIN Cotation c
    ON c.IdEleve = a.IdEleve 
   AND c.IdEcole = a.IdEcole
   AND c.IdPromotion = a.IdPromotion
   AND c.Annee_scolaire = a.Annee_scolaire
   AND IFNULL(c.is_deleted,0) = 0
LEFT JOIN Promotion p 
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole 
   AND p.Cycle = a.Cycle
   AND IFNULL(p.is_deleted,0) = 0
GROUP BY 
    e.IdEleve, e.nom, e.postnom, e.prenom,
    ec.Nom_Ecole, ec.Province, ec.Ville, ec.Commune, ec.Adresse, ec.Logo, 
    a.Annee_scolaire, ec.RCCM, ec.IDNAT, ec.Email, ec.Contact,
    p.Sigle
ORDER BY p.Sigle, {pctExpr} DESC;

"
            ' The connection is requested only once the SQL is known to be valid.
            cc.Connect()
            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                cmd.Parameters.AddWithValue("@IdEcole", ecole)
                cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
                cmd.Parameters.AddWithValue("@Cycle", cycle)

                Dim ds As New DataSet1
                ' Constraint checking is turned off so filling the typed table does not throw on
                ' constraint violations in the query's rows.
                ds.EnforceConstraints = False
                Using bd As New SQLiteDataAdapter(cmd)
                    ' The table name Proclamation_ and the data source name "DataSet1" below must
                    ' match what the report definition expects.
                    bd.Fill(ds.Tables("Proclamation_"))
                End Using
                CommandClass_.con.Close()
                ' With no rows, the report is left with its data sources cleared and is not
                ' refreshed.
                If ds.Tables("Proclamation_").Rows.Count = 0 Then
                    MsgBox("Aucun rapport ne correspond à cette recherche", MsgBoxStyle.Critical, "Avertissement")
                    Exit Sub
                End If
                Dim sourcedata As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", ds.Tables("Proclamation_"))
                Rep.LocalReport.DataSources.Add(sourcedata)
                Rep.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                Rep.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End Using
        Catch ex As Exception
            MsgBox("Une Exception a été levée : " & ex.Message, MsgBoxStyle.Critical, "Avertissement")
        End Try
    End Sub

    ''' <summary>
    ''' Fills two tables of one DataSet1 from two queries and binds them to Bulletin.rdlc as
    ''' DataSet1 and DataSet2. There is no Try block here, so any exception reaches the caller.
    ''' </summary>
    Public Sub RapportBulletin_par_classe(ecole As String, promotion As String, annee_scolaire As String, ByVal Rep As Microsoft.Reporting.WinForms.ReportViewer)

        Dim rep_L As Microsoft.Reporting.WinForms.LocalReport = Rep.LocalReport
        rep_L.ReportPath = Application.StartupPath & "\Bulletin.rdlc"
        rep_L.DataSources.Clear()
        Dim ds As DataSet1
        Dim sql1 As String, sql2 As String
        Dim sd, sd2 As Microsoft.Reporting.WinForms.ReportDataSource

        ' The first query returns one row per admitted student per course. Its left joins keep a
        ' student who has no marks as a single row with NULL course fields. Conduite is summed per
        ' student in a subquery so its totals do not multiply the course rows. With a weighting of
        ' 20, MaxE is 40, MaxTot 80 and MaxTG 160. TotEx1 and TG are plain additions, so they are
        ' NULL if any of their marks is NULL.
        cc.Connect()

        ' ===========================
        ' Rapport 1 : Cotation + Ecole
        ' ===========================
        sql1 = "
        SELECT 
            e.IdEleve,
            e.Nom,
            e.Postnom,
            e.Prenom,
            e.Date_nais,
            e.Lieu_nais,
            e.Sexe,
            a.Annee_scolaire,
            p.Sigle AS Promotion,
            p.Denommination,
            c.Cours,
            c.Ponderation,
            c.P1, c.P2, c.P3, c.P4, c.P5, c.P6, c.P7, c.P8, c.P9,
            c.Examen1, c.Examen2, c.Examen3,
            c.Repechage AS Repechage_cours,
            c.Pourcent AS Pourcentage_Rep,
            (c.Ponderation * 2) AS MaxE,
            (c.Ponderation * 4) AS MaxTot,
            (c.Ponderation * 8) AS MaxTG,
            (c.P1 + c.P2 + c.Examen1) AS TotEx1,
            (c.P3 + c.P4 + c.Examen2) AS TotEx2,
            ((c.P1 + c.P2 + c.Examen1) + (c.P3 + c.P4 + c.Examen2)) AS TG,
            dl.IdUtilisateur AS Utilisateur,
            dl.QR,
            dl.Date_,
            d.Conduite1 AS Conduite,
            d.Application,
            co.TotCond,
            co.Cond1,
            co.Cond2,
            co.Cond3,
            co.Cond4,
            co.Cond5,
            co.Cond6,
            ec.Adresse,
            ec.Contact,
            ec.Email,
            ec.Nom_Ecole AS Ecole,
            ec.RCCM,
            ec.Province,
            ec.Ville,
            ec.Commune,
            ec.IDNAT
        FROM Eleve e
        JOIN Admission a
            ON e.IdEleve = a.IdEleve
           AND a.Annee_scolaire = @An_sc
           AND a.IdPromotion = @Idpromotion
           AND a.IdEcole = @IdEcole
           AND IFNULL(a.is_deleted,0) = 0
        LEFT JOIN Promotion p
            ON p.IdPromotion = a.IdPromotion
           AND p.IdEcole = a.IdEcole
           AND IFNULL(p.is_deleted,0) = 0
        LEFT JOIN Cotation c
            ON c.IdEleve = e.IdEleve
           AND c.IdPromotion = a.IdPromotion
           AND c.Annee_scolaire = @An_sc
           AND c.IdEcole = a.IdEcole
           AND IFNULL(c.is_deleted,0) = 0
        LEFT JOIN Deliberation dl
            ON dl.IdEleve = e.IdEleve
           AND dl.IdPromotion = a.IdPromotion
           AND dl.Annee_scolaire = @An_sc
           AND dl.IdEcole = a.IdEcole
           AND IFNULL(dl.is_deleted,0) = 0
        LEFT JOIN Decision d
            ON d.IdEleve = e.IdEleve
           AND d.IdPromotion = a.IdPromotion
           AND d.Annee_scolaire = @An_sc
           AND d.IdEcole = a.IdEcole
           AND IFNULL(d.is_deleted,0) = 0
        LEFT JOIN (
            SELECT 
                IdEleve, IdPromotion, Annee_scolaire, IdEcole,
                SUM(Ponderation) AS TotCond,
                SUM(P1) AS Cond1,
                SUM(P2) AS Cond2,
                SUM(P3) AS Cond3,
                SUM(P4) AS Cond4,
                SUM(P5) AS Cond5,
                SUM(P6) AS Cond6
            FROM Conduite
            WHERE IFNULL(is_deleted,0) = 0
            GROUP BY IdEleve, IdPromotion, Annee_scolaire, IdEcole
        ) co
            ON co.IdEleve = e.IdEleve
           AND co.IdPromotion = a.IdPromotion
           AND co.Annee_scolaire = @An_sc
           AND co.IdEcole = a.IdEcole
        JOIN Ecole ec
            ON ec.IdEcole = a.IdEcole
           AND IFNULL(ec.is_deleted,0) = 0
        ORDER BY e.Nom, e.Postnom, e.Prenom, c.Cours;
    "

        ds = New DataSet1()
        ds.EnforceConstraints = False
        ' All three parameters are bound by name, so their order does not matter.
        Using cmd As New SQLiteCommand(sql1, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(ds.Tables("Cotation_"))
            End Using
        End Using

        ' ===========================
        ' Rapport 2 : Proclamation
        ' ===========================
        sql2 = "
        SELECT 
            IdEleve,
            IdPromotion,
            IdEcole,
            Annee_scolaire AS Annee_scolaireR,
            P1 AS RP1, P2 AS RP2, P3 AS RP3, P4 AS RP4, P5 AS RP5, P6 AS RP6,
            Examen1 AS REx1, Examen2 AS REx2, Examen3 AS REx3,
            Semestre1, Semestre2,
            Trimestre1, Trimestre2, Trimestre3,
            FinAnnee
        FROM Proclamation
        WHERE IdEcole = @IdEcole
          AND IdPromotion = @Idpromotion
          AND Annee_scolaire = @An_sc
          AND IFNULL(is_deleted,0) = 0;
    "
        ' The second query reads the stored Proclamation rows with renamed columns (RP1, REx1,
        ' Annee_scolaireR), so they can sit in Rang_Proclamation alongside the first table.
        Using cmd As New SQLiteCommand(sql2, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(ds.Tables("Rang_Proclamation"))
            End Using
        End Using
        ' Only the Cotation_ table is checked below. An empty Rang_Proclamation still lets the
        ' report be shown.
        CommandClass_.con.Close()
        ' === Vérification ===
        If ds.Tables("Cotation_").Rows.Count = 0 Then
            MsgBox("Aucun Bulletin n'est disponible pour cette classe/promotion",
               MsgBoxStyle.Critical, "Avertissement")
            Exit Sub
        End If

        ' These names must match the data set names inside Bulletin.rdlc, or the report cannot
        ' find its data.
        sd = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", ds.Tables("Cotation_"))
        sd2 = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", ds.Tables("Rang_Proclamation"))

        Rep.LocalReport.DataSources.Add(sd)

        Rep.LocalReport.DataSources.Add(sd2)

        Rep.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Rep.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Rep.ZoomPercent = 100
        Rep.RefreshReport()
    End Sub

End Module
