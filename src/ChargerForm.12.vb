' Two routines fill a ReportViewer with the primary-school report card layout
' Bulletin_Primaire.rdlc. One covers a whole class and the other a single pupil found by name or
' ID. Each loads grade rows into the typed DataSet1 table Cotation_primaire, joined with pupil,
' school, deliberation, decision and summed conduct data. It then loads rank rows into
' Rang_Proclamation and binds both tables to the report as DataSet1 and DataSet2. Both queries run
' on the shared CommandClass_.con, which is closed before the report is rendered, and any
' exception ends in a generic message box.
Imports System.Data.SQLite
Imports Microsoft.Reporting.WinForms
Partial Module ChargerForm

    ''' <summary>
    ''' Shows every admitted pupil's report card for one school, promotion and school year. The
    ''' three strings are bound as SQL parameters, so no quoting is needed. When no pupil matches, a
    ''' message is shown and the viewer is left with its report path set but no data sources.
    ''' </summary>
    Public Sub RapportBulletin_Primaire_par_classe(ByVal ecole As String, ByVal promotion As String, ByVal annee_scolaire As String, ByVal Rep As ReportViewer)
        Try
            With Rep.LocalReport
                ' The layout file is looked up beside the executable, so it must be deployed
                ' there. Clearing the data sources drops those added by an earlier call on the
                ' same viewer, so the two added below are not doubled.
                .ReportPath = Application.StartupPath & "\Bulletin_Primaire.rdlc"
                .DataSources.Clear()
            End With

            cc.Connect()

            ' ══════════════════════════════════════════════════════════════════
            ' 1. REQUÊTE COTATIONS (Récupération de l'ID Utilisateur DL)
            ' ══════════════════════════════════════════════════════════════════
            Dim sql_c As String =
            "
    SELECT 
        e.ideleve AS IdEleve,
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
        co_ref.Categorie, -- 🟢 Récupéré de manière sûre depuis la table cours
        c.Ponderation,
        c.P1, c.P2, c.P3, c.P4, c.P5, c.P6, 
        c.Examen1, c.Examen2, c.Examen3,   
        c.Repechage AS Repechage_cours,
        c.Pourcent AS Pourcentage_Rep,
        -- Les Maxima calculés dynamiquement selon les normes de l'EPST
        (c.Ponderation * 2) AS MaxE,       
        (c.Ponderation * 4) AS MaxTot,     
        (c.Ponderation * 12) AS MaxTG,     
        dl.IdUtilisateur AS Utilisateur,
        dl.QR,
        dl.Date_,
        d.Conduite1 AS Conduite,
        d.Application,
        co.TotCond,
        co.Cond1, co.Cond2, co.Cond3, co.Cond4, co.Cond5, co.Cond6,
        ec.Adresse,
        ec.Contact,
        ec.Email,
        ec.Nom_Ecole AS Ecole,
        ec.RCCM,
        ec.Province,
        ec.Ville,
        ec.Commune,
        ec.IDNAT
    FROM eleve e
    JOIN admission a
        ON e.ideleve = a.IdEleve
       AND a.Annee_scolaire = @An_sc
       AND a.IdPromotion = @Idpromotion
       AND a.IdEcole = @IdEcole
       AND IFNULL(a.is_deleted,0) = 0
    LEFT JOIN promotion p
        ON p.idpromotion = a.IdPromotion
       AND p.IdEcole = a.IdEcole
       AND IFNULL(p.is_deleted,0) = 0
    LEFT JOIN cotation c
        ON c.IdEleve = e.ideleve
       AND c.Idpromotion = a.IdPromotion
       AND c.Annee_scolaire = @An_sc
       AND c.IdEcole = a.IdEcole
       AND IFNULL(c.is_deleted,0) = 0
    -- 🟢 JOINTURE CORRIGÉE : Liaison sécurisée avec la table cours
    LEFT JOIN cours co_ref
        ON co_ref.Cours = c.Cours
       AND co_ref.Idpromotion = a.IdPromotion
       AND co_ref.IdEcole = a.IdEcole
       AND IFNULL(co_ref.is_deleted,0) = 0
    LEFT JOIN deliberation dl
        ON dl.IdEleve = e.ideleve
       AND dl.IdPromotion = a.IdPromotion
       AND dl.Annee_scolaire = @An_sc
       AND dl.IdEcole = a.IdEcole
       AND IFNULL(dl.is_deleted,0) = 0
    LEFT JOIN decision d
        ON d.IdEleve = e.ideleve
       AND d.Idpromotion = a.IdPromotion
       AND d.Annee_scolaire = @An_sc
       AND d.IdEcole = a.IdEcole
       AND IFNULL(d.is_deleted,0) = 0
    LEFT JOIN (
        SELECT 
            IdEleve, Idpromotion, Annee_scolaire, IdEcole,
            SUM(Ponderation) AS TotCond,
            SUM(P1) AS Cond1, SUM(P2) AS Cond2, SUM(P3) AS Cond3,
            SUM(P4) AS Cond4, SUM(P5) AS Cond5, SUM(P6) AS Cond6
        FROM conduite
        WHERE IFNULL(is_deleted,0) = 0
        GROUP BY IdEleve, Idpromotion, Annee_scolaire, IdEcole
    ) co
        ON co.IdEleve = e.ideleve
       AND co.Idpromotion = a.IdPromotion
       AND co.Annee_scolaire = @An_sc
       AND co.IdEcole = a.IdEcole
    JOIN ecole ec
        ON ec.idecole = a.IdEcole
       AND IFNULL(ec.is_deleted,0) = 0
    ORDER BY e.Nom, e.Postnom, e.Prenom, co_ref.Categorie, c.Cours;
    "

            ' DataSet1 supplies the typed tables Cotation_primaire and Rang_Proclamation that both
            ' fills write into.
            Dim ds_final As New DataSet1
            ' With constraints off, Fill does not raise a ConstraintException when the joined rows
            ' repeat a key or carry nulls that the typed schema would reject.
            ds_final.EnforceConstraints = False

            ' The inner join on admission limits rows to pupils admitted to this school, promotion
            ' and year and not soft-deleted. The LEFT JOINs keep a pupil with no grades as one row
            ' with empty course columns. Conduct is summed per pupil in a subquery first, so
            ' joining it adds columns without multiplying grade rows. Maxima come from the weight:
            ' Ponderation 10 gives MaxE 20, MaxTot 40 and MaxTG 120. The school join is inner, so
            ' a missing or deleted school row yields no rows at all.
            Using cmd_c As New SQLiteCommand(sql_c, CommandClass_.con)
                ' Each named parameter is bound once and reused everywhere it appears in the query
                ' text.
                cmd_c.Parameters.AddWithValue("@IdEcole", ecole)
                cmd_c.Parameters.AddWithValue("@Idpromotion", promotion)
                cmd_c.Parameters.AddWithValue("@An_sc", annee_scolaire)
                Using da_c As New SQLiteDataAdapter(cmd_c)
                    ' Fill matches result columns to the table's columns by name, which is why the
                    ' query aliases columns such as IdEleve, Promotion and Ecole.
                    da_c.Fill(ds_final.Tables("Cotation_primaire"))
                End Using
            End Using

            ' ══════════════════════════════════════════════════════════════════
            ' 2. REQUÊTE PROCLAMATION
            ' ══════════════════════════════════════════════════════════════════
            Dim sql_rang As String =
            "
    SELECT 
        IdEleve, Idpromotion, IdEcole, Annee_scolaire AS Annee_scolaireR,
        P1 AS RP1, P2 AS RP2, P3 AS RP3, P4 AS RP4, P5 AS RP5, P6 AS RP6,
        Examen1 AS REx1, Examen2 AS REx2, Examen3 AS REx3,
        Trimestre1, Trimestre2, Trimestre3, FinAnnee
    FROM proclamation
    WHERE IdEcole = @IdEcole
      AND Idpromotion = @Idpromotion
      AND Annee_scolaire = @An_sc
      AND IFNULL(is_deleted,0) = 0;
    "

            ' Ranks are loaded for the whole class, one set per proclamation row. The R aliases
            ' give them names distinct from the grade columns P1 to Examen3 and Annee_scolaire.
            Using cmd_rang As New SQLiteCommand(sql_rang, CommandClass_.con)
                cmd_rang.Parameters.AddWithValue("@IdEcole", ecole)
                cmd_rang.Parameters.AddWithValue("@Idpromotion", promotion)
                cmd_rang.Parameters.AddWithValue("@An_sc", annee_scolaire)
                Using da_rang As New SQLiteDataAdapter(cmd_rang)
                    da_rang.Fill(ds_final.Tables("Rang_Proclamation"))
                End Using
            End Using

            ' The connection is closed before the emptiness check, so the early exit below leaves
            ' nothing open.
            CommandClass_.con.Close()

            ' ══════════════════════════════════════════════════════════════════
            ' 3. VÉRIFICATION ET AFFICHAGE DU RAPPORT
            ' ══════════════════════════════════════════════════════════════════
            If ds_final.Tables("Cotation_primaire").Rows.Count = 0 Then
                ' Only the grade table decides here. Rank rows without any admitted pupil still
                ' lead to this message.
                MsgBox("Aucun Bulletin Primaire n'est disponible pour cette sélection", vbCritical, "SCOLARIS")
                Exit Sub
            End If

            ' The names DataSet1 and DataSet2 must match the dataset names declared in
            ' Bulletin_Primaire.rdlc, or the report cannot find its data.
            Dim rds_cp As New ReportDataSource("DataSet1", ds_final.Tables("Cotation_primaire"))
            Dim rds_r As New ReportDataSource("DataSet2", ds_final.Tables("Rang_Proclamation"))

            Rep.LocalReport.DataSources.Add(rds_cp)
            Rep.LocalReport.DataSources.Add(rds_r)

            ' Print layout at 100 percent shows the pages as they will print. RefreshReport then
            ' renders with the sources just added.
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()

        Catch ex As Exception
            ' Any failure in connecting, querying, filling or rendering lands here, and the
            ' exception details are discarded.
            MsgBox("Une erreur est survenue lors de l'aperçu du bulletin", vbCritical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Shows one pupil's report card. rechercheEleve is matched against the full name or the ID
    ''' among pupils admitted to the given school, promotion and year. When several pupils match,
    ''' only the first in sort order is kept.
    ''' </summary>
    Public Sub RapportBulletin_Primaire_Par_nom_Eleve(ByVal ecole As String, ByVal promotion As String, ByVal annee_scolaire As String, ByVal rechercheEleve As String, ByVal Rep As ReportViewer)
        Try
            With Rep.LocalReport
                ' Same layout and clearing as the class routine, so both routines can share one
                ' viewer.
                .ReportPath = Application.StartupPath & "\Bulletin_Primaire.rdlc"
                .DataSources.Clear()
            End With

            cc.Connect()

            ' ══════════════════════════════════════════════════════════════════
            ' 1. REQUÊTE COTATIONS POUR UN SEUL ÉLÈVE
            ' ══════════════════════════════════════════════════════════════════
            Dim sql_c As String = "
    SELECT 
        e.ideleve AS IdEleve,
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
        co_ref.Categorie, 
        c.Ponderation,
        c.P1, c.P2, c.P3, c.P4, c.P5, c.P6, 
        c.Examen1, c.Examen2, c.Examen3,   
        c.Repechage AS Repechage_cours,
        c.Pourcent AS Pourcentage_Rep,
        (c.Ponderation * 2) AS MaxE,       
        (c.Ponderation * 4) AS MaxTot,     
        (c.Ponderation * 12) AS MaxTG,     
        dl.IdUtilisateur AS Utilisateur,
        dl.QR,
        dl.Date_,
        d.Conduite1 AS Conduite,
        d.Application,
        co.TotCond,
        co.Cond1, co.Cond2, co.Cond3, co.Cond4, co.Cond5, co.Cond6,
        ec.Adresse,
        ec.Contact,
        ec.Email,
        ec.Nom_Ecole AS Ecole,
        ec.RCCM,
        ec.Province,
        ec.Ville,
        ec.Commune,
        ec.IDNAT
    FROM eleve e
    JOIN admission a
        ON e.ideleve = a.IdEleve
       AND a.Annee_scolaire = @An_sc
       AND a.IdPromotion = @Idpromotion
       AND a.IdEcole = @IdEcole
       AND IFNULL(a.is_deleted,0) = 0
    LEFT JOIN promotion p
        ON p.idpromotion = a.IdPromotion
       AND p.IdEcole = a.IdEcole
       AND IFNULL(p.is_deleted,0) = 0
    LEFT JOIN cotation c
        ON c.IdEleve = e.ideleve
       AND c.Idpromotion = a.IdPromotion
       AND c.Annee_scolaire = @An_sc
       AND c.IdEcole = a.IdEcole
       AND IFNULL(c.is_deleted,0) = 0
    LEFT JOIN cours co_ref
        ON co_ref.Cours = c.Cours
       AND co_ref.Idpromotion = a.IdPromotion
       AND co_ref.IdEcole = a.IdEcole
       AND IFNULL(co_ref.is_deleted,0) = 0
    LEFT JOIN deliberation dl
        ON dl.IdEleve = e.ideleve
       AND dl.IdPromotion = a.IdPromotion
       AND dl.Annee_scolaire = @An_sc
       AND dl.IdEcole = a.IdEcole
       AND IFNULL(dl.is_deleted,0) = 0
    LEFT JOIN decision d
        ON d.IdEleve = e.ideleve
       AND d.Idpromotion = a.IdPromotion
       AND d.Annee_scolaire = @An_sc
       AND d.IdEcole = a.IdEcole
       AND IFNULL(d.is_deleted,0) = 0
    LEFT JOIN (
        SELECT 
            IdEleve, Idpromotion, Annee_scolaire, IdEcole,
            SUM(Ponderation) AS TotCond,
            SUM(P1) AS Cond1, SUM(P2) AS Cond2, SUM(P3) AS Cond3,
            SUM(P4) AS Cond4, SUM(P5) AS Cond5, SUM(P6) AS Cond6
        FROM conduite
        WHERE IFNULL(is_deleted,0) = 0
        GROUP BY IdEleve, Idpromotion, Annee_scolaire, IdEcole
    ) co
        ON co.IdEleve = e.ideleve
       AND co.Idpromotion = a.IdPromotion
       AND co.Annee_scolaire = @An_sc
       AND co.IdEcole = a.IdEcole
    JOIN ecole ec
        ON ec.idecole = a.IdEcole
       AND IFNULL(ec.is_deleted,0) = 0
    WHERE (e.Nom || ' ' || IFNULL(e.Postnom,'') || ' ' || e.Prenom) LIKE @Recherche
       OR e.ideleve LIKE @Recherche
    ORDER BY e.Nom, e.Postnom, e.Prenom, e.ideleve, co_ref.Categorie, c.Cours;"

            Dim ds_final As New DataSet1
            ' Constraints are off for the same reason as in the class routine: joined rows may
            ' repeat keys.
            ds_final.EnforceConstraints = False

            ' The query is the class query plus the name or ID filter. e.ideleve is added to the
            ' sort so that pupils with the same name come out in a fixed order, and the choice of
            ' the first row is repeatable.
            Using cmd_c As New SQLiteCommand(sql_c, CommandClass_.con)
                cmd_c.Parameters.AddWithValue("@IdEcole", ecole)
                cmd_c.Parameters.AddWithValue("@Idpromotion", promotion)
                cmd_c.Parameters.AddWithValue("@An_sc", annee_scolaire)
                ' The trimmed text is wrapped in % on both sides, so "Kas" matches any "Nom
                ' Postnom Prenom" containing it, or any ID containing it. Blank input becomes "%%"
                ' and matches every admitted pupil. A NULL postnom counts as empty; if the nom or
                ' prenom is NULL, the concatenation is NULL and only the ID test can match. SQLite
                ' LIKE ignores case for ASCII letters.
                cmd_c.Parameters.AddWithValue("@Recherche", "%" & rechercheEleve.Trim() & "%")

                Using da_c As New SQLiteDataAdapter(cmd_c)
                    ' Fill loads the rows of every matching pupil; the trimming to a single pupil
                    ' happens after the emptiness check.
                    da_c.Fill(ds_final.Tables("Cotation_primaire"))
                End Using
            End Using

            ' The connection is closed here because Exit Sub skips the close further down.
            If ds_final.Tables("Cotation_primaire").Rows.Count = 0 Then
                CommandClass_.con.Close()
                MsgBox("Aucun Bulletin Primaire n'est disponible pour cet élève dans cette promotion.", vbCritical, "SCOLARIS")
                Exit Sub
            End If

            ' The ranks query is narrowed to this single ID, taken from the first row in
            ' name order; rows of any other matching pupil are dropped from the report.
            Dim IdEleve_Recup As String = ds_final.Tables("Cotation_primaire").Rows(0)("IdEleve").ToString()
            ' The loop walks backward from the last row to row 1, so RemoveAt never shifts a row
            ' that is still to be checked. Row 0 defines the kept pupil and is never visited.
            ' Example: IDs A, A, B, B with A kept; i=3 removes B, i=2 removes B, i=1 keeps A.
            For i As Integer = ds_final.Tables("Cotation_primaire").Rows.Count - 1 To 1 Step -1
                If ds_final.Tables("Cotation_primaire").Rows(i)("IdEleve").ToString() <> IdEleve_Recup Then
                    ds_final.Tables("Cotation_primaire").Rows.RemoveAt(i)
                End If
            Next

            ' ══════════════════════════════════════════════════════════════════
            ' 2. REQUÊTE PROCLAMATION (FILTRÉE PAR L'ID DE L'ÉLÈVE TROUVÉ, SANS IDCOURS)
            ' ══════════════════════════════════════════════════════════════════
            Dim sql_rang As String = "
    SELECT 
        IdEleve, Idpromotion, IdEcole, Annee_scolaire AS Annee_scolaireR,
        P1 AS RP1, P2 AS RP2, P3 AS RP3, P4 AS RP4, P5 AS RP5, P6 AS RP6,
        Examen1 AS REx1, Examen2 AS REx2, Examen3 AS REx3,
        Trimestre1, Trimestre2, Trimestre3, FinAnnee
    FROM proclamation
    WHERE IdEcole = @IdEcole
      AND Idpromotion = @Idpromotion
      AND Annee_scolaire = @An_sc
      AND IdEleve = @IdEleve
      AND IFNULL(is_deleted,0) = 0;"

            ' The extra IdEleve filter means DataSet2 holds only the kept pupil's rank rows,
            ' matching the trimmed grade table.
            Using cmd_rang As New SQLiteCommand(sql_rang, CommandClass_.con)
                cmd_rang.Parameters.AddWithValue("@IdEcole", ecole)
                cmd_rang.Parameters.AddWithValue("@Idpromotion", promotion)
                cmd_rang.Parameters.AddWithValue("@An_sc", annee_scolaire)
                cmd_rang.Parameters.AddWithValue("@IdEleve", IdEleve_Recup)
                Using da_rang As New SQLiteDataAdapter(cmd_rang)
                    da_rang.Fill(ds_final.Tables("Rang_Proclamation"))
                End Using
            End Using

            ' Closing here covers the success path; the empty case closed the connection earlier.
            CommandClass_.con.Close()

            ' The binding and display steps are the same as in the class routine: names matching
            ' the .rdlc datasets, print layout and a 100 percent zoom.
            Dim rds_cp As New ReportDataSource("DataSet1", ds_final.Tables("Cotation_primaire"))
            Dim rds_r As New ReportDataSource("DataSet2", ds_final.Tables("Rang_Proclamation"))

            Rep.LocalReport.DataSources.Add(rds_cp)
            Rep.LocalReport.DataSources.Add(rds_r)

            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()

        Catch ex As Exception
            ' As in the class routine, the exception details are discarded and only a generic
            ' message is shown.
            MsgBox("Une erreur est survenue lors de l'aperçu du bulletin", vbCritical, "Erreur")
        End Try
    End Sub

End Module
