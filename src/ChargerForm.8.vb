' Builds the enrolment statistics shown on Form1. Each routine calls cc.Connect(), runs a
' parameterised SQLite query on CommandClass_.con and puts the counts into Form1's charts, its
' labels or a grid passed in. conteur_classe counts admitted pupils one row at a time. The
' Statistique routines read the per-promotion boy and girl counts stored in the M and F columns of
' Effectif, either one row per promotion or summed for a school, year and cycle. Several routines
' rebuild the same chart, so the last one called decides what Chart2 shows. conteur_classe needs a
' series named "Sexe" that StatistiqueElevePrincipal and StatistiqueTotauxGraphHist remove when
' they clear Chart2's series.
Imports System.Data.SQLite

Partial Module ChargerForm

    ''' <summary>
    ''' Counts the non-deleted admissions of one school and school year by the pupil's Sexe. It
    ''' writes the boy, girl and total counts into the three labels passed in, then redraws Chart2's
    ''' "Sexe" series as three bars: total, boys, girls.
    ''' </summary>
    Sub conteur_classe(ecole As String, annee_scolaire As String, Lab_garcon As Label, lab_fille As Label, lab_effectif As Label)
        Dim nbGarcons As Integer = 0
        Dim nbFilles As Integer = 0
        ' cc.Connect() is called before the command is built because the command runs on
        ' CommandClass_.con.
        cc.Connect()
        ' Admission and Eleve are joined in the WHERE clause, so an admission whose IdEleve has no
        ' matching Eleve row is not counted.
        Dim query As String = "Select e.Sexe From Admission a, Eleve e where a.Annee_scolaire=@An_sc AND a.IdEcole=@IdEcole AND e.IdEleve=a.IdEleve AND a.is_deleted=0"
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@IdEcole", ecole)
            End With
            Using reader As SQLiteDataReader = cmd.ExecuteReader
                ' Reset to 0 before reading, so a school with no admissions, or with no M or F
                ' pupils, still shows 0 and the Integer.Parse calls below get a number.
                Lab_garcon.Text = 0
                lab_fille.Text = 0
                lab_effectif.Text = 0
                While reader.Read
                    ' Only the exact values "M" and "F" are counted; any other Sexe value is read
                    ' but adds to neither counter, and so it is left out of the total too.
                    If reader("Sexe") = "M" Then
                        nbGarcons += 1
                        Lab_garcon.Text = nbGarcons.ToString()
                    End If
                    If reader("Sexe") = "F" Then
                        nbFilles += 1
                        lab_fille.Text = nbFilles.ToString()
                    End If
                End While
            End Using
        End Using
        ' Series("Sexe") must already exist on Chart2. Clear followed by the three Add calls in
        ' this order is what makes Points(0), Points(1) and Points(2) the total, boys and girls.
        Form1.Chart2.Series("Sexe").Points.Clear()
        ' The total is rebuilt from the label texts rather than the counters; they match because
        ' each label is rewritten every time its counter grows. For example, 12 boys and 15 girls
        ' give 27.
        lab_effectif.Text = Integer.Parse(Lab_garcon.Text) + Integer.Parse(lab_fille.Text)
        ' Points(0) takes the total, so with the example above the bars read 27, 12 and 15 from
        ' left to right.
        Form1.Chart2.Series("Sexe").Points.Add(CDbl(lab_effectif.Text))
        Form1.Chart2.Series("Sexe").Points(0).Color = Color.SandyBrown
        Form1.Chart2.Series("Sexe").Points(0).AxisLabel = "Effectif"
        Form1.Chart2.Series("Sexe").Points(0).LegendText = "Effectif"
        Form1.Chart2.Series("Sexe").Points(0).Label = CStr(CDbl(lab_effectif.Text))
        Form1.Chart2.Series("Sexe").Points.Add(nbGarcons)
        Form1.Chart2.Series("Sexe").Points(1).Color = Color.Orchid
        Form1.Chart2.Series("Sexe").Points(1).AxisLabel = "Garçcons"
        Form1.Chart2.Series("Sexe").Points(1).LegendText = "Garçons"
        Form1.Chart2.Series("Sexe").Points(1).Label = CStr(CDbl(nbGarcons))
        Form1.Chart2.Series("Sexe").Points.Add(nbFilles)
        Form1.Chart2.Series("Sexe").Points(2).Color = Color.Red
        Form1.Chart2.Series("Sexe").Points(2).AxisLabel = "Filles"
        Form1.Chart2.Series("Sexe").Points(2).LegendText = "Filles"
        Form1.Chart2.Series("Sexe").Points(2).Label = CStr(CDbl(nbFilles))
    End Sub

    ''' <summary>
    ''' Draws one group of markers per promotion on Chart2 for the given school, year and cycle:
    ''' boys, girls and their sum (Fréquence), in ascending order of Sigle.
    ''' </summary>
    Sub StatistiqueElevePrincipal(ecole As String, annee_scolaire As String, Cycle As String)
        cc.Connect()

        ' Returns one row per Effectif record. If a promotion has several non-deleted Effectif
        ' rows for the same year, school and cycle, its Sigle appears once per row.
        Dim query As String = "
        SELECT p.Sigle, e.M, e.F 
        FROM Promotion p
        INNER JOIN Effectif e ON p.Idpromotion = e.Idpromotion
        WHERE e.Annee_scolaire = @An_sc 
        AND e.IdEcole = @IdEcole
        AND e.Cycle = @Cycle
        AND e.is_deleted = 0 ORDER BY p.Sigle ASC
    "

        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Cycle", Cycle)

            Dim dtt As New DataTable()
            Dim dataAdapter As New SQLiteDataAdapter(cmd)
            dataAdapter.Fill(dtt)

            ' Only the series are cleared; ChartAreas(0) and Legends(0) are reused, so Chart2 must
            ' already have at least one chart area and one legend.
            With Form1.Chart2
                .Series.Clear()
                ' An interval of 1 puts a label under every promotion, and the -45 angle keeps
                ' longer Sigle values from overlapping.
                .ChartAreas(0).AxisX.Interval = 1
                .ChartAreas(0).AxisX.LabelStyle.Angle = -45

                .Series.Add("Garçons")
                ' The boys and girls line series get a transparent line colour, so only their
                ' square and circle markers show, while Fréquence keeps a red line joining the
                ' totals.
                .Series("Garçons").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Garçons").Color = Color.Transparent
                .Series("Garçons").MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
                .Series("Garçons").MarkerSize = 12
                .Series("Garçons").MarkerColor = Color.DeepSkyBlue
                .Series("Garçons").IsValueShownAsLabel = True

                .Series.Add("Filles")
                .Series("Filles").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Filles").Color = Color.Transparent
                .Series("Filles").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                .Series("Filles").MarkerSize = 12
                .Series("Filles").MarkerColor = Color.Pink
                .Series("Filles").IsValueShownAsLabel = True

                .Series.Add("Fréquence")
                .Series("Fréquence").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Fréquence").BorderWidth = 2
                .Series("Fréquence").Color = Color.Red
                .Series("Fréquence").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                .Series("Fréquence").MarkerSize = 8
                .Series("Fréquence").MarkerColor = Color.Red
                .Series("Fréquence").IsValueShownAsLabel = True

                ' Each row adds one point to each of the three series with the same Sigle as X
                ' value, so the three series stay aligned by promotion.
                For Each row As DataRow In dtt.Rows
                    Dim sigle As String = row("Sigle").ToString()
                    ' Convert.ToInt32 throws on a NULL M or F, and nothing in this routine catches
                    ' the exception.
                    Dim garcons As Integer = Convert.ToInt32(row("M"))
                    Dim filles As Integer = Convert.ToInt32(row("F"))
                    ' Example: a promotion with M = 10 and F = 14 gets points 10, 14 and 24.
                    Dim frequence As Integer = garcons + filles

                    .Series("Garçons").Points.AddXY(sigle, garcons)
                    .Series("Filles").Points.AddXY(sigle, filles)
                    .Series("Fréquence").Points.AddXY(sigle, frequence)
                Next

                .Legends(0).Enabled = True
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Draws a pie on Chart4 that splits the summed boys and girls of all promotions of the school,
    ''' year and cycle, with the grand total in the title.
    ''' </summary>
    Sub StatistiqueTotauxGraph(ecole As String, annee_scolaire As String)
        cc.Connect()

        ' Without GROUP BY this aggregate returns exactly one row even when nothing matches; in
        ' that case both SUMs are NULL.
        Dim query As String = "
        SELECT 
            SUM(e.M) AS TotalGarcons, 
            SUM(e.F) AS TotalFilles
        FROM Effectif e
        INNER JOIN Promotion p ON p.Idpromotion = e.Idpromotion
        WHERE e.Annee_scolaire = @An_sc
        AND e.IdEcole = @IdEcole
        AND e.Cycle = @Cycle
        AND e.is_deleted = 0
    "

        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            ' The @Cycle value comes from Form1.Lab_Cycle.Text, not from an argument, so that
            ' label must hold the wanted cycle when this runs.
            cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    ' A NULL sum, which comes from no matching rows, becomes 0; with no rows the
                    ' pie gets two zero slices and the title reads Total : 0.
                    Dim totalGarcons As Integer = If(IsDBNull(reader("TotalGarcons")), 0, Convert.ToInt32(reader("TotalGarcons")))
                    Dim totalFilles As Integer = If(IsDBNull(reader("TotalFilles")), 0, Convert.ToInt32(reader("TotalFilles")))
                    Dim total As Integer = totalGarcons + totalFilles

                    With Form1.Chart4
                        .Series.Clear()
                        ' The chart area is removed and recreated on every call, so axis or style
                        ' settings made elsewhere on Chart4 do not survive this routine.
                        .ChartAreas.Clear()
                        .ChartAreas.Add(New DataVisualization.Charting.ChartArea("ChartArea1"))

                        .Series.Add("Répartition")
                        .Series("Répartition").ChartType = DataVisualization.Charting.SeriesChartType.Pie

                        .Series("Répartition").Points.AddXY("Garçons", totalGarcons)
                        .Series("Répartition").Points.AddXY("Filles", totalFilles)
                        .Series("Répartition").IsValueShownAsLabel = True

                        ' A legend is created only when the chart has none, so repeated calls
                        ' reuse the first legend instead of stacking new ones.
                        If .Legends.Count = 0 Then .Legends.Add(New DataVisualization.Charting.Legend("Legend1"))
                        .Legends(0).Enabled = True

                        .Legends(0).Docking = DataVisualization.Charting.Docking.Bottom


                        .Titles.Clear()
                        ' Example: 40 boys and 35 girls give slices of 40 and 35 and a title total
                        ' of 75.
                        .Titles.Add("Répartition Garçons / Filles (Total : " & total & ")")
                    End With
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Draws the same per-promotion figures as StatistiqueElevePrincipal, but as clustered columns
    ''' on Chart1, ordered by Sigle descending, with the cycle read from Form1.Lab_Cycle.Text.
    ''' </summary>
    Sub StatistiqueEleve(ecole As String, annee_scolaire As String)
        cc.Connect()
        Dim query As String = "
        SELECT p.Sigle, e.M, e.F 
        FROM Promotion p
        INNER JOIN Effectif e ON p.Idpromotion = e.Idpromotion
        WHERE e.Annee_scolaire = @An_sc 
        AND e.IdEcole = @IdEcole 
        AND e.Cycle = @Cycle
        AND e.is_deleted = 0 ORDER BY p.Sigle DESC
    "

        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)

            Dim dtt As New DataTable()
            Dim dataAdapter As New SQLiteDataAdapter(cmd)
            dataAdapter.Fill(dtt)

            ' As above, only the series are cleared, so Chart1 must already have a chart area and
            ' a legend; 3D is switched off and every promotion gets its own axis label.
            With Form1.Chart1
                .Series.Clear()
                .ChartAreas(0).AxisX.Interval = 1
                .ChartAreas(0).Area3DStyle.Enable3D = False

                .Series.Add("Garçons")
                .Series("Garçons").ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Garçons").Color = Color.DeepSkyBlue
                .Series("Garçons").IsValueShownAsLabel = True

                .Series.Add("Filles")
                .Series("Filles").ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Filles").Color = Color.Pink
                .Series("Filles").IsValueShownAsLabel = True

                .Series.Add("Fréquence")
                .Series("Fréquence").ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Fréquence").Color = Color.LightGreen
                .Series("Fréquence").IsValueShownAsLabel = True

                For Each row As DataRow In dtt.Rows
                    Dim sigle As String = row("Sigle").ToString()
                    ' A NULL M or F makes Convert.ToInt32 throw here as well.
                    Dim garcons As Integer = Convert.ToInt32(row("M"))
                    Dim filles As Integer = Convert.ToInt32(row("F"))
                    Dim frequence As Integer = garcons + filles

                    ' The three series share each Sigle as X value, so they are drawn side by side
                    ' as one cluster per promotion.
                    .Series("Garçons").Points.AddXY(sigle, garcons)
                    .Series("Filles").Points.AddXY(sigle, filles)
                    .Series("Fréquence").Points.AddXY(sigle, frequence)
                Next

                .Legends(0).Enabled = True
            End With
        End Using
    End Sub


    ''' <summary>
    ''' Replaces Chart2's content with three columns for the school-wide totals of the year and
    ''' cycle: boys, girls and their sum.
    ''' </summary>
    Sub StatistiqueTotauxGraphHist(ecole As String, annee_scolaire As String)
        cc.Connect()
        Dim query As String = "
        SELECT 
            SUM(e.M) AS TotalGarcons, 
            SUM(e.F) AS TotalFilles
        FROM Effectif e
        INNER JOIN Promotion p ON p.Idpromotion = e.IdPromotion
        WHERE e.Annee_scolaire = @An_sc
        AND e.IdEcole = @IdEcole
        AND e.Cycle = @Cycle
        AND e.is_deleted = 0
    "
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    Dim totalGarcons As Integer = If(IsDBNull(reader("TotalGarcons")), 0, Convert.ToInt32(reader("TotalGarcons")))
                    Dim totalFilles As Integer = If(IsDBNull(reader("TotalFilles")), 0, Convert.ToInt32(reader("TotalFilles")))
                    Dim total As Integer = totalGarcons + totalFilles

                    ' Clearing the series removes the "Sexe" series that conteur_classe relies on.
                    ' The chart area is also recreated, so earlier axis settings such as the -45
                    ' label angle are dropped.
                    With Form1.Chart2
                        .Series.Clear()
                        .ChartAreas.Clear()
                        .ChartAreas.Add(New DataVisualization.Charting.ChartArea("ChartArea1"))

                        .Series.Add("Garçons")
                        .Series("Garçons").ChartType = DataVisualization.Charting.SeriesChartType.Column
                        .Series("Garçons").Color = Color.DeepSkyBlue
                        .Series("Garçons").IsValueShownAsLabel = True
                        ' Every series gets a single point at the same X value "Effectif", so the
                        ' three columns appear as one group with one legend entry each.
                        .Series("Garçons").Points.AddXY("Effectif", totalGarcons)

                        .Series.Add("Filles")
                        .Series("Filles").ChartType = DataVisualization.Charting.SeriesChartType.Column
                        .Series("Filles").Color = Color.Pink
                        .Series("Filles").IsValueShownAsLabel = True
                        .Series("Filles").Points.AddXY("Effectif", totalFilles)

                        .Series.Add("Total")
                        .Series("Total").ChartType = DataVisualization.Charting.SeriesChartType.Column
                        .Series("Total").Color = Color.LightGreen
                        .Series("Total").IsValueShownAsLabel = True
                        .Series("Total").Points.AddXY("Effectif", total)

                        If .Legends.Count = 0 Then .Legends.Add(New DataVisualization.Charting.Legend("Legend1"))
                        .Legends(0).Enabled = True

                        .Titles.Clear()
                        ' The title shows annee_scolaire as passed in, while the figures also
                        ' depend on the cycle read from Form1.Lab_Cycle.Text.
                        .Titles.Add("Totaux de l'école pour l'année " & annee_scolaire)
                    End With
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes the summed boys, girls and overall count for the school, year and cycle into two sets
    ''' of labels on Form1, without drawing anything.
    ''' </summary>
    Sub StatistiqueTotaux(ecole As String, annee_scolaire As String)
        cc.Connect()
        ' TotalGeneral is summed in SQL from M + F per row. A row with NULL in one of the two
        ' columns still adds to the other column's total but adds nothing to TotalGeneral, since M
        ' + F is NULL there.
        Dim query As String = "
        SELECT 
            SUM(e.M) AS TotalGarcons, 
            SUM(e.F) AS TotalFilles,
            SUM(e.M + e.F) AS TotalGeneral
        FROM Effectif e
        INNER JOIN Promotion p ON p.Idpromotion = e.Idpromotion
        WHERE e.Annee_scolaire = @An_sc
        AND e.IdEcole = @IdEcole
        AND e.Cycle = @Cycle
        AND e.is_deleted = 0
    "
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    Dim totalGarcons As Integer = If(IsDBNull(reader("TotalGarcons")), 0, Convert.ToInt32(reader("TotalGarcons")))
                    Dim totalFilles As Integer = If(IsDBNull(reader("TotalFilles")), 0, Convert.ToInt32(reader("TotalFilles")))
                    ' Each NULL sum, as when no row matches, is shown as 0.
                    Dim total As Integer = If(IsDBNull(reader("TotalGeneral")), 0, Convert.ToInt32(reader("TotalGeneral")))

                    ' Assigning an Integer to Text relies on Visual Basic's implicit conversion to
                    ' String.
                    Form1.lblTotalGarcons.Text = totalGarcons
                    Form1.lblTotalFilles.Text = totalFilles
                    Form1.lblTotalGeneral.Text = total

                    ' The same three figures are copied into the second set of labels, so both
                    ' sets show identical values after the call.
                    Form1.Lab_garcon.Text = totalGarcons
                    Form1.lab_fille.Text = totalFilles
                    Form1.lab_effectif.Text = total
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Draws the same totals chart as StatistiqueTotauxGraphHist, but on Chart3, with transparent
    ''' backgrounds and white text so the columns sit directly on whatever is behind the control.
    ''' </summary>
    Sub StatistiqueTotauxGraphHistTransparent(ecole As String, annee_scolaire As String)
        cc.Connect()
        Dim query As String = "
        SELECT 
            SUM(e.M) AS TotalGarcons, 
            SUM(e.F) AS TotalFilles
        FROM Effectif e
        INNER JOIN Promotion p ON p.Idpromotion = e.IdPromotion
        WHERE e.Annee_scolaire = @An_sc
        AND e.IdEcole = @IdEcole
        AND e.Cycle = @Cycle
        AND e.is_deleted = 0
    "

        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    Dim totalGarcons As Integer = If(IsDBNull(reader("TotalGarcons")), 0, Convert.ToInt32(reader("TotalGarcons")))
                    Dim totalFilles As Integer = If(IsDBNull(reader("TotalFilles")), 0, Convert.ToInt32(reader("TotalFilles")))
                    Dim total As Integer = totalGarcons + totalFilles

                    ' Series and chart areas are cleared and a new area is built, so all the
                    ' styling below is applied again on every call.
                    With Form1.Chart3
                        .Series.Clear()
                        .ChartAreas.Clear()

                        Dim chartArea As New DataVisualization.Charting.ChartArea("ChartArea1")
                        .ChartAreas.Add(chartArea)

                        ' Style transparent pour la zone du graphique
                        chartArea.BackColor = Color.Transparent
                        ' The chart area, the control itself and its border are all made
                        ' transparent, so each of them lets the background through.
                        .BackColor = Color.Transparent
                        .BorderlineColor = Color.Transparent

                        ' Couleurs des axes
                        chartArea.AxisX.LabelStyle.ForeColor = Color.White
                        chartArea.AxisY.LabelStyle.ForeColor = Color.White
                        chartArea.AxisX.LineColor = Color.White
                        chartArea.AxisY.LineColor = Color.White
                        chartArea.AxisX.MajorGrid.LineColor = Color.Gray
                        chartArea.AxisY.MajorGrid.LineColor = Color.Gray
                        chartArea.AxisX.TitleForeColor = Color.White
                        chartArea.AxisY.TitleForeColor = Color.White

                        .Series.Add("Garçons")
                        .Series("Garçons").ChartType = DataVisualization.Charting.SeriesChartType.Column
                        .Series("Garçons").Color = Color.DeepSkyBlue
                        .Series("Garçons").IsValueShownAsLabel = True
                        .Series("Garçons").LabelForeColor = Color.White
                        .Series("Garçons").Font = New Font("Arial", 12, FontStyle.Bold)
                        .Series("Garçons").Points.AddXY("Effectif", totalGarcons)

                        .Series.Add("Filles")
                        .Series("Filles").ChartType = DataVisualization.Charting.SeriesChartType.Column
                        .Series("Filles").Color = Color.Pink
                        .Series("Filles").IsValueShownAsLabel = True
                        .Series("Filles").LabelForeColor = Color.White
                        .Series("Filles").Font = New Font("Arial", 12, FontStyle.Bold)
                        .Series("Filles").Points.AddXY("Effectif", totalFilles)

                        .Series.Add("Total")
                        .Series("Total").ChartType = DataVisualization.Charting.SeriesChartType.Column
                        .Series("Total").Color = Color.LightGreen
                        .Series("Total").IsValueShownAsLabel = True
                        .Series("Total").LabelForeColor = Color.White
                        .Series("Total").Font = New Font("Arial", 12, FontStyle.Bold)
                        .Series("Total").Points.AddXY("Effectif", total)

                        If .Legends.Count = 0 Then .Legends.Add(New DataVisualization.Charting.Legend("Legend1"))
                        ' Legend text is made white to match the axis labels; an existing legend
                        ' is reused rather than replaced.
                        .Legends(0).ForeColor = Color.White
                        .Legends(0).Enabled = True

                        .Titles.Clear()
                        ' The title is built as an object rather than passed to Titles.Add as
                        ' text, so its colour and font can be set before it is added.
                        Dim title As New DataVisualization.Charting.Title("Totaux de l'école pour l'année " & annee_scolaire)
                        title.ForeColor = Color.White
                        title.Font = New Font("Arial", 14, FontStyle.Bold)
                        .Titles.Add(title)
                    End With
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills the given grid with the non-deleted users of one school and cycle, one row per user.
    ''' </summary>
    Sub afficher_User(Idecole As String, Cycle As String, dt As DataGridView)
        cc.Connect()
        Try
            ' Rows are cleared before the query runs, so if it fails the grid stays empty or holds
            ' only the rows read before the error.
            dt.Rows.Clear()
            Using sc_cmmnd As New SQLiteCommand("SELECT * FROM Utilisateur  where IdEcole =@IdEcole  AND Cycle=@Cycle AND is_deleted=0", CommandClass_.con)
                With sc_cmmnd.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", Idecole)
                    .AddWithValue("@Cycle", Cycle)
                End With
                Using sc_reader As SQLiteDataReader = sc_cmmnd.ExecuteReader
                    While sc_reader.Read
                        ' Rows.Add with values fills cells by position. The grid must already
                        ' define at least five columns, in the order idutilisateur, prenom, Nom,
                        ' profil, Date_.
                        dt.Rows.Add(sc_reader("idutilisateur"), sc_reader("prenom"), sc_reader("Nom"), sc_reader("profil"), sc_reader("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' Any error, including a column name missing from the reader, is shown in a message
            ' box, and the routine then returns normally.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid with every non-deleted entry of the Users table, most recently updated first,
    ''' with no school or cycle filter.
    ''' </summary>
    Sub afficher_User_beltarix(dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sc_cmmnd As New SQLiteCommand("SELECT * FROM Users  where  is_deleted=0 ORDER BY updated_at DESC", CommandClass_.con)
                Using sc_reader As SQLiteDataReader = sc_cmmnd.ExecuteReader
                    While sc_reader.Read
                        ' Uses the same five-column layout as afficher_User, with IdUser in the
                        ' first column.
                        dt.Rows.Add(sc_reader("IdUser"), sc_reader("prenom"), sc_reader("Nom"), sc_reader("profil"), sc_reader("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

End Module
