' Builds printable school reports in a ReportViewer from a local SQLite database: one student's
' grade bulletin, and lists of each student's payments towards a fee or one of its instalments.
' Each routine points the viewer's LocalReport at an .rdlc file next to the executable and clears
' its data sources. It then calls cc.Connect, runs a parameterised query into a table of a
' DataSet1, closes CommandClass_.con, binds the table under the dataset name the report expects,
' and refreshes the viewer. The bulletin runs a second query keyed on the student found by the
' first. Every joined table skips rows whose is_deleted is non-zero; a NULL is_deleted counts as
' not deleted.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports iTextSharp.text.pdf
Imports Microsoft.Reporting.WinForms
Imports MySql.Data.MySqlClient

Partial Module ChargerForm


#Region "Rapport de cote"
    ''' <summary>
    ''' Fills Bulletin.rdlc with two tables: the per-course marks of one student in the given
    ''' school, promotion and year, with school, decision and conduct data on each row; and that
    ''' student's Proclamation rows. rechercheEleve can be part of the full name or of the IdEleve.
    ''' </summary>
    Public Sub RapportBulletin_Par_nom_Eleve(ecole As String, promotion As String, annee_scolaire As String, rechercheEleve As String, Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Bulletin.rdlc"
            ' Clearing first means repeated calls do not stack sources from a previous student. On
            ' the empty-result exit below, the viewer is left with the new path and no data.
            .DataSources.Clear()
        End With

        cc.Connect()

        ' Each Cotation row of a matching student gives one result row. A student with no marks
        ' still gives one row, with NULL course columns. With Ponderation 10, MaxE is 20, MaxTot
        ' 40 and MaxTG 80. TotEx1 adds P1, P2 and Examen1, for example 7+8+15=30. TotEx2 with
        ' 6+9+14 is 29, so TG is 59. A NULL operand makes that sum NULL. P5 to P9 and Examen3 are
        ' returned but are in no total.
        Dim str As String = "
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
    WHERE (e.Nom || ' ' || IFNULL(e.Postnom,'') || ' ' || e.Prenom) LIKE @Recherche
       OR e.IdEleve LIKE @Recherche
    ORDER BY c.Cours;"

        ' The typed DataSet1 supplies the Cotation_ and Rang_Proclamation tables the two report
        ' datasets are bound to.
        Dim ds As New DataSet1
        ' Turning off constraint checks stops any keys or non-null rules on the typed tables from
        ' rejecting rows while the fills run, such as NULL columns from the LEFT JOINs.
        ds.EnforceConstraints = False

        ' A row comes back only when the student has a live Admission row for this school,
        ' promotion and year, and the school row is live. Marks, deliberation, decision and
        ' conduct are LEFT JOINed, so a missing record leaves NULLs. Conduct is summed per
        ' student, promotion, year and school inside the subquery before the join. Each course row
        ' then carries the same conduct totals rather than being repeated once per conduct row.
        Using cmd As New SQLiteCommand(str, CommandClass_.con)

            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            ' The search is wrapped in % for a partial match. An empty or all-space search becomes
            ' "%%", which matches every student in the class. A NULL postnom counts as empty; if
            ' the nom or prenom is NULL, the name is NULL and the student matches only on IdEleve.
            cmd.Parameters.AddWithValue("@Recherche", "%" & rechercheEleve.Trim & "%")

            Using da As New SQLiteDataAdapter(cmd)
                ' Fill matches result columns to the table's columns by name, so the SQL aliases
                ' must keep the names the table and report use.
                da.Fill(ds.Tables("Cotation_"))
            End Using
        End Using

        ' ✅ IdEleve récupéré de la première ligne
        If ds.Tables("Cotation_").Rows.Count = 0 Then
            ' The connection is closed here because Exit Sub skips the Close further down.
            CommandClass_.con.Close()
            MsgBox("Aucun Bulletin n'est disponible pour cet élève dans cette classe.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Avertissement")
            Exit Sub
        End If
        ' Only the first row's IdEleve is used. If the search text matches more than one student
        ' in the class, only this student's rows are kept in the marks table, and the ranking rows
        ' below come from this one student as well. The rows are ordered by Cours, so this is not
        ' a stable choice.
        Dim idEleveTrouve As String = ds.Tables("Cotation_").Rows(0)("IdEleve").ToString()
        ' Walking from the last index down keeps RemoveAt from shifting rows not yet checked. With
        ' five rows, removing index 3 leaves indices 0 to 2 as they were.
        For i As Integer = ds.Tables("Cotation_").Rows.Count - 1 To 0 Step -1
            If ds.Tables("Cotation_").Rows(i)("IdEleve").ToString() <> idEleveTrouve Then ds.Tables("Cotation_").Rows.RemoveAt(i)
        Next

        ' Aliases such as RP1, REx1 and Annee_scolaireR give these ranking columns their own names
        ' in Rang_Proclamation. The WHERE clause limits the rows to the kept student in the same
        ' school, promotion and year as the marks.
        Dim strProc As String = "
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
      AND IdEleve = @IdEleve
      AND IFNULL(is_deleted,0) = 0;"

        Using cmd As New SQLiteCommand(strProc, CommandClass_.con)

            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            ' Using the IdEleve kept above ties DataSet2 to the same student as DataSet1, even
            ' when the search text matched others.
            cmd.Parameters.AddWithValue("@IdEleve", idEleveTrouve) ' ✅ Variable directe

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(ds.Tables("Rang_Proclamation"))
            End Using
        End Using

        ' Both fills have finished, so the report reads only the in-memory tables from here on.
        CommandClass_.con.Close()

        ' The names "DataSet1" and "DataSet2" must match the dataset names declared in
        ' Bulletin.rdlc, or the report cannot find its data.
        Dim rd_rapportCote As New ReportDataSource("DataSet1", ds.Tables("Cotation_"))
        Dim rd_ProclEleve As New ReportDataSource("DataSet2", ds.Tables("Rang_Proclamation"))

        Rep.LocalReport.DataSources.Add(rd_rapportCote)
        Rep.LocalReport.DataSources.Add(rd_ProclEleve)
        Rep.SetDisplayMode(DisplayMode.PrintLayout)
        Rep.ZoomMode = ZoomMode.Percent
        Rep.ZoomPercent = 100
        Rep.RefreshReport()
    End Sub


#End Region

#Region "Liste insovable "
    ''' <summary>
    ''' Lists every student admitted in the school, year and cycle, with the total they paid towards
    ''' one fee (TotalPaye) beside the fee's Solde (Montant). Rows come out grouped by promotion
    ''' Sigle and then by IdEleve.
    ''' </summary>
    Public Sub Imprimer_ListeInsolvable_ParEcole_Frais(ecole As String, annee_scolaire As String, cycle As String, Denom As String, IdFrais As String, Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Liste_Insolvabilite.rdlc"
            .DataSources.Clear()
        End With

        ' Frais is an INNER JOIN, so if no live fee matches IdFrais, Denom, school and cycle, the
        ' list is empty. Paiement is a LEFT JOIN, so a student with no payment still appears, and
        ' IFNULL turns the NULL sum into 0. Payments of 50 and 30 give a TotalPaye of 80 against,
        ' say, a Montant of 200. The query itself keeps students who have paid in full. Payments
        ' count only under the promotion the student was admitted to.
        Dim str As String = "SELECT 
    e.IdEleve,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,
    f.Denom AS Typefrais,
    f.Devise,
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
    p.Sigle AS Promotion,
    IFNULL(SUM(pt.Montant), 0) AS TotalPaye,
    f.Solde AS Montant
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
LEFT JOIN Paiement pt   -- 👈 LEFT JOIN
    ON pt.IdEleve = a.IdEleve
   AND pt.IdEcole = a.IdEcole
   AND pt.IdPromotion = a.IdPromotion
   AND pt.IdFrais = @IdFrais
   AND pt.Cycle = a.Cycle
   AND pt.Cycle = @Cycle
   AND IFNULL(pt.is_deleted,0) = 0
INNER JOIN Frais f       -- 👈 changé en INNER JOIN
    ON f.IdFrais = @IdFrais
   AND f.IdFrais = @IdFrais
   AND f.IdEcole = a.IdEcole
   AND f.Cycle = a.Cycle
   AND f.Cycle = @Cycle
   AND f.Denom = @Denom
   AND IFNULL(f.is_deleted,0) = 0
LEFT JOIN Promotion p 
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
GROUP BY 
    e.IdEleve, e.nom, e.postnom, e.prenom,
    f.Denom, f.Solde, f.Devise,
    ec.Nom_Ecole, ec.Province, ec.Ville, ec.Commune, ec.Adresse, ec.Logo, 
    a.Annee_scolaire, ec.RCCM, ec.IDNAT, ec.Email, ec.Contact,
    p.Sigle
ORDER BY p.Sigle, e.IdEleve;



"
        cc.Connect()
        ' @Cycle filters admissions, payments and the fee. @Denom must equal the fee's Denom
        ' exactly, in addition to matching IdFrais.
        Using Cmd As New SQLiteCommand(str, CommandClass_.con)
            Cmd.Parameters.AddWithValue("@IdEcole", ecole)
            Cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            Cmd.Parameters.AddWithValue("@Cycle", cycle)
            Cmd.Parameters.AddWithValue("@Denom", Denom)
            Cmd.Parameters.AddWithValue("@IdFrais", IdFrais)

            Dim d As New DataSet1
            d.EnforceConstraints = False
            Using Sda = New SQLiteDataAdapter(Cmd)
                Sda.Fill(d.Tables("Recu_"))
            End Using
            ' Closing before the row check leaves the connection closed on both branches.
            CommandClass_.con.Close()
            ' The list is empty when nobody is admitted in that cycle and year, when the fee does
            ' not match, or when the school row is deleted.
            If d.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Avertissement")
            Else
                Dim rd As New ReportDataSource("DataSet1", d.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(rd)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If
        End Using
    End Sub
    Public Sub Imprimer_ListeInsolvable_Parclass_Frais(ecole As String, annee_scolaire As String, cycle As String, IdPromotion As String, Denom As String, IdFrais As String, Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Liste_Insolvabilite.rdlc"
            .DataSources.Clear()
        End With

        Dim str As String = "SELECT 
    e.IdEleve,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,
    f.Denom AS Typefrais,
    f.Devise,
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
    p.Sigle AS Promotion,
    IFNULL(SUM(pt.Montant), 0) AS TotalPaye,
    f.Solde AS Montant
FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND a.Annee_scolaire = @An_sc
   AND a.IdEcole = @IdEcole
   AND a.Cycle = @Cycle
   AND a.IdPromotion = @IdPromotion
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec 
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
LEFT JOIN Paiement pt   -- 👈 LEFT JOIN
    ON pt.IdEleve = a.IdEleve
   AND pt.IdEcole = a.IdEcole
   AND pt.IdPromotion = a.IdPromotion
   AND pt.IdFrais = @IdFrais
   AND pt.Cycle = a.Cycle
   AND pt.Cycle = @Cycle
   AND pt.IdPromotion = @IdPromotion
   AND IFNULL(pt.is_deleted,0) = 0
INNER JOIN Frais f       -- 👈 changé en INNER JOIN
    ON f.IdFrais = @IdFrais
   AND f.IdFrais = @IdFrais
   AND f.IdEcole = a.IdEcole
   AND f.Cycle = a.Cycle
   AND f.Cycle = @Cycle
   AND f.Denom = @Denom
   AND IFNULL(f.is_deleted,0) = 0
LEFT JOIN Promotion p 
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND p.IdPromotion = @IdPromotion
   AND IFNULL(p.is_deleted,0) = 0
GROUP BY 
    e.IdEleve, e.nom, e.postnom, e.prenom,
    f.Denom, f.Solde, f.Devise,
    ec.Nom_Ecole, ec.Province, ec.Ville, ec.Commune, ec.Adresse, ec.Logo, 
    a.Annee_scolaire, ec.RCCM, ec.IDNAT, ec.Email, ec.Contact,
    p.Sigle
ORDER BY p.Sigle, e.IdEleve;



"
        cc.Connect()
        Using Cmd As New SQLiteCommand(str, CommandClass_.con)
            Cmd.Parameters.AddWithValue("@IdEcole", ecole)
            Cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            Cmd.Parameters.AddWithValue("@Cycle", cycle)
            Cmd.Parameters.AddWithValue("@IdPromotion", IdPromotion)
            Cmd.Parameters.AddWithValue("@Denom", Denom)
            Cmd.Parameters.AddWithValue("@IdFrais", IdFrais)

            Dim d As New DataSet1
            d.EnforceConstraints = False
            Using Sda = New SQLiteDataAdapter(Cmd)
                Sda.Fill(d.Tables("Recu_"))
            End Using
            CommandClass_.con.Close()
            If d.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Avertissement")
            Else
                Dim rd As New ReportDataSource("DataSet1", d.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(rd)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' School-wide list for one instalment of a fee. The INNER JOIN on Tranche returns no rows at
    ''' all if the instalment is not defined for that fee, school and cycle.
    ''' </summary>
    Public Sub Imprimer_ListeInsolvable_ParEcole_Et_Tranche(ecole As String, annee_scolaire As String, cycle As String, Denom As String, IdFrais As String, Tranche As String, Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Liste_Insolvabilite.rdlc"
            .DataSources.Clear()
        End With

        ' Montant here is the instalment amount t.Montant, not the fee total. TotalPaye sums only
        ' payments tagged with @Tranche. t.Tranche is selected but not grouped, which SQLite
        ' allows; every row in a group shares @Tranche, so the value is the same throughout.
        Dim str As String = "SELECT 
    e.IdEleve,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,
    f.Denom AS Typefrais,
    t.Tranche,
    f.Devise,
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
    p.Sigle AS Promotion,
    IFNULL(SUM(pt.Montant), 0) AS TotalPaye,   -- somme uniquement de la tranche filtrée
    t.Montant AS Montant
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
LEFT JOIN Paiement pt
    ON pt.IdEleve = a.IdEleve
   AND pt.IdEcole = a.IdEcole
   AND pt.IdPromotion = a.IdPromotion
   AND pt.IdFrais = @IdFrais
   AND pt.Tranche = @Tranche      -- 👈 nouveau filtre
   AND pt.Cycle = a.Cycle
   AND pt.Cycle = @Cycle
   AND IFNULL(pt.is_deleted,0) = 0
INNER JOIN Frais f
    ON f.IdFrais = @IdFrais
   AND f.IdFrais = @IdFrais
   AND f.IdEcole = a.IdEcole
   AND f.Cycle = a.Cycle
   AND f.Cycle = @Cycle
   AND f.Denom = @Denom
   AND IFNULL(f.is_deleted,0) = 0
INNER JOIN Tranche t
    ON t.IdFrais = f.IdFrais
   AND t.IdFrais = @IdFrais
   AND t.IdEcole = f.IdEcole
   AND t.Cycle = a.Cycle
   AND t.Cycle = @Cycle
   AND t.Tranche = @Tranche
   AND IFNULL(t.is_deleted,0) = 0
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
GROUP BY 
    e.IdEleve, e.nom, e.postnom, e.prenom,
    f.Denom, f.Solde, f.Devise,
    ec.Nom_Ecole, ec.Province, ec.Ville, ec.Commune, ec.Adresse, ec.Logo,
    a.Annee_scolaire, ec.RCCM, ec.IDNAT, ec.Email, ec.Contact,
    p.Sigle, t.Montant
ORDER BY p.Sigle, e.IdEleve;



"
        cc.Connect()
        Using Cmd As New SQLiteCommand(str, CommandClass_.con)
            Cmd.Parameters.AddWithValue("@IdEcole", ecole)
            Cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            Cmd.Parameters.AddWithValue("@Cycle", cycle)
            Cmd.Parameters.AddWithValue("@Denom", Denom)
            Cmd.Parameters.AddWithValue("@IdFrais", IdFrais)
            ' @Tranche is used twice: it picks the instalment row that gives Montant, and it
            ' restricts the payments summed into TotalPaye.
            Cmd.Parameters.AddWithValue("@Tranche", Tranche)

            Dim d As New DataSet1
            d.EnforceConstraints = False
            Using Sda = New SQLiteDataAdapter(Cmd)
                Sda.Fill(d.Tables("Recu_"))
            End Using
            CommandClass_.con.Close()
            ' Besides the cases in the per-fee lists, an unknown or deleted instalment also leads
            ' to this message.
            If d.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Avertissement")
            Else
                Dim rd As New ReportDataSource("DataSet1", d.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(rd)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Combines the one-promotion filter with the one-instalment filter. Each row compares what a
    ''' student of that class paid towards the instalment with the instalment's amount.
    ''' </summary>
    Public Sub Imprimer_ListeInsolvable_ParTranche_du_Frais(ecole As String, annee_scolaire As String, cycle As String, IdPromotion As String, Denom As String, IdFrais As String, Tranche As String, Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Liste_Insolvabilite.rdlc"
            .DataSources.Clear()
        End With

        ' For an instalment of 100 and payments tagged with it of 40 and 20, TotalPaye is 60 and
        ' Montant is 100. Payments tagged with other instalments of the same fee are not counted.
        ' A student of the promotion with no such payment shows 0.
        Dim str As String = "SELECT 
    e.IdEleve,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,
    f.Denom AS Typefrais,
    t.Tranche,
    f.Devise,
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
    p.Sigle AS Promotion,
    IFNULL(SUM(pt.Montant), 0) AS TotalPaye,   -- somme uniquement de la tranche filtrée
    t.Montant AS Montant
FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND a.Annee_scolaire = @An_sc
   AND a.IdEcole = @IdEcole
   AND a.Cycle = @Cycle
   AND a.IdPromotion = @IdPromotion
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec 
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
LEFT JOIN Paiement pt
    ON pt.IdEleve = a.IdEleve
   AND pt.IdEcole = a.IdEcole
   AND pt.IdPromotion = a.IdPromotion
   AND pt.IdFrais = @IdFrais
   AND pt.Tranche = @Tranche      -- 👈 nouveau filtre
   AND pt.Cycle = a.Cycle
   AND pt.Cycle = @Cycle
   AND pt.IdPromotion = @IdPromotion
   AND IFNULL(pt.is_deleted,0) = 0
INNER JOIN Frais f
    ON f.IdFrais = @IdFrais
   AND f.IdFrais = @IdFrais
   AND f.IdEcole = a.IdEcole
   AND f.Cycle = a.Cycle
   AND f.Cycle = @Cycle
   AND f.Denom = @Denom
   AND IFNULL(f.is_deleted,0) = 0
INNER JOIN Tranche t
    ON t.IdFrais = f.IdFrais
   AND t.IdFrais = @IdFrais
   AND t.IdEcole = f.IdEcole
   AND t.Cycle = a.Cycle
   AND t.Cycle = @Cycle
   AND t.Tranche = @Tranche
   AND IFNULL(t.is_deleted,0) = 0
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND p.IdPromotion = @IdPromotion
   AND IFNULL(p.is_deleted,0) = 0
GROUP BY 
    e.IdEleve, e.nom, e.postnom, e.prenom,
    f.Denom, f.Solde, f.Devise,
    ec.Nom_Ecole, ec.Province, ec.Ville, ec.Commune, ec.Adresse, ec.Logo,
    a.Annee_scolaire, ec.RCCM, ec.IDNAT, ec.Email, ec.Contact,
    p.Sigle, t.Montant
ORDER BY p.Sigle, e.IdEleve;



"
        cc.Connect()
        Using Cmd As New SQLiteCommand(str, CommandClass_.con)
            Cmd.Parameters.AddWithValue("@IdEcole", ecole)
            Cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            Cmd.Parameters.AddWithValue("@Cycle", cycle)
            Cmd.Parameters.AddWithValue("@IdPromotion", IdPromotion)
            Cmd.Parameters.AddWithValue("@Denom", Denom)
            Cmd.Parameters.AddWithValue("@IdFrais", IdFrais)
            Cmd.Parameters.AddWithValue("@Tranche", Tranche)

            Dim d As New DataSet1
            d.EnforceConstraints = False
            Using Sda = New SQLiteDataAdapter(Cmd)
                Sda.Fill(d.Tables("Recu_"))
            End Using
            CommandClass_.con.Close()
            If d.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Avertissement")
            Else
                Dim rd As New ReportDataSource("DataSet1", d.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(rd)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If
        End Using
    End Sub

#End Region

End Module
