' Builds the data behind the school's printed documents: a fee receipt for one payment, cash
' reports for a whole year, a month, a day or a date range, and an admission letter. Each report
' method follows the same order: point the given ReportViewer at an .rdlc file next to the
' executable and clear its old sources, run a parameterized SQLite query on CommandClass_.con
' after cc.Connect(), fill a table of a new DataSet1, close the connection, then bind the table as
' "DataSet1" and refresh the viewer. Receipts and cash reports show a warning box instead of a
' report when no row comes back. GetRows_ByMonthDDMMYYYY returns a plain DataTable of payments
' instead of driving a viewer.
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports Guna.UI2.WinForms
Imports Microsoft.Reporting.WinForms
Imports MySql.Data.MySqlClient


Partial Module ChargerForm

    ''' <summary>
    ''' Loads the receipt for one payment of one student, matched by school, school year, student
    ''' and payment id only. No promotion or date is checked here, unlike Imprimer_recu_eleve.
    ''' </summary>
    Public Sub Importer_recu_eleve(ecole As String, annee_scolaire As String, idEleve As String, Idpaiement As String, Rep As Microsoft.Reporting.WinForms.ReportViewer)

        ' Clearing the sources first keeps a reused viewer from holding the table of an earlier
        ' call beside the new one.
        With Rep.LocalReport
            .ReportPath = System.Windows.Forms.Application.StartupPath & "\Recu.rdlc"
            .DataSources.Clear()
        End With

        ' Paiement is an inner join, so an unknown payment id yields no row and the empty-result
        ' check below fires.
        Dim sql As String =
       "SELECT 
    pt.Idpaiement       AS IdPaiement,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,
    pt.Description      AS Description,
    pt.Date_            AS Date_,
    pt.Montant          AS Montant,
    NULL                AS Totalpaye, -- (si tu veux calculer après)
    pt.Tranche          AS Tranche,
    f.Denom             AS Typefrais, -- je suppose que c'est le Frais (Typefrais)
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Province         AS Province,
    ec.Ville            AS Ville,
    ec.Commune          AS Commune,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,      -- (à remplir si tu stockes le logo)
    a.Annee_scolaire    AS Annee_scolaire,
    e.IdEleve           AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    p.Sigle             AS Promotion,
    pt.Devise           AS Devise,
    pt.Qr               AS Qr
FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND a.Annee_scolaire = @An_sc
   AND a.IdEcole = @IdEcole
   AND a.IdEleve = @IdEleve
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
JOIN Paiement pt
    ON pt.IdEleve = a.IdEleve
   AND pt.IdEcole = a.IdEcole
   AND pt.IdPromotion = a.IdPromotion
   AND pt.Idpaiement = @Idpaiement
   AND IFNULL(pt.is_deleted,0) = 0
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
LEFT JOIN Frais f
    ON f.IdFrais = pt.IdFrais
   AND f.IdEcole = pt.IdEcole
   AND IFNULL(f.is_deleted,0) = 0
ORDER BY pt.Date_, pt.IdEleve, pt.Idpaiement;
"


        ' All four values are bound as parameters, so quotes or other SQL text in an id can't
        ' change the query.
        cc.Connect()
        Using cmd As SQLiteCommand = New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEleve", idEleve)
            cmd.Parameters.AddWithValue("@Idpaiement", Idpaiement)
            Dim dst As New DataSet1
            ' Constraint checks on the typed DataSet1 are turned off before Fill. Whatever keys or
            ' non-null rules its tables declare then can't make Fill throw on the NULL placeholder
            ' columns or on repeated rows.
            dst.EnforceConstraints = False
            Using da As New SQLiteDataAdapter(cmd)
                ' Fill matches result columns to the typed table's columns by name, which is why
                ' every SELECT aliases its columns to the Recu_ names.
                da.Fill(dst.Tables("Recu_"))
            End Using
            ' The connection is closed before the report is built, so it stays closed during the
            ' message box or the rendering below.
            CommandClass_.con.Close()

            ' Exit Sub leaves the viewer with its path set but no data source.
            If dst.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical, "Avertissement")
                Exit Sub
            Else
                ' The name "DataSet1" must equal the dataset name inside the .rdlc, or the report
                ' finds no data for its fields.
                Dim dst_source As New ReportDataSource("DataSet1", dst.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(dst_source)
                ' Print layout at 100% shows the receipt as its printed page.
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If
        End Using


    End Sub
    ''' <summary>
    ''' Stricter form of Importer_recu_eleve: the admission must also match the given promotion, and
    ''' the payment must fall on the given day.
    ''' </summary>
    Public Sub Imprimer_recu_eleve(ecole As String, promotion As String, annee_scolaire As String, idEleve As String, date_ As DateTime, Idpaiement As String, Rep As Microsoft.Reporting.WinForms.ReportViewer)

        With Rep.LocalReport
            .ReportPath = System.Windows.Forms.Application.StartupPath & "\Recu.rdlc"
            .DataSources.Clear()
        End With

        ' The query is the same as in Importer_recu_eleve except for two extra conditions:
        ' a.IdPromotion = @Idpromotion and the DATE(pt.Date_) day match.
        Dim sql As String =
       "SELECT 
    pt.Idpaiement       AS IdPaiement,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,
    pt.Description      AS Description,
    pt.Date_            AS Date_,
    pt.Montant          AS Montant,
    NULL                AS Totalpaye, -- (si tu veux calculer après)
    pt.Tranche          AS Tranche,
    f.Denom             AS Typefrais, -- je suppose que c'est le Frais (Typefrais)
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Province         AS Province,
    ec.Ville            AS Ville,
    ec.Commune          AS Commune,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,      -- (à remplir si tu stockes le logo)
    a.Annee_scolaire    AS Annee_scolaire,
    e.IdEleve           AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    p.Sigle             AS Promotion,
    pt.Devise           AS Devise,
    pt.Qr               AS Qr
FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND a.Annee_scolaire = @An_sc
   AND a.IdPromotion = @Idpromotion
   AND a.IdEcole = @IdEcole
   AND a.IdEleve = @IdEleve
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
JOIN Paiement pt
    ON pt.IdEleve = a.IdEleve
   AND pt.IdEcole = a.IdEcole
   AND pt.IdPromotion = a.IdPromotion
   AND pt.Idpaiement = @Idpaiement
   AND DATE(pt.Date_) = DATE(@Date_)
   AND IFNULL(pt.is_deleted,0) = 0
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
LEFT JOIN Frais f
    ON f.IdFrais = pt.IdFrais
   AND f.IdEcole = pt.IdEcole
   AND IFNULL(f.is_deleted,0) = 0
ORDER BY pt.Date_, pt.IdEleve, pt.Idpaiement;
"


        cc.Connect()
        Using cmd As SQLiteCommand = New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEleve", idEleve)
            cmd.Parameters.AddWithValue("@Idpaiement", Idpaiement)
            ' The date goes in as yyyy-MM-dd text because SQLite's DATE() reads that form. DATE()
            ' then cuts any time part, so a payment recorded at any hour of that day matches. A
            ' stored Date_ that DATE() can't parse gives NULL and never matches.
            cmd.Parameters.AddWithValue("@Date_", date_.ToString("yyyy-MM-dd"))
            Dim dst As New DataSet1
            dst.EnforceConstraints = False
            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(dst.Tables("Recu_"))
            End Using
            CommandClass_.con.Close()

            ' No row comes back when the promotion, the day, the payment id or a soft delete rules
            ' the payment out. The user is sent to the cash journal instead.
            If dst.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical, "Avertissement")
                Exit Sub
            Else
                Dim dst_source As New ReportDataSource("DataSet1", dst.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(dst_source)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If
        End Using


    End Sub

    ''' <summary>
    ''' Returns all Paiement columns for one school, school year and cycle whose stored date falls
    ''' in the month and year of targetDate. Nothing is filtered on is_deleted here, and an empty
    ''' DataTable comes back when nothing matches.
    ''' </summary>
    Public Function GetRows_ByMonthDDMMYYYY(targetDate As DateTime, IdEcole As String, An_sc As String, cycle As String) As DataTable
        Dim dt As New DataTable()

        ' Both parts are zero-padded strings, for example a month of March gives "03", so they can
        ' equal the substrings compared in the query.
        Dim year As String = targetDate.ToString("yyyy")
        Dim month As String = targetDate.ToString("MM")


        cc.Connect()
        ' Unlike the strftime and DATE() filters further down, this reads date_ as fixed-position
        ' text. In a value laid out as dd/MM/yyyy, characters 4 to 5 are the month and 7 to 10 the
        ' year. A date stored in another layout puts other characters there and is not found.
        Dim sql As String = "SELECT * FROM Paiement 
                             WHERE substr(date_, 7, 4) = @year 
                               AND substr(date_, 4, 2) = @month
                               AND IdEcole=@IdEcole  AND Annee_scolaire=@An_sc AND Cycle=@Cycle ;"

        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            With cmd.Parameters
                .AddWithValue("@year", year)
                .AddWithValue("@month", month)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@An_sc", An_sc)
                .AddWithValue("@Cycle", cycle)
            End With

            Using adapter As New SQLiteDataAdapter(cmd)
                ' The untyped DataTable takes its columns from the SELECT * result, so no
                ' EnforceConstraints handling is needed.
                adapter.Fill(dt)
            End Using
            CommandClass_.con.Close()
        End Using

        Return dt
    End Function
    ''' <summary>
    ''' Cash report of every payment of one school, school year and cycle, with no date filter. It
    ''' reuses the Recu_ table of DataSet1 and feeds Rapport_caisse.rdlc.
    ''' </summary>
    Public Sub Imprimer_rapport_Toute_caisse(ecole As String, annee_scolaire As String, cycle As String, Rep As Microsoft.Reporting.WinForms.ReportViewer)

        With Rep.LocalReport
            .ReportPath = System.Windows.Forms.Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
        End With

        ' Student-specific columns (IdEleve, Promotion, Typefrais, Totalpaye) are selected as NULL
        ' so the row keeps the receipt table's shape. IdPaiement, NomEleve and Qr are not selected
        ' at all, so those columns stay empty after Fill. Only payments whose school row isn't
        ' soft-deleted are kept, because of the inner join on Ecole.
        Dim sql As String =
"SELECT 
    pt.Description      AS Description,
    pt.Date_            AS Date_,
    pt.Montant          AS Montant,
    NULL                AS Totalpaye,
    pt.Tranche          AS Tranche,
    NULL                AS Typefrais,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Province         AS Province,
    ec.Ville            AS Ville,
    ec.Commune          AS Commune,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    pt.Annee_scolaire   AS Annee_scolaire,
    NULL                AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    NULL                AS Promotion,
    pt.Devise           AS Devise
FROM Paiement pt
JOIN Ecole ec
    ON pt.IdEcole = ec.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
WHERE pt.Annee_scolaire = @An_sc
  AND pt.IdEcole = @IdEcole
  AND pt.Cycle = @Cycle
  AND IFNULL(pt.is_deleted,0) = 0

ORDER BY  pt.Idpaiement;

"

        cc.Connect()
        Using cmd As SQLiteCommand = New SQLiteCommand(sql, CommandClass_.con)

            With cmd.Parameters
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@Cycle", cycle)
            End With

            Dim dst As New DataSet1()
            dst.EnforceConstraints = False

            Using da As New SQLiteDataAdapter(cmd)
                ' The cash reports fill the same Recu_ table as the receipts. Rapport_caisse.rdlc
                ' is therefore expected to read the columns of that table.
                da.Fill(dst.Tables("Recu_"))
            End Using

            CommandClass_.con.Close()

            ' Here there is no Exit Sub, because nothing follows the If block.
            If dst.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", vbCritical, "Avertissement")
            Else
                Dim dst_source As New ReportDataSource("DataSet1", dst.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(dst_source)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If

        End Using

    End Sub
    ''' <summary>
    ''' Same cash report limited to the calendar month and year of targetDate; the day part of
    ''' targetDate is ignored.
    ''' </summary>
    Public Sub Imprimer_rapport_caisse_pAr_Mois(ecole As String, annee_scolaire As String, targetDate As DateTime, cycle As String, Rep As Microsoft.Reporting.WinForms.ReportViewer)

        ' "yyyy" and "MM" give four and two digit strings, the same form that strftime('%Y') and
        ' strftime('%m') return, so a plain text equality works. For example, a July date gives
        ' "07" on both sides.
        Dim year As String = targetDate.ToString("yyyy")
        Dim month As String = targetDate.ToString("MM")

        With Rep.LocalReport
            .ReportPath = System.Windows.Forms.Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
        End With

        ' strftime returns NULL for a Date_ it can't parse, so such rows fail both month
        ' conditions and are left out.
        Dim sql As String =
"SELECT 
    pt.Description      AS Description,
    pt.Date_            AS Date_,
    pt.Montant          AS Montant,
    NULL                AS Totalpaye,
    pt.Tranche          AS Tranche,
    NULL                AS Typefrais,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Province         AS Province,
    ec.Ville            AS Ville,
    ec.Commune          AS Commune,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    pt.Annee_scolaire   AS Annee_scolaire,
    NULL                AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    NULL                AS Promotion,
    pt.Devise           AS Devise
FROM Paiement pt
JOIN Ecole ec
    ON pt.IdEcole = ec.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
WHERE pt.Annee_scolaire = @An_sc
  AND pt.IdEcole = @IdEcole
  AND pt.Cycle = @Cycle
  AND strftime('%Y', pt.Date_) = @year
  AND strftime('%m', pt.Date_) = @month
  AND IFNULL(pt.is_deleted,0) = 0

ORDER BY  pt.Idpaiement;

"

        cc.Connect()
        Using cmd As SQLiteCommand = New SQLiteCommand(sql, CommandClass_.con)

            With cmd.Parameters
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@Cycle", cycle)
                .AddWithValue("@year", year)
                .AddWithValue("@month", month)
            End With

            Dim dst As New DataSet1()
            dst.EnforceConstraints = False

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(dst.Tables("Recu_"))
            End Using

            CommandClass_.con.Close()

            If dst.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", vbCritical, "Avertissement")
            Else
                Dim dst_source As New ReportDataSource("DataSet1", dst.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(dst_source)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If

        End Using

    End Sub
    ''' <summary>
    ''' Same cash report limited to one day, sorted by date and then payment id.
    ''' </summary>
    Public Sub Imprimer_rapport_caisse_(ecole As String, annee_scolaire As String, date_ As DateTime, cycle As String, Rep As Microsoft.Reporting.WinForms.ReportViewer)

        With Rep.LocalReport
            .ReportPath = System.Windows.Forms.Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
        End With

        Dim sql As String =
"SELECT 
    pt.Description      AS Description,
    pt.Date_            AS Date_,
    pt.Montant          AS Montant,
    NULL                AS Totalpaye,
    pt.Tranche          AS Tranche,
    NULL                AS Typefrais,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Province         AS Province,
    ec.Ville            AS Ville,
    ec.Commune          AS Commune,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    pt.Annee_scolaire   AS Annee_scolaire,
    NULL                AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    NULL                AS Promotion,
    pt.Devise           AS Devise
FROM Paiement pt
JOIN Ecole ec
    ON pt.IdEcole = ec.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
WHERE pt.Annee_scolaire=@An_sc
  AND pt.IdEcole=@IdEcole
  AND pt.Cycle=@Cycle
  AND DATE(pt.Date_) = DATE(@Date_)
  AND IFNULL(pt.is_deleted,0) = 0
ORDER BY pt.Date_, pt.Idpaiement;

"

        cc.Connect()
        Using cmd As SQLiteCommand = New SQLiteCommand(sql, CommandClass_.con)

            With cmd.Parameters
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@Cycle", cycle)
                ' Only the calendar day is sent, and DATE() on both sides drops any time, so every
                ' payment of that day matches whatever its hour.
                .AddWithValue("@Date_", date_.ToString("yyyy-MM-dd"))
            End With

            Dim dst As New DataSet1()
            dst.EnforceConstraints = False

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(dst.Tables("Recu_"))
            End Using

            CommandClass_.con.Close()

            If dst.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", vbCritical, "Avertissement")
            Else
                Dim dst_source As New ReportDataSource("DataSet1", dst.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(dst_source)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If

        End Using

    End Sub
    ''' <summary>
    ''' Same cash report for an inclusive range of days from date1 to date2.
    ''' </summary>
    Public Sub Imprimer_rapport_caisse_Peridodique(ecole As String, annee_scolaire As String, date1 As Date, date2 As Date, cycle As String, Rep As Microsoft.Reporting.WinForms.ReportViewer)

        With Rep.LocalReport
            .ReportPath = System.Windows.Forms.Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
        End With

        ' BETWEEN includes both ends, so a range from one day to the same day equals the one-day
        ' report. If date1 is later than date2, no row matches and the warning box is shown.
        Dim sql As String =
"SELECT 
    pt.Description      AS Description,
    pt.Date_            AS Date_,
    pt.Montant          AS Montant,
    NULL                AS Totalpaye,
    pt.Tranche          AS Tranche,
    NULL                AS Typefrais,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Province         AS Province,
    ec.Ville            AS Ville,
    ec.Commune          AS Commune,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    pt.Annee_scolaire   AS Annee_scolaire,
    NULL                AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    NULL                AS Promotion,
    pt.Devise           AS Devise
FROM Paiement pt
JOIN Ecole ec
    ON pt.IdEcole = ec.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
WHERE pt.Annee_scolaire=@An_sc
  AND pt.IdEcole=@IdEcole
  AND pt.Cycle=@Cycle
  AND (DATE(pt.Date_) BETWEEN  DATE(@Date1) AND DATE(@Date2))
  AND IFNULL(pt.is_deleted,0) = 0
ORDER BY pt.Date_, pt.Idpaiement;

"

        cc.Connect()
        Using cmd As SQLiteCommand = New SQLiteCommand(sql, CommandClass_.con)

            With cmd.Parameters
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@Cycle", cycle)
                ' Both bounds are sent as yyyy-MM-dd text, so DATE() can read them and they
                ' compare in calendar order.
                .AddWithValue("@Date1", date1.ToString("yyyy-MM-dd"))
                .AddWithValue("@Date2", date2.ToString("yyyy-MM-dd"))
            End With

            Dim dst As New DataSet1()
            dst.EnforceConstraints = False

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(dst.Tables("Recu_"))
            End Using

            CommandClass_.con.Close()

            If dst.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche", vbCritical, "Avertissement")
            Else
                Dim dst_source As New ReportDataSource("DataSet1", dst.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(dst_source)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Fills the Lettre_ table for one admission, matched by school, promotion, school year,
    ''' student and admission id, and shows it through lettre_admission.rdlc.
    ''' </summary>
    Public Sub Imprimer_Lettre_admission_eleve(ecole As String, promotion As String, annee_scolaire As String, idEleve As String, IdAdmission As String, Rep As Microsoft.Reporting.WinForms.ReportViewer)

        With Rep.LocalReport
            .ReportPath = System.Windows.Forms.Application.StartupPath & "\lettre_admission.rdlc"
            .DataSources.Clear()
        End With

        ' Eleve and Admission are inner-joined, as is a live Ecole row. The promotion is
        ' left-joined, so a missing or soft-deleted promotion only blanks the Promotion column.
        ' NomEleve puts an empty string in place of a NULL postnom, so the name still
        ' concatenates.
        Dim sql As String =
       "SELECT 
    a.IdAdmission       AS IdAdmission,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,   
    e.Adresse           As AdresseEleve,
    a.Date_            AS Date_,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Ville            AS Ville,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,      -- (à remplir si tu stockes le logo)
    a.Annee_scolaire    AS Annee_scolaire,
    e.IdEleve           AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    p.Sigle             AS Promotion,  
    e.Qrcode            AS Qr,
    e.Sexe              AS Sexe,
    e.Contact1          As Contact1,   
    e.idparent          AS Idparent
FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND a.Annee_scolaire = @An_sc
   AND a.IdPromotion = @Idpromotion
   AND a.IdAdmission = @IdAdmission
   AND a.IdEcole = @IdEcole
   AND a.IdEleve = @IdEleve
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0

LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0

ORDER BY a.IdEleve, NomEleve, a.IdAdmission;
"

        cc.Connect()
        Using cmd As SQLiteCommand = New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEleve", idEleve)
            cmd.Parameters.AddWithValue("@IdAdmission", IdAdmission)
            Dim dst As New DataSet1
            dst.EnforceConstraints = False
            Using da As New SQLiteDataAdapter(cmd)
                ' This letter fills the Lettre_ table rather than Recu_, so its column aliases
                ' follow that table's column names.
                da.Fill(dst.Tables("Lettre_"))
            End Using
            CommandClass_.con.Close()


            ' No row-count check comes before this binding, so an empty result is still bound and
            ' the report renders without data.
            Dim dst_source As New ReportDataSource("DataSet1", dst.Tables("Lettre_"))
            Rep.LocalReport.DataSources.Add(dst_source)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using


    End Sub

End Module
