' Builds the deliberation grids from SQLite grade rows in the Cotation table joined to Eleve, for
' one school, promotion and school year, skipping pupils with is_deleted set. chargerCotes_deliber
' lists one named pupil's per-course marks and adds a percentage summary row. The other four subs
' each put one row per pupil with percentages for every period, exam, term and the year. Every
' percentage divides a summed mark by the summed course weights times a fixed multiplier: 1 for a
' period, 2 for an exam, 4 for a term and 8 or 12 for the year. The _Tri variants give the same
' rows but rank them by a chosen period instead of by name.
Imports DPFPGuiNET
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.Net.Http
Imports RENNEREX.UserControl_
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Newtonsoft.Json
Imports AForge.Video.DirectShow
Imports Accord.Video.DirectShow
Imports Guna.UI2.WinForms.Enums
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports iTextSharp.text.pdf.parser.clipper
Imports Mysqlx.Error
Imports Newtonsoft.Json.Linq
Imports NHunspell
Imports System.Data.SqlTypes

Partial Module ChargerForm

    ''' <summary>
    ''' Fills c with one row per course for each pupil whose full name equals noms, then adds one
    ''' "Pourcentage" row to c1 built from the summed marks and weights.
    ''' </summary>
    Public Function chargerCotes_deliber(ecole As String, promotion As String, noms As String, Annee_scolaire As String, c As Guna.UI2.WinForms.Guna2DataGridView, c1 As Guna.UI2.WinForms.Guna2DataGridView) As List(Of String)
        Dim autreEleves As New List(Of String)
        cc.Connect()
        ' The database name is built as nom, space, postnom, space, prenom. An empty postnom
        ' therefore leaves two spaces between nom and prenom, and TRIM only strips the ends, so
        ' the typed name must contain that double space to match.
        Dim selectCmds As String = "
        SELECT c.*, e.nom, e.postnom, e.prenom
        FROM Cotation c, Eleve e
        WHERE c.IdEcole=@IdEcole 
          AND c.Idpromotion=@Idpromotion  
          AND c.Annee_scolaire=@An_sc 
          AND c.IdEleve=e.IdEleve  
          AND e.is_deleted=0
          AND LOWER(TRIM(
                IFNULL(e.Nom,'') || ' ' || 
                IFNULL(e.Postnom,'') || ' ' || 
                IFNULL(e.Prenom,'')
          )) = LOWER(@noms)
    "

        ' Both grids are emptied before the query, so a search that finds nothing leaves them
        ' empty.
        c.Rows.Clear()
        c1.Rows.Clear()
        ' Each period is marked out of the course weight, so totalPond is the largest possible
        ' total for one period across all matched courses.
        Dim totalPond As Double = 0
        Dim totalP1 As Double = 0
        Dim totalP2 As Double = 0
        Dim totalP3 As Double = 0
        Dim totalP4 As Double = 0
        Dim totalExam1 As Double = 0
        Dim totalExam2 As Double = 0
        Dim aObtenuResultats As Boolean = False

        Using cmd As New SQLiteCommand(selectCmds, CommandClass_.con)
            ' The typed name is trimmed and lower-cased by SQLite as the rebuilt database name is
            ' (ASCII letters only, accents kept), then compared for exact equality. Every pupil
            ' with that same full name matches, and all their rows go into the grid and the totals.
            Dim nomNormalise As String = noms.Trim()
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@noms", nomNormalise)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)

            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                While dr.Read()
                    aObtenuResultats = True
                    ' Each course adds its own weight, so the shared divisor grows with every row
                    ' read.
                    Dim pond As Double = SafeToDouble(dr("ponderation"))
                    totalPond += pond

                    ' The values go into c in the order P1, P2, Examen1, P3, P4, Examen2,
                    ' pourcent, so the grid's columns must follow that order.
                    c.Rows.Add(
                    dr("IdEleve").ToString(),
                    dr("cours").ToString(),
                    SafeToDouble(dr("P1")),
                    SafeToDouble(dr("P2")),
                    SafeToDouble(dr("Examen1")),
                    SafeToDouble(dr("P3")),
                    SafeToDouble(dr("P4")),
                    SafeToDouble(dr("Examen2")),
                    SafeToDouble(dr("pourcent")))

                    totalP1 += SafeToDouble(dr("P1"))
                    totalP2 += SafeToDouble(dr("P2"))
                    totalExam1 += SafeToDouble(dr("Examen1"))
                    totalP3 += SafeToDouble(dr("P3"))
                    totalP4 += SafeToDouble(dr("P4"))
                    totalExam2 += SafeToDouble(dr("Examen2"))

                End While
            End Using
        End Using

        ' The method returns before c1 gets a row, so a failed search shows only the message.
        If Not aObtenuResultats Then
            MsgBox("Aucun résultat", vbInformation, "Echec")
            Return autreEleves
        End If

        ' If every weight is zero, c keeps its course rows but no summary row is added, which
        ' avoids dividing by zero.
        If totalPond > 0 Then
            ' Calcul des pourcentages
            Dim pctP1 As Double = Math.Round(totalP1 * 100 / totalPond, 1)
            Dim pctp2 As Double = Math.Round(totalP2 * 100 / totalPond, 1)
            ' An exam is marked out of twice the weight. An Examen1 total of 30 over weight 20
            ' gives 3000/40 = 75.0.
            Dim pctEx1 As Double = Math.Round((totalExam1 * 100) / (totalPond * 2), 1)
            ' A term is worth two periods plus a double exam, so its maximum is 4 times the
            ' weight. Totals 15+16+30 = 61 give 6100/80 = 76.25, and Math.Round to one decimal
            ' rounds the midpoint to even, giving 76.2.
            Dim thud1 As Double = Math.Round(((totalP1 + totalP2 + totalExam1) * 100) / (totalPond * 4), 1)

            Dim pctP3 As Double = Math.Round(totalP3 * 100 / totalPond, 1)
            Dim pctp4 As Double = Math.Round(totalP4 * 100 / totalPond, 1)
            Dim pctEx2 As Double = Math.Round((totalExam2 * 100) / (totalPond * 2), 1)
            Dim thud2 As Double = Math.Round(((totalP3 + totalP4 + totalExam2) * 100) / (totalPond * 4), 1)

            ' The year covers both terms, so the divisor is 8 times the weight.
            Dim moy_annuelle As Double = Math.Round(((totalP1 + totalP2 + totalP3 + totalP4 + totalExam1 + totalExam2) * 100) / (totalPond * 8), 1)

            ' The label comes first, then nine values whose order must match the columns of c1.
            c1.Rows.Add("Pourcentage", Pr_(pctP1), Pr_(pctp2), Pr_(pctEx1), Pr_(thud1), Pr_(pctP3), Pr_(pctp4), Pr_(pctEx2), Pr_(thud2), Pr_(moy_annuelle))
        End If
        Return autreEleves
    End Function



    ''' <summary>
    ''' Puts one row per pupil in the class into c1, ordered by nom, postnom and prenom. Each row
    ''' holds percentages for P1, P2, Examen1, term 1, P3, P4, Examen2, term 2 and the year.
    ''' </summary>
    Public Sub chargerClasseDeliberSQL(ecole As String, promotion As String, Annee_scolaire As String, c1 As Guna.UI2.WinForms.Guna2DataGridView)
        c1.Rows.Clear()
        cc.Connect()
        ' A pupil with no postnom keeps a name: a NULL postnom counts as empty.
        Dim sql As String = "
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
        ORDER BY e.nom, e.postnom, e.prenom
    "

        ' GROUP BY IdEleve gives one set of sums per pupil. IFNULL inside each SUM counts a
        ' missing mark as 0. In SQLite, || with a NULL nom or prenom makes NomComplet NULL.
        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                While dr.Read()
                    ' A pupil whose summed weight is zero gets no row, so every division below has
                    ' a positive divisor.
                    Dim ponderation As Double = SafeToDouble(dr("SomPOnd"))
                    If ponderation > 0 Then
                        Dim totalP1 As Double = SafeToDouble(dr("TotalP1"))
                        Dim totalP2 As Double = SafeToDouble(dr("TotalP2"))
                        Dim totalEx1 As Double = SafeToDouble(dr("TotalEx1"))
                        Dim totalP3 As Double = SafeToDouble(dr("TotalP3"))
                        Dim totalP4 As Double = SafeToDouble(dr("TotalP4"))
                        Dim totalEx2 As Double = SafeToDouble(dr("TotalEx2"))

                        ' These are the same formulas as the summary row in chargerCotes_deliber,
                        ' applied to one pupil's sums. The 11 values must match c1's columns in
                        ' order.
                        c1.Rows.Add(
                        dr("IdEleve"),
                        dr("NomComplet"),
                        Math.Round(totalP1 * 100 / ponderation, 1),
                        Math.Round(totalP2 * 100 / ponderation, 1),
                        Math.Round((totalEx1 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP1 + totalP2 + totalEx1) * 100) / (ponderation * 4), 1),
                        Math.Round(totalP3 * 100 / ponderation, 1),
                        Math.Round(totalP4 * 100 / ponderation, 1),
                        Math.Round((totalEx2 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP3 + totalP4 + totalEx2) * 100) / (ponderation * 4), 1),
                        Math.Round(((totalP1 + totalP2 + totalP3 + totalP4 + totalEx1 + totalEx2) * 100) / (ponderation * 8), 1))
                    End If
                End While
            End Using
        End Using
    End Sub

    'Primaire annuelle

    Public Sub chargerClasseDeliberSQL_Primaire(ecole As String, promotion As String, Annee_scolaire As String, c1 As Guna.UI2.WinForms.Guna2DataGridView)
        ' This is the three-term form: P5, P6 and Examen3 make a third term, and the year is
        ' divided by 12 times the weight.
        c1.Rows.Clear()
        cc.Connect()
        ' SomPOnd is summed once per pupil, and the same value divides all three terms. The weight
        ' of each course row therefore counts once for every period.
        Dim sql As String = "
        SELECT 
            e.IdEleve,
            e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet,
            SUM(IFNULL(c.P1,0)) AS TotalP1,
            SUM(IFNULL(c.P2,0)) AS TotalP2,
            SUM(IFNULL(c.Examen1,0)) AS TotalEx1,
            SUM(IFNULL(c.P3,0)) AS TotalP3,
            SUM(IFNULL(c.P4,0)) AS TotalP4,
            SUM(IFNULL(c.Examen2,0)) AS TotalEx2,
            SUM(IFNULL(c.P5,0)) AS TotalP5,
            SUM(IFNULL(c.P6,0)) AS TotalP6,
            SUM(IFNULL(c.Examen3,0)) AS TotalEx3,
            SUM(IFNULL(c.ponderation,0)) AS SomPOnd
        FROM Cotation c
        INNER JOIN Eleve e ON c.IdEleve = e.IdEleve
        WHERE c.IdEcole = @IdEcole
          AND c.Idpromotion = @Idpromotion
          AND c.Annee_scolaire = @An_sc
          AND e.is_deleted = 0
        GROUP BY e.IdEleve
        ORDER BY e.nom, e.postnom, e.prenom
    "

        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                While dr.Read()
                    Dim ponderation As Double = SafeToDouble(dr("SomPOnd"))
                    If ponderation > 0 Then
                        Dim totalP1 As Double = SafeToDouble(dr("TotalP1"))
                        Dim totalP2 As Double = SafeToDouble(dr("TotalP2"))
                        Dim totalEx1 As Double = SafeToDouble(dr("TotalEx1"))
                        Dim totalP3 As Double = SafeToDouble(dr("TotalP3"))
                        Dim totalP4 As Double = SafeToDouble(dr("TotalP4"))
                        Dim totalEx2 As Double = SafeToDouble(dr("TotalEx2"))
                        Dim totalP5 As Double = SafeToDouble(dr("TotalP5"))
                        Dim totalP6 As Double = SafeToDouble(dr("TotalP6"))
                        Dim totalEx3 As Double = SafeToDouble(dr("TotalEx3"))

                        ' The grid takes 15 values: the identifier, the name, then four values for
                        ' each of the three terms, and the year. Example: weight 10 with all nine
                        ' totals adding up to 90 gives 9000/120 = 75.0.
                        c1.Rows.Add(
                        dr("IdEleve"),
                        dr("NomComplet"),
                        Math.Round(totalP1 * 100 / ponderation, 1),
                        Math.Round(totalP2 * 100 / ponderation, 1),
                        Math.Round((totalEx1 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP1 + totalP2 + totalEx1) * 100) / (ponderation * 4), 1),
                        Math.Round(totalP3 * 100 / ponderation, 1),
                        Math.Round(totalP4 * 100 / ponderation, 1),
                        Math.Round((totalEx2 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP3 + totalP4 + totalEx2) * 100) / (ponderation * 4), 1),
                        Math.Round(totalP5 * 100 / ponderation, 1),
                        Math.Round(totalP6 * 100 / ponderation, 1),
                        Math.Round((totalEx3 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP5 + totalP6 + totalEx3) * 100) / (ponderation * 4), 1),
                        Math.Round(((totalP1 + totalP2 + totalP3 + totalP4 + totalP5 + totalP6 + totalEx1 + totalEx2 + totalEx3) * 100) / (ponderation * 12), 1))
                    End If
                End While
            End Using
        End Using
    End Sub

    'Privée E au choix

    Public Sub chargerClasseDeliberSQL_Tri(ecole As String, promotion As String, Annee_scolaire As String, c1 As Guna.UI2.WinForms.Guna2DataGridView, periode As String)
        ' The rows match chargerClasseDeliberSQL. Only the ORDER BY changes, ranking pupils from
        ' highest to lowest on the period named by periode.
        c1.Rows.Clear()
        cc.Connect()

        ' ordreSQL is spliced into the query text, so it may only be set to one of the fixed
        ' expressions below.
        Dim ordreSQL As String = ""

        If periode.Equals("1er Semestre", StringComparison.OrdinalIgnoreCase) Then
            ' Multiplying by 100.0 makes SQLite use real division, because integer sums would
            ' otherwise be truncated. NULLIF turns a zero divisor into NULL instead of raising an
            ' error.
            ordreSQL = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.Examen1,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"

        ElseIf periode.Equals("2è Semestre", StringComparison.OrdinalIgnoreCase) Then
            ordreSQL = "((SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"

        ElseIf periode.Equals("Moyenne annuelle", StringComparison.OrdinalIgnoreCase) Then
            ' This annual expression matches the moy_annuelle formula, so the ranking follows the
            ' last column shown.
            ordreSQL = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen1,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 8,0)"

        Else
            ' Cas : Période X ou Examen X
            Dim colonne As String = ""
            ' StartsWith ignores case but Replace does not. A label such as "période 2" passes the
            ' first test, keeps its prefix, fails TryParse and reaches the error message.
            If periode.StartsWith("Période", StringComparison.OrdinalIgnoreCase) Then
                Dim numero As Integer
                ' Example: "Période 3" strips to "3", so colonne becomes "P3".
                If Integer.TryParse(periode.Replace("Période", "").Trim(), numero) AndAlso numero >= 1 AndAlso numero <= 9 Then
                    colonne = "P" & numero
                End If
            ElseIf periode.StartsWith("Examen", StringComparison.OrdinalIgnoreCase) Then
                Dim numero As Integer
                ' Only Examen1 to Examen3 are accepted. Any other number leaves colonne empty.
                If Integer.TryParse(periode.Replace("Examen", "").Trim(), numero) AndAlso numero >= 1 AndAlso numero <= 3 Then
                    colonne = "Examen" & numero
                End If
            End If

            ' The grid was already cleared above, so an invalid period leaves it empty as well as
            ' showing the message.
            If String.IsNullOrEmpty(colonne) Then
                MsgBox("La période/examen '" & periode & "' n'est pas valide.", vbCritical, "Erreur")
                Exit Sub
            End If

            ' Unlike the exam column in the grid, this expression does not divide by twice the
            ' weight. Dividing every pupil by the same constant would not change their order.
            ordreSQL = $"(SUM(IFNULL(c.{colonne},0)) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)),0)"
        End If

        ' Compose dynamiquement la requête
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
        ORDER BY {ordreSQL} DESC
    "

        ' Rows with a zero summed weight are skipped here too. Their NULL sort key sorts last
        ' under DESC in SQLite in any case.
        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                While dr.Read()
                    Dim ponderation As Double = SafeToDouble(dr("SomPOnd"))
                    If ponderation > 0 Then
                        Dim totalP1 As Double = SafeToDouble(dr("TotalP1"))
                        Dim totalP2 As Double = SafeToDouble(dr("TotalP2"))
                        Dim totalEx1 As Double = SafeToDouble(dr("TotalEx1"))
                        Dim totalP3 As Double = SafeToDouble(dr("TotalP3"))
                        Dim totalP4 As Double = SafeToDouble(dr("TotalP4"))
                        Dim totalEx2 As Double = SafeToDouble(dr("TotalEx2"))

                        c1.Rows.Add(
                        dr("IdEleve"),
                        dr("NomComplet"),
                        Math.Round(totalP1 * 100 / ponderation, 1),
                        Math.Round(totalP2 * 100 / ponderation, 1),
                        Math.Round((totalEx1 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP1 + totalP2 + totalEx1) * 100) / (ponderation * 4), 1),
                        Math.Round(totalP3 * 100 / ponderation, 1),
                        Math.Round(totalP4 * 100 / ponderation, 1),
                        Math.Round((totalEx2 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP3 + totalP4 + totalEx2) * 100) / (ponderation * 4), 1),
                        Math.Round(((totalP1 + totalP2 + totalP3 + totalP4 + totalEx1 + totalEx2) * 100) / (ponderation * 8), 1))
                    End If
                End While
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' This is the three-term form of chargerClasseDeliberSQL_Tri. It accepts term labels instead
    ''' of semester labels and shows the same 15 columns as chargerClasseDeliberSQL_Primaire.
    ''' </summary>
    Public Sub chargerClasseDeliberSQL_Tri_Primaire(ecole As String, promotion As String, Annee_scolaire As String, c1 As Guna.UI2.WinForms.Guna2DataGridView, periode As String)
        c1.Rows.Clear()
        cc.Connect()

        Dim ordreSQL As String = ""
        ' Labels are compared ignoring case, so "1ER TRIMESTRE" selects the first term. Any other
        ' wording falls through to the period and exam parsing.
        If periode.Equals("1er Trimestre", StringComparison.OrdinalIgnoreCase) Then
            ordreSQL = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.Examen1,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"

        ElseIf periode.Equals("2è Trimestre", StringComparison.OrdinalIgnoreCase) Then
            ordreSQL = "((SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.Examen2,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"
        ElseIf periode.Equals("3è Trimestre", StringComparison.OrdinalIgnoreCase) Then
            ' The third term uses P5, P6 and Examen3 with a divisor of 4 times the weight,
            ' matching the third-term column.
            ordreSQL = "((SUM(IFNULL(c.P5,0)) + SUM(IFNULL(c.P6,0)) + SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 4,0)"

        ElseIf periode.Equals("Moyenne annuelle", StringComparison.OrdinalIgnoreCase) Then
            ' The annual ranking sums all nine marks over 12 times the weight, the same as the
            ' last grid column.
            ordreSQL = "((SUM(IFNULL(c.P1,0)) + SUM(IFNULL(c.P2,0)) + SUM(IFNULL(c.P3,0)) + SUM(IFNULL(c.P4,0)) + SUM(IFNULL(c.P5,0))  + SUM(IFNULL(c.P6,0)) + SUM(IFNULL(c.Examen1,0)) + SUM(IFNULL(c.Examen2,0)) + SUM(IFNULL(c.Examen3,0))) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)) * 12,0)"

        Else
            ' Cas générique : "Période X" ou "Examen X"
            Dim colonne As String = ""
            ' This uses the same parsing as chargerClasseDeliberSQL_Tri: periods 1 to 9 and exams
            ' 1 to 3, with the prefix removed only in its exact case.
            If periode.StartsWith("Période", StringComparison.OrdinalIgnoreCase) Then
                Dim numero As Integer
                If Integer.TryParse(periode.Replace("Période", "").Trim(), numero) AndAlso numero >= 1 AndAlso numero <= 9 Then
                    colonne = "P" & numero
                End If
            ElseIf periode.StartsWith("Examen", StringComparison.OrdinalIgnoreCase) Then
                Dim numero As Integer
                If Integer.TryParse(periode.Replace("Examen", "").Trim(), numero) AndAlso numero >= 1 AndAlso numero <= 3 Then
                    colonne = "Examen" & numero
                End If
            End If

            If String.IsNullOrEmpty(colonne) Then
                MsgBox("La période/examen '" & periode & "' n'est pas valide.", vbCritical, "Erreur")
                Exit Sub
            End If

            ' A single period or exam ranks on its column's sum over the summed weight. Example:
            ' "Examen 3" sorts by SUM(Examen3)*100.0 / SUM(ponderation).
            ordreSQL = $"(SUM(IFNULL(c.{colonne},0)) * 100.0) / NULLIF(SUM(IFNULL(c.ponderation,0)),0)"
        End If

        ' The select list is identical to chargerClasseDeliberSQL_Primaire's, and ordreSQL only
        ' decides the ranking. Pupils with equal keys come back in an order SQLite leaves
        ' undefined.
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
            SUM(IFNULL(c.P5,0)) AS TotalP5,
            SUM(IFNULL(c.P6,0)) AS TotalP6,
            SUM(IFNULL(c.Examen3,0)) AS TotalEx3,
            SUM(IFNULL(c.ponderation,0)) AS SomPOnd
        FROM Cotation c
        INNER JOIN Eleve e ON c.IdEleve = e.IdEleve
        WHERE c.IdEcole = @IdEcole
          AND c.Idpromotion = @Idpromotion
          AND c.Annee_scolaire = @An_sc
          AND e.is_deleted = 0
        GROUP BY e.IdEleve
        ORDER BY {ordreSQL} DESC
    "

        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)

            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                While dr.Read()
                    ' Every division in the row depends on this positive-weight check.
                    Dim ponderation As Double = SafeToDouble(dr("SomPOnd"))
                    If ponderation > 0 Then
                        Dim totalP1 As Double = SafeToDouble(dr("TotalP1"))
                        Dim totalP2 As Double = SafeToDouble(dr("TotalP2"))
                        Dim totalEx1 As Double = SafeToDouble(dr("TotalEx1"))
                        Dim totalP3 As Double = SafeToDouble(dr("TotalP3"))
                        Dim totalP4 As Double = SafeToDouble(dr("TotalP4"))
                        Dim totalEx2 As Double = SafeToDouble(dr("TotalEx2"))

                        Dim totalP5 As Double = SafeToDouble(dr("TotalP5"))
                        Dim totalP6 As Double = SafeToDouble(dr("TotalP6"))
                        Dim totalEx3 As Double = SafeToDouble(dr("TotalEx3"))

                        ' The order must stay the identifier, the name, then P1, P2, Examen1, term
                        ' 1, P3, P4, Examen2, term 2, P5, P6, Examen3, term 3 and the year,
                        ' matching c1's columns.
                        c1.Rows.Add(
                        dr("IdEleve"),
                        dr("NomComplet"),
                        Math.Round(totalP1 * 100 / ponderation, 1),
                        Math.Round(totalP2 * 100 / ponderation, 1),
                        Math.Round((totalEx1 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP1 + totalP2 + totalEx1) * 100) / (ponderation * 4), 1),
                        Math.Round(totalP3 * 100 / ponderation, 1),
                        Math.Round(totalP4 * 100 / ponderation, 1),
                        Math.Round((totalEx2 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP3 + totalP4 + totalEx2) * 100) / (ponderation * 4), 1),
                        Math.Round((totalP5 * 100) / (ponderation), 1),
                        Math.Round((totalP6 * 100) / (ponderation), 1),
                        Math.Round((totalEx3 * 100) / (ponderation * 2), 1),
                        Math.Round(((totalP5 + totalP6 + totalEx3) * 100) / (ponderation * 4), 1),
                        Math.Round(((totalP1 + totalP2 + totalP3 + totalP4 + totalP5 + totalP6 + totalEx1 + totalEx2 + totalEx3) * 100) / (ponderation * 12), 1))
                    End If
                End While
            End Using
        End Using
    End Sub


End Module
