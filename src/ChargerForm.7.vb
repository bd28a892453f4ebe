' Builds ReportViewer reports from the SQLite school database: an admission letter, pupil lists by
' class or by cycle with totals by sex, and a one-day payment receipt. It also holds a school
' insert and two formatters that blank out non-positive numbers. Each report method follows one
' path: it points the viewer's LocalReport at an .rdlc file beside the executable and clears its
' data sources. It then runs one parameterized query on CommandClass_.con, fills a table of the
' typed DataSet1 and closes the connection. Finally it either warns the user when no row came
' back, or binds the table as "DataSet1" and refreshes in print layout at 100%. Deleted rows are
' skipped through IFNULL(is_deleted,0) = 0, which treats a NULL flag as not deleted.
#Region "IMPORTS"
Imports System.CodeDom
Imports System.Data.SQLite
Imports System.Net.Mail

Imports System.Windows
Imports System.Media
Imports Newtonsoft.Json

Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing
Imports DPFP.Verification

Imports System.Drawing.Imaging


Imports System.Security.Cryptography

Imports Accord.Vision
Imports System.Drawing
Imports Accord.Video.DirectShow

Imports Accord.Video
Imports AForge.Video.DirectShow
Imports AForge.Video

Imports NHunspell
Imports System.Globalization.CultureInfo
Imports System.Text.Json
Imports Microsoft.Reporting.WinForms
Imports QRCoder

Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Net.Http
Imports ZstdSharp.Unsafe
Imports System.Windows.Controls
Imports System.Data.Entity.Core.Common.CommandTrees.ExpressionBuilder
#End Region

Partial Module ChargerForm
    'Variable de classe '
    ''' <summary>
    ''' Prints the admission letter for one pupil, chosen by full name, school and school year.
    ''' Soft-deleted admissions, schools, classes and pupils are excluded.
    ''' </summary>
    Public Sub Rechercher_Lettre_admission_eleve_pour_impression(ecole As String, annee_scolaire As String, NomEleve As String, Rep As ReportViewer)
        ' The path and data sources are reset on every call so a reused viewer shows only this
        ' call's data. When no row is found, the viewer keeps the new path but gets no data source
        ' and is not refreshed.
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\lettre_admission.rdlc"
            .DataSources.Clear()
        End With

        Dim query As String
        ' The pupil name is nom, postnom and prenom joined by single spaces. A NULL postnom counts
        ' as empty; if the nom or prenom is NULL, SQLite makes the whole concatenation NULL. Two
        ' pupils with the same full name in the same year and school both come back, one letter
        ' each.
        query =
        "SELECT 
    a.IdAdmission       AS IdAdmission,
    a.Cycle             AS Cycle,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,  
    e.Adresse           AS AdresseEleve,
    a.Date_             AS Date_,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Ville            AS Ville,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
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
   AND a.IdEcole = @IdEcole
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
WHERE NomEleve = @NomEleve
  AND IFNULL(e.is_deleted,0) = 0
ORDER BY a.IdEleve, NomEleve, a.IdAdmission;

"


        cc.Connect()
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                ' The name must match the joined string exactly, spaces and case included, under
                ' SQLite's default binary comparison. Nom MBALA, no postnom and prenom JEAN give
                ' "MBALA  JEAN" with two spaces, so "MBALA JEAN" or "Mbala Jean" finds nothing.
                .AddWithValue("@NomEleve", NomEleve)
            End With
            Dim Dta As New DataSet1
            ' With constraints off, the typed table accepts rows that leave columns NULL or repeat
            ' a key, instead of Fill throwing a ConstraintException.
            Dta.EnforceConstraints = False

            Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter(cmd)
                ' Result columns land in the "Lettre_" table by their alias names, which is why
                ' every selected column carries an explicit AS.
                adapter.Fill(Dta.Tables("Lettre_"))
            End Using
            ' The connection is closed as soon as the rows are copied. The report then reads only
            ' from the in-memory DataSet.
            CommandClass_.con.Close()

            'Verifier si l'on a un resultat '
            If Dta.Tables("Lettre_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical + vbOKOnly, "Avertissement")
            Else
                'Alimentation de l'etat'
                Dim reportdatasource As New ReportDataSource("DataSet1", Dta.Tables("Lettre_"))
                ' "DataSet1" has to be the dataset name declared inside lettre_admission.rdlc, or
                ' the report cannot find its rows.
                Rep.LocalReport.DataSources.Add(reportdatasource)
                ' Display mode and zoom are set on each call, just before RefreshReport renders
                ' the bound table.
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()

            End If
        End Using


    End Sub

    ''' <summary>
    ''' Lists the pupils admitted in one class (IdPromotion) and one cycle for a school year and
    ''' school, with the class totals by sex repeated on every row. The Totaux block and the main
    ''' select apply the same year, school, cycle, class and pupil filters. The totals therefore
    ''' count the same admission rows that are listed, as long as the school row itself is not
    ''' deleted.
    ''' </summary>
    Public Sub Rapport_Admission_eleve_Par_classe(ecole As String, annee_scolaire As String, Idpromotion As String, Cycle As String, Rep As ReportViewer)
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Rapport_Eleve_T.rdlc"
            .DataSources.Clear()
        End With

        Dim query As String
        ' M and F count rows whose Sexe is exactly 'M' or 'F', while Effectif is COUNT(*). For
        ' example, 3 'M', 2 'F' and 1 NULL or 'm' give M=3, F=2, Effectif=6. Counts are taken over
        ' admission rows, so a pupil with two matching admissions counts twice. An aggregate with
        ' no GROUP BY always returns one row, so the CROSS JOIN never removes pupil rows.
        query =
    "WITH Totaux AS (
    SELECT 
        SUM(CASE WHEN e.Sexe='M' THEN 1 ELSE 0 END) AS M,
        SUM(CASE WHEN e.Sexe='F' THEN 1 ELSE 0 END) AS F,
        COUNT(*) AS Effectif
    FROM Eleve e
    JOIN Admission a 
        ON e.IdEleve = a.IdEleve
       AND a.Annee_scolaire = @An_sc
       AND a.IdEcole = @IdEcole
       AND a.Cycle =@Cycle
       AND IFNULL(a.is_deleted,0) = 0
    WHERE a.IdPromotion = @IdPromotion
      AND IFNULL(e.is_deleted,0) = 0
)
SELECT 
    a.IdAdmission       AS IdAdmission,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,  
    e.Adresse           AS AdresseEleve,
    a.Date_             AS Date_,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Ville            AS Ville,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    a.Annee_scolaire    AS Annee_scolaire,
    e.IdEleve           AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    p.Sigle             AS Promotion,  
    e.Qrcode            AS Qr,
    e.Sexe              AS Sexe,
    a.IdPromotion       AS IdPromotion,

    t.M,
    t.F,
    t.Effectif

FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND a.Annee_scolaire = @An_sc
   AND a.IdEcole = @IdEcole
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
CROSS JOIN Totaux t   -- répète les totaux sur chaque ligne
WHERE a.IdPromotion = @IdPromotion
  AND a.Cycle=@Cycle
  AND IFNULL(e.is_deleted,0) = 0
ORDER BY a.IdEleve, NomEleve, a.IdPromotion;


"

        ' The query text is fixed and every varying value is bound as a parameter, so ids or names
        ' containing quotes need no escaping.
        cc.Connect()
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@IdPromotion", Idpromotion)
                .AddWithValue("@Cycle", Cycle)
            End With
            Dim Dta As New DataSet1
            Dta.EnforceConstraints = False

            Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter(cmd)
                ' All the class and cycle reports fill the same "Eleve_" table and bind it to
                ' Rapport_Eleve_T.rdlc under the same dataset name.
                adapter.Fill(Dta.Tables("Eleve_"))
            End Using
            CommandClass_.con.Close()

            'Verifier si l'on a un resultat '
            If Dta.Tables("Eleve_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical + vbOKOnly, "Avertissement")
            Else
                'Alimentation de l'etat'
                Dim reportdatasource As New ReportDataSource("DataSet1", Dta.Tables("Eleve_"))
                Rep.LocalReport.DataSources.Add(reportdatasource)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()

            End If
        End Using


    End Sub

    ''' <summary>
    ''' Uses the same layout as the admission class report, but the year and school are tested on
    ''' the Eleve row (e.Annee_scolaire, e.IdEcole), while cycle and class are tested on the
    ''' Admission row. The date, year and class shown also come from Eleve. A pupil whose own year
    ''' or school differs from the request is left out, even when one of their admissions matches.
    ''' </summary>
    Public Sub Rapport_inscription_eleve_Par_classe(ecole As String, annee_scolaire As String, Idpromotion As String, Cycle As String, Rep As ReportViewer)
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Rapport_Eleve_T.rdlc"
            .DataSources.Clear()
        End With

        Dim query As String
        ' Totaux uses the same mix of Eleve and Admission filters as the main select, so M, F and
        ' Effectif describe the listed rows. The list is ordered by pupil id, then name, then the
        ' class stored on the Eleve row.
        query =
    "WITH Totaux AS (
    SELECT 
        SUM(CASE WHEN e.Sexe='M' THEN 1 ELSE 0 END) AS M,
        SUM(CASE WHEN e.Sexe='F' THEN 1 ELSE 0 END) AS F,
        COUNT(*) AS Effectif
    FROM Eleve e
    JOIN Admission a 
        ON e.IdEleve = a.IdEleve
       AND e.Annee_scolaire = @An_sc
       AND e.IdEcole = @IdEcole
       AND a.Cycle =@Cycle
       AND IFNULL(a.is_deleted,0) = 0
    WHERE a.IdPromotion = @IdPromotion
      AND IFNULL(e.is_deleted,0) = 0
)
SELECT 
    a.IdAdmission       AS IdAdmission,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,  
    e.Adresse           AS AdresseEleve,
    e.Date_             AS Date_,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Ville            AS Ville,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    e.Annee_scolaire    AS Annee_scolaire,
    e.IdEleve           AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    p.Sigle             AS Promotion,  
    e.Qrcode            AS Qr,
    e.Sexe              AS Sexe,
    e.IdPromotion       AS IdPromotion,

    t.M,
    t.F,
    t.Effectif

FROM Eleve e
JOIN Admission a 
    ON e.IdEleve = a.IdEleve
   AND e.Annee_scolaire = @An_sc
   AND e.IdEcole = @IdEcole
   AND IFNULL(a.is_deleted,0) = 0
JOIN Ecole ec
    ON ec.IdEcole = a.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
CROSS JOIN Totaux t   -- répète les totaux sur chaque ligne
WHERE a.IdPromotion = @IdPromotion
  AND a.Cycle=@Cycle
  AND IFNULL(e.is_deleted,0) = 0
ORDER BY e.IdEleve, NomEleve, e.IdPromotion;


"

        cc.Connect()
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@IdPromotion", Idpromotion)
                .AddWithValue("@Cycle", Cycle)
            End With
            Dim Dta As New DataSet1
            Dta.EnforceConstraints = False

            Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter(cmd)
                adapter.Fill(Dta.Tables("Eleve_"))
            End Using
            CommandClass_.con.Close()

            'Verifier si l'on a un resultat '
            If Dta.Tables("Eleve_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical + vbOKOnly, "Avertissement")
            Else
                'Alimentation de l'etat'
                Dim reportdatasource As New ReportDataSource("DataSet1", Dta.Tables("Eleve_"))
                Rep.LocalReport.DataSources.Add(reportdatasource)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()

            End If
        End Using


    End Sub

    ''' <summary>
    ''' Covers every class of one cycle for the year and school, so the totals span the whole cycle
    ''' rather than one class. The class sigle comes from a LEFT JOIN, so an admission whose class
    ''' is missing or deleted still prints, with an empty Promotion.
    ''' </summary>
    Public Sub Rapport_Admission_eleve_Tout(ecole As String, annee_scolaire As String, Cycle As String, Rep As ReportViewer)
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Rapport_Eleve_T.rdlc"
            .DataSources.Clear()
        End With

        Dim query As String
        ' There is no class filter, so a pupil with admissions in two classes of the same cycle
        ' appears twice, side by side under the pupil-id ordering, and adds 2 to Effectif.
        query =
        "
WITH Totaux AS (
    SELECT 
        SUM(CASE WHEN e.Sexe='M' THEN 1 ELSE 0 END) AS M,
        SUM(CASE WHEN e.Sexe='F' THEN 1 ELSE 0 END) AS F,
        COUNT(*) AS Effectif
    FROM Eleve e
    JOIN Admission a 
        ON e.IdEleve = a.IdEleve
       AND a.Annee_scolaire = @An_sc
       AND a.IdEcole = @IdEcole
       AND a.Cycle = @Cycle
       AND IFNULL(a.is_deleted,0) = 0
    WHERE IFNULL(e.is_deleted,0) = 0
)
SELECT 
    a.IdAdmission       AS IdAdmission,
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,  
    e.Adresse           AS AdresseEleve,
    a.Date_             AS Date_,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Ville            AS Ville,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    a.Annee_scolaire    AS Annee_scolaire,
    e.IdEleve           AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    p.Sigle             AS Promotion,  
    e.Qrcode            AS Qr,
    e.Sexe              AS Sexe,
    a.IdPromotion       AS IdPromotion,
    t.M,
    t.F,
    t.Effectif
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
LEFT JOIN Promotion p
    ON p.IdPromotion = a.IdPromotion
   AND p.IdEcole = a.IdEcole
   AND IFNULL(p.is_deleted,0) = 0
CROSS JOIN Totaux t
WHERE IFNULL(e.is_deleted,0) = 0
ORDER BY a.IdEleve, NomEleve;
"

        cc.Connect()
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@Cycle", Cycle)
            End With
            Dim Dta As New DataSet1
            Dta.EnforceConstraints = False

            Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter(cmd)
                adapter.Fill(Dta.Tables("Eleve_"))
            End Using
            CommandClass_.con.Close()

            'Verifier si l'on a un resultat '
            If Dta.Tables("Eleve_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical + vbOKOnly, "Avertissement")
            Else
                'Alimentation de l'etat'
                Dim reportdatasource As New ReportDataSource("DataSet1", Dta.Tables("Eleve_"))
                Rep.LocalReport.DataSources.Add(reportdatasource)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()

            End If
        End Using


    End Sub

    ''' <summary>
    ''' Selection starts from the Eleve row: its own year, school and class. That class must exist
    ''' in Promotion and not be deleted, because the join is inner. An admission is also required in
    ''' the requested cycle with the same year and class as the Eleve row. No IdAdmission is
    ''' selected, unlike the other reports filling "Eleve_".
    ''' </summary>
    Public Sub Rapport_inscription_eleve_Tout(ecole As String, annee_scolaire As String, Cycle As String, Rep As ReportViewer)
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Rapport_Eleve_T.rdlc"
            .DataSources.Clear()
        End With

        Dim query As String
        ' Totaux repeats the Eleve, Promotion and Admission chain of the main select, without the
        ' Ecole join. Suppose a pupil is registered for the year in class 7 and admitted that year
        ' in class 7 under another cycle: they are left out of both the list and the totals. The
        ' Promotion column comes from p, the inner-joined class.
        query =
    "WITH Totaux AS (
    SELECT 
        SUM(CASE WHEN e.Sexe='M' THEN 1 ELSE 0 END) AS M,
        SUM(CASE WHEN e.Sexe='F' THEN 1 ELSE 0 END) AS F,
        COUNT(*) AS Effectif
    FROM Eleve e
    JOIN Promotion p
        ON p.IdPromotion = e.IdPromotion
       AND e.Annee_scolaire = @An_sc
       AND e.IdEcole = @IdEcole
       AND IFNULL(p.is_deleted,0) = 0
    JOIN Admission a
        ON a.IdEleve = e.IdEleve
       AND a.Cycle = @Cycle
       AND a.Annee_scolaire = e.Annee_scolaire
       AND a.IdPromotion = e.IdPromotion
       AND IFNULL(a.is_deleted,0) = 0
    WHERE IFNULL(e.is_deleted,0) = 0
)
SELECT 
    e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomEleve,  
    e.Adresse           AS AdresseEleve,
    e.Date_             AS Date_,
    ec.Nom_Ecole        AS Nom_Ecole,
    ec.Ville            AS Ville,
    ec.Adresse          AS Adresse,
    ec.Logo             AS Logo,
    e.Annee_scolaire    AS Annee_scolaire,
    e.IdEleve           AS IdEleve,
    ec.RCCM             AS RCCM,
    ec.IDNAT            AS IDNAT,
    ec.Email            AS Email,
    ec.Contact          AS Contact,
    p.Sigle             AS Promotion,  
    e.Qrcode            AS Qr,
    e.Sexe              AS Sexe,
    e.IdPromotion       AS IdPromotion,
    t.M,
    t.F,
    t.Effectif
FROM Eleve e
   JOIN Promotion p
        ON p.IdPromotion = e.IdPromotion
       AND e.Annee_scolaire = @An_sc
       AND e.IdEcole = @IdEcole
       AND IFNULL(p.is_deleted,0) = 0

JOIN Admission a 
        ON a.IdEleve=e.IdEleve
        AND a.Cycle=@Cycle
        AND a.Annee_scolaire=e.Annee_scolaire
        AND a.IdPromotion = e.IdPromotion
        AND IFNULL(a.is_deleted,0) = 0
    
   
JOIN Ecole ec
    ON ec.IdEcole = e.IdEcole
   AND IFNULL(ec.is_deleted,0) = 0
LEFT JOIN Promotion p2
    ON p2.IdPromotion = e.IdPromotion
   AND p2.IdEcole = e.IdEcole
   AND IFNULL(p2.is_deleted,0) = 0
CROSS JOIN Totaux t
WHERE IFNULL(e.is_deleted,0) = 0
ORDER BY e.IdEleve, NomEleve;

"

        cc.Connect()
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@Cycle", Cycle)
            End With
            Dim Dta As New DataSet1
            Dta.EnforceConstraints = False

            Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter(cmd)
                adapter.Fill(Dta.Tables("Eleve_"))
            End Using
            CommandClass_.con.Close()

            'Verifier si l'on a un resultat '
            If Dta.Tables("Eleve_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical + vbOKOnly, "Avertissement")
            Else
                'Alimentation de l'etat'
                Dim reportdatasource As New ReportDataSource("DataSet1", Dta.Tables("Eleve_"))
                Rep.LocalReport.DataSources.Add(reportdatasource)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()

            End If
        End Using


    End Sub
    ''' <summary>
    ''' Prints a receipt for one pupil listing each payment made on one calendar day for the given
    ''' school, class and year. The query returns one row per payment, ordered by payment date, then
    ''' pupil, then payment id, so several payments on that day share one receipt.
    ''' </summary>
    Public Sub Imprimer_recu_eleve_Tout(ecole As String, promotion As String, annee_scolaire As String, idEleve As String, date_ As Date, Rep As ReportViewer)
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Recu.rdlc"
            .DataSources.Clear()
        End With

        Dim query As String
        ' Admission and Paiement are inner joins, Paiement limited to the given day. A pupil
        ' admitted in that class with no payment that day gives no row.
        query =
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
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            ' There is no Clear here. The command is new, so its parameter list starts empty.
            With cmd.Parameters
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@Idpromotion", promotion)
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@IdEleve", idEleve)
                ' The day is sent as yyyy-MM-dd text. DATE() on both sides drops any time of day,
                ' so a payment stored with a time still matches on its day. A stored value SQLite
                ' cannot parse as a date yields NULL and never matches.
                .AddWithValue("@Date_", date_.ToString("yyyy-MM-dd"))
            End With
            Dim Dta As New DataSet1
            Dta.EnforceConstraints = False

            Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter(cmd)
                ' Totalpaye comes back NULL on every row. Typefrais is empty when the payment's
                ' fee is missing or deleted, because Frais is a left join.
                adapter.Fill(Dta.Tables("Recu_"))
            End Using
            CommandClass_.con.Close()

            'Verifier si l'on a un resultat '
            If Dta.Tables("Recu_").Rows.Count = 0 Then
                MsgBox("Le reçu n'est pas disponible pour l'instant, veuillez le vérifier dans le journal de caisse", vbCritical + vbOKOnly, "Avertissement")
            Else
                'Alimentation de l'etat'
                Dim reportdatasource As New ReportDataSource("DataSet1", Dta.Tables("Recu_"))
                Rep.LocalReport.DataSources.Add(reportdatasource)
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()

            End If
        End Using


    End Sub

    ''' <summary>
    ''' Inserts a school with the given id and name. Province, city and commune are fixed values,
    ''' updated_at is the current local time, and is_deleted is 0, so the report queries'
    ''' soft-delete filters include the new row.
    ''' </summary>
    Public Sub insertEcole(idecole As String, denom As String)
        cc.Connect()
        Dim insertQuery = "INSERT INTO Ecole (IdEcole,Nom_ecole,Province,Ville,Commune, updated_at, is_deleted) VALUES (@IdEcole,@nom,@Province,@Ville,@Commune,@updated_at,0)"
        Using cmd As New SQLiteCommand(insertQuery, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", idecole)
                .AddWithValue("@nom", denom)
                .AddWithValue("@Province", "KINSHASA")
                .AddWithValue("@Ville", "KINSHASA")
                .AddWithValue("@Commune", "LIMETE")
                .AddWithValue("@updated_at", Date.Now)
            End With
            cmd.ExecuteNonQuery()
        End Using

    End Sub

    ''' <summary>
    ''' Returns the value as text when it is above zero, and an empty string for zero or negatives,
    ''' so a zero prints as a blank. The Double becomes a String through implicit conversion in the
    ''' current culture: 72.5 gives "72.5" or "72,5". NaN fails both tests, so the result is
    ''' Nothing.
    ''' </summary>
    Public Function Pr_(ByVal Pourcentage As Double) As String

        If Pourcentage > 0 Then
            Pr_ = Pourcentage
        ElseIf Pourcentage <= 0 Then
            Pr_ = ""
        End If
    End Function

    ''' <summary>
    ''' Follows the same rule as Pr_: 3 gives "3", 0 or -1 gives an empty string, and NaN gives
    ''' Nothing.
    ''' </summary>
    Public Function Rang_(ByVal Pourcentage As Double) As String

        If Pourcentage > 0 Then
            Rang_ = Pourcentage
        ElseIf Pourcentage <= 0 Then
            Rang_ = ""
        End If

    End Function
End Module
