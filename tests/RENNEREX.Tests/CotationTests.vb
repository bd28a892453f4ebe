''' <summary>
''' Classes and their courses, marks, conduct marks, deliberation of one pupil
''' and of a class (secondary and primary), and the rankings saved to Proclamation.
''' The school "Lycée E" (EC0E01) and every id used here start with E.
''' </summary>
Public Class CotationTests
    ''' <summary>
    ''' Logs in this class's school user for the cycle, through the school choice and the login
    ''' form.
    ''' </summary>
    Private Shared Sub Connexion(Optional cycle As String = "Sécondaire")
        ' Every row these tests write carries school EC0E01 and user US0E01. The session's cycle
        ' defaults to secondary unless a test passes "Primaire".
        OuvrirSession(cycle, "EC0E01", "Lycée E", "US0E01", "dir_e")
    End Sub

    ''' <summary>A class of the school, its pupils admitted this year, and the program's lists reloaded.</summary>
    Private Shared Sub Classe(id As String, sigle As String, cycle As String, ParamArray eleves()() As String)
        ' INSERT OR REPLACE lets a test rerun over its own rows without key conflicts. @p1 fills
        ' both Denommination and Sigle, so the class's name equals its sigle.
        Sql("INSERT OR REPLACE INTO promotion (idpromotion, Denommination, Sigle, Date_, IdEcole, Section, Option_, Cycle, updated_at, is_deleted) VALUES (@p0, @p1, @p1, '2025-01-01', 'EC0E01', '', '', @p2, datetime('now'), 0)", id, sigle, cycle)
        For Each el In eleves
            ' Each pupil array is id, Nom, Postnom, Prenom in that order. Sex is always F, and the
            ' year is the shared current Annee.
            Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Postnom, Prenom, Sexe, IdEcole, Annee_scolaire, updated_at, is_deleted) VALUES (@p0, @p1, @p2, @p3, 'F', 'EC0E01', @p4, datetime('now'), 0)", el(0), el(1), el(2), el(3), Annee)
            ' The admission id is "AD" plus the pupil id, so calling this again replaces the same
            ' admission instead of adding another.
            Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, Cycle, updated_at, is_deleted) VALUES (@p0, @p1, @p2, 'EC0E01', '2025-01-01', @p3, @p4, datetime('now'), 0)", "AD" & el(0), el(0), id, Annee, cycle)
        Next
        ' The reload runs on the window thread. Waiting until the sigle shows in the cotation
        ' class list keeps later selections from running before the reload has finished.
        Sur(Sub() F.chargement())
        Attendre(Function() F.coPromotionCotation.Items.Contains(sigle))
    End Sub

    Private Shared Sub Cours(classe As String, cours As String, ponderation As Double)
        ' The course id joins the class id and the course name, for example "E-M1" and "E-Maths"
        ' give "E-M1E-Maths". The same course name in two classes therefore gives two distinct
        ' rows.
        Sql("INSERT OR REPLACE INTO cours (idcours, Cours, Categorie, Idpromotion, Ponderation, IdEcole, IdUtilisateur, updated_at, is_deleted) VALUES (@p0, @p1, '', @p2, @p3, 'EC0E01', 'US0E01', datetime('now'), 0)", classe & cours, cours, classe, ponderation)
    End Sub

    ''' <summary>One pupil's marks in one course: P1, P2, Examen1, P3, P4, Examen2, then P5, P6, Examen3.</summary>
    Private Shared Sub Cotes(classe As String, eleve As String, cours As String, ponderation As Double, ParamArray n() As Double)
        ' The marks are padded with zeros to exactly nine values. For example, 14, 16, 30 becomes
        ' 14, 16, 30, 0, 0, 0, 0, 0, 0, so periods not given are stored as 0 rather than NULL.
        ' More than nine marks would give Enumerable.Repeat a negative count, which throws.
        Dim v = n.Concat(Enumerable.Repeat(0.0, 9 - n.Length)).Cast(Of Object).ToArray()
        ' The parameters come to fifteen: five fixed values as @p0 to @p4, the nine marks as @p5
        ' to @p13, and the year as @p14. The row id is the pupil id followed by the course name.
        Sql("INSERT OR REPLACE INTO cotation (idcotation, IdEleve, Cours, Idpromotion, Ponderation, P1, P2, Examen1, P3, P4, Examen2, P5, P6, Examen3, IdEcole, Annee_scolaire, updated_at, is_deleted) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, 'EC0E01', @p14, datetime('now'), 0)",
            {eleve & cours, eleve, cours, classe, ponderation}.Concat(v).Concat({Annee}).ToArray())
    End Sub

    Private Shared Function Valeur(requete As String, ParamArray p() As Object) As String
        Dim t = Sql(requete, p)
        ' Only the first column of the first row is read. Nothing comes back only when the query
        ' finds no row, which is what the Assert.Null checks below rely on.
        Return If(t.Rows.Count = 0, Nothing, Convert.ToString(t.Rows(0)(0)))
    End Function

    ''' <summary>The shown values of a grid row; run it on the window's thread (Sur).</summary>
    Private Shared Function Cellules(g As DataGridView, ligne As Integer) As String()
        ' Convert.ToString turns an empty cell into an empty string, which is the form the
        ' expected arrays use for unfilled columns.
        Return g.Rows(ligne).Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value)).ToArray()
    End Function

    ''' <summary>Enters one mark (and conduct) per pupil for a course and a period on the Cotation tab.</summary>
    Private Shared Sub Coter(sigle As String, cours As String, periode As String, cotes As Dictionary(Of String, String))
        ' Every step runs in one call on the window thread, so the selections, the grid edits and
        ' the save click happen in this order.
        Sur(Sub()
                Montrer(F.TabPage12)
                ' The grid rows edited below are the ones present after these three selections.
                F.coPromotionCotation.SelectedItem = sigle
                F.coCours_cot.SelectedItem = cours
                F.coperiode_cotation.SelectedItem = periode
                For Each r As DataGridViewRow In F.dtgv_cotation.Rows
                    ' The new-row placeholder has no pupil id in its first cell, so it would break
                    ' the dictionary lookup.
                    If r.IsNewRow Then Continue For
                    ' Column 0 holds the pupil id, which is the dictionary key. A pupil of the
                    ' class missing from the dictionary throws KeyNotFoundException, so every
                    ' pupil must be listed.
                    r.Cells(2).Value = cotes(r.Cells(0).Value.ToString())
                    ' Column 3 always receives 8 as the conduct value.
                    r.Cells(3).Value = "8"
                Next
                F.Guna2GradientButton3.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub Une_classe_recoit_ses_cours_et_ponderations_et_en_perd_un()
        Connexion()
        ' These two global courses are the ones the course list box offers for the new class.
        Sql("INSERT OR REPLACE INTO cours_global (idcours, Cours, updated_at, is_deleted) VALUES ('E-G1', 'E-Géographie', datetime('now'), 0), ('E-G2', 'E-Histoire', datetime('now'), 0)")
        Sur(Sub()
                Montrer(F.TabPage18)
                F.Guna2ImageButton13.PerformClick()
                F.txtDenom_prom.Text = "E Cinquième Latin"
                F.txtSigle_prom.Text = "E-5L"
                F.btnValiderpromotion.PerformClick()
            End Sub)
        ' No cycle is typed on the form, yet the row must carry the session's secondary cycle.
        Dim id = Valeur("SELECT idpromotion FROM promotion WHERE Sigle = 'E-5L' AND IdEcole = 'EC0E01' AND Cycle = 'Sécondaire'")
        Assert.NotNull(id)
        ' The class must be in the class list and the global courses in ListBox1 before any course
        ' can be added.
        Attendre(Function() F.coclassparam.Items.Contains("E-5L") AndAlso F.ListBox1.Items.Contains("E-Histoire"))
        ' Each pair is a course name and its weight.
        For Each c In {({"E-Géographie", "20"}), ({"E-Histoire", "10"})}
            Sur(Sub()
                    Montrer(F.TabPage19)
                    F.coclassparam.SelectedItem = "E-5L"
                    F.ListBox1.SelectedItem = c(0)
                    F.txtponderationCours_param.Text = c(1)
                    F.btnAjoutercours.PerformClick()
                End Sub)
            ' After each add, the class combo is cleared back to no selection and still lists
            ' E-5L. That pair of conditions marks the end of the save, and the next pass then
            ' selects the class again.
            Attendre(Function() F.coclassparam.SelectedIndex = -1 AndAlso F.coclassparam.Items.Contains("E-5L"))
        Next
        ' Valeur returns text, so the stored weight compares as "20".
        Assert.Equal("20", Valeur("SELECT Ponderation FROM cours WHERE Idpromotion = @p0 AND Cours = 'E-Géographie' AND is_deleted = 0", id))
        ' ListBox2 holds the class's own courses, so selecting one there and clicking removes it
        ' from the class.
        Sur(Sub()
                F.coclassparam.SelectedItem = "E-5L"
                F.ListBox2.SelectedItem = "E-Géographie"
                F.Guna2GradientButton8.PerformClick()
            End Sub)
        Assert.Equal({"E-Histoire"}, Sur(Function() F.ListBox2.Items.Cast(Of String).ToArray()))
    End Sub

    <Fact>
    Public Sub Les_cotes_saisies_par_periode_se_voient_dans_le_suivi()
        Connexion()
        Classe("E-M1", "E-M1", "Sécondaire", {"E-M11", "Amani", "Baraka", "Chris"}, {"E-M12", "Bisimwa", "Kahindo", "Dora"})
        Cours("E-M1", "E-Maths", 20)
        ' The Période 1 save has to come first, because the program refuses a later period until
        ' Période 1 is stored (see the test on periods below).
        Coter("E-M1", "E-Maths", "Période 1", New Dictionary(Of String, String) From {{"E-M11", "15"}, {"E-M12", "12"}})
        Coter("E-M1", "E-Maths", "Examen 1", New Dictionary(Of String, String) From {{"E-M11", "31"}, {"E-M12", "24"}})
        ' Only the message from the last save, the Examen 1 one, is checked here.
        Assert.Equal("Réussite: Cotation effectuée", DernierMessage())
        Sur(Sub()
                Montrer(F.TabPage13)
                F.copromotion_cote.SelectedItem = "E-M1"
                F.cocours_suivi_cote.SelectedItem = "E-Maths"
                F.Guna2GradientButton6.PerformClick()
            End Sub)
        ' id, name, P1, P2, P3, Examen1, ...
        Dim l = Sur(Function() Cellules(F.dtgv_cote, 0))
        ' Only P1 and Examen1 were entered through the form, so P2 and P3 show empty, not 0. Note
        ' that the tracking grid puts P3 before Examen1, unlike the order of the cotation table.
        Assert.Equal({"E-M11", "Amani Baraka Chris", "15", "", "", "31"}, l.Take(6).ToArray())
    End Sub

    <Fact>
    Public Sub Les_conduites_se_cotent_dans_l_onglet_discipline()
        Connexion()
        Classe("E-D1", "E-D1", "Sécondaire", {"E-D11", "Furaha", "Masika", "Grace"})
        ' Old messages are cleared, so DernierMessage can only return this save's message.
        ViderMessages()
        Sur(Sub()
                Montrer(F.T_Discipline)
                F.CoPromotion_Disc.SelectedItem = "E-D1"
                F.coperiode_Disc.SelectedItem = "Période 1"
                ' Row 0 is the class's single pupil, and column 2 receives the Période 1 conduct.
                F.dtgv__disc.Rows(0).Cells(2).Value = "7"
                F.Guna2GradientButton25.PerformClick()
            End Sub)
        Assert.Equal("Réussite: Cotation effectuée avec succès", DernierMessage())
        ' The conduct mark is stored in the conduite table, not in cotation.
        Assert.Equal("7", Valeur("SELECT P1 FROM conduite WHERE IdEleve = 'E-D11' AND Idpromotion = 'E-D1'"))
    End Sub

    ''' <summary>
    ''' Maths /20 and Français /10 (weights 30): P1 14+6 = 20/30 = 66.7 %, P2 16+7 = 23/30 = 76.7 %,
    ''' exam 30+12 = 42/60 = 70 %, 1st semester 85/120 = 70.8 %, year 85/240 = 35.4 %.
    ''' </summary>
    <Fact>
    Public Sub Un_eleve_trouve_par_son_nom_est_delibere()
        Connexion()
        Classe("E-P1", "E-P1", "Sécondaire", {"E-P11", "Mbala", "Kéré", "Éric"})
        Cours("E-P1", "E-Maths", 20) : Cours("E-P1", "E-Français", 10)
        ' Only P1, P2 and Examen1 are given, so the second-semester marks stay at 0.
        Cotes("E-P1", "E-P11", "E-Maths", 20, 14, 16, 30)
        Cotes("E-P1", "E-P11", "E-Français", 10, 6, 7, 12)
        ViderMessages()
        Sur(Sub()
                Montrer(F.T_Delib)
                F.copromotion_Delibe.SelectedItem = "E-P1"
            End Sub)
        ' Once the class is selected, the search box offers each pupil's full name in the order
        ' Nom, Postnom, Prenom.
        Assert.Contains("Mbala Kéré Éric", Sur(Function() F.txtRecher_El_delib.AutoCompleteCustomSource.Cast(Of String).ToList()))
        Sur(Sub()
                F.txtRecher_El_delib.Text = "Mbala Kéré Éric"
                F.Guna2GradientButton7.PerformClick()
            End Sub)
        ' Percentages appear with at most one decimal and no trailing zero: the exam's 42/60 = 0.7
        ' shows as "70". The four second-semester cells are empty, yet the year still divides by
        ' 240.
        Assert.Equal({"Pourcentage", "66.7", "76.7", "70", "70.8", "", "", "", "", "35.4"}, Sur(Function() Cellules(F.dtgv_pourcent_delib, 0)))
        Sur(Sub()
                ' Cell 2 of row 0 replaces the Maths P1 mark, 14, with 15.
                F.dtgv_delib.Rows(0).Cells(2).Value = 15
                F.Guna2GradientButton12.PerformClick()
            End Sub)
        Assert.Equal("Succès: Opération réussie !", DernierMessage())
        ' The check reads the cotation row, so the edit made in the deliberation grid is saved to
        ' the stored marks.
        Assert.Equal("15", Valeur("SELECT P1 FROM cotation WHERE IdEleve = 'E-P11' AND Cours = 'E-Maths'"))
    End Sub

    ''' <summary>
    ''' Weights 30. Kasongo: Maths 14 16 30 | 12 18 28, Français 6 7 12 | 9 8 16: semester 1 85/120 =
    ''' 70.8 %, semester 2 91/120 = 75.8 %, year 176/240 = 73.3 %. Lukusa: Maths 18 18 36 | 10 10 20,
    ''' Français 8 8 16 | 5 5 10: semester 1 104/120 = 86.7 %, semester 2 60/120 = 50 %, year 164/240 = 68.3 %.
    ''' </summary>
    <Fact>
    Public Sub Une_classe_secondaire_est_deliberee_et_classee()
        Connexion()
        Classe("E-S1", "E-S1", "Sécondaire", {"E-S11", "Kasongo", "Mwamba", "Paul"}, {"E-S12", "Lukusa", "Ngoy", "Marie"})
        ' Six marks fill both semesters. No cours rows are created, so the deliberation works from
        ' cotation rows alone.
        Cotes("E-S1", "E-S11", "E-Maths", 20, 14, 16, 30, 12, 18, 28)
        Cotes("E-S1", "E-S11", "E-Français", 10, 6, 7, 12, 9, 8, 16)
        Cotes("E-S1", "E-S12", "E-Maths", 20, 18, 18, 36, 10, 10, 20)
        Cotes("E-S1", "E-S12", "E-Français", 10, 8, 8, 16, 5, 5, 10)
        ' The second pupil keeps an empty middle name part, which is why the expected name below
        ' has a double space.
        Sql("UPDATE eleve SET Postnom = NULL WHERE IdEleve = 'E-S12'") ' no postnom stored
        ViderMessages()
        Sur(Sub()
                Montrer(F.T_Deliberation_Sec)
                ' With no period selected, the first click must stop at the warning and deliberate
                ' nothing.
                F.coperiode_procl.SelectedIndex = -1
                F.copromotion_procl.SelectedItem = "E-S1"
                F.btnDeliberer_Secondaire.PerformClick()
            End Sub)
        Assert.Equal("Avertissement: Veuillez Choisir une periode Pour deliberer", DernierMessage())
        Dim decision = Function(el As String) Valeur("SELECT Decision FROM deliberation WHERE IdEleve = @p0", el)
        Dim rang = Function(col As String, el As String) Valeur($"SELECT {col} FROM proclamation WHERE IdEleve = @p0", el)
        ' The periods are deliberated in this order because the second semester is refused until
        ' the first semester's ranking is saved (see the test on periods below).
        For Each periode In {"1er Semestre", "2è Semestre", "Moyenne annuelle"}
            Sur(Sub()
                    F.coperiode_procl.SelectedItem = periode
                    F.btnDeliberer_Secondaire.PerformClick()
                End Sub)
            Assert.Equal("Succès: Opération réussie !", DernierMessage())
            If periode = "2è Semestre" Then Assert.Equal("A achevé le 2è Semestre avec 75.8%", decision("E-S11"))
        Next
        ' The columns after the first semester check the second-semester sums. P3 is 12 + 9 =
        ' 21/30 = 70, P4 is 18 + 8 = 26/30 = 86.7, and the exam is 28 + 16 = 44/60 = 73.3.
        Assert.Equal({"E-S11", "Kasongo Mwamba Paul", "66.7", "76.7", "70", "70.8", "70", "86.7", "73.3", "75.8", "73.3"}, Sur(Function() Cellules(F.dtgv_procl, 0)))
        Assert.Equal("Lukusa  Marie", Sur(Function() Cellules(F.dtgv_procl, 1))(1))
        Assert.Equal("Réussite annuelle avec 68.3%", decision("E-S12"))
        ' Ranks are written as position/class size. E-S11 is 2nd in semester 1 (70.8 against
        ' 86.7), then 1st in semester 2 (75.8 against 50) and over the year (73.3 against 68.3).
        Assert.Equal({"2è/2", "1er/2", "1er/2"}, {rang("Semestre1", "E-S11"), rang("Semestre2", "E-S11"), rang("FinAnnee", "E-S11")})
        Assert.Equal({"1er/2", "2è/2", "2è/2"}, {rang("Semestre1", "E-S12"), rang("Semestre2", "E-S12"), rang("FinAnnee", "E-S12")})
    End Sub

    ''' <summary>
    ''' Weights 30. Zawadi: Calcul /10 8 7 16 | 6 9 14 | 5 5 10, Lecture /20 15 14 30 | 12 16 28 |
    ''' 10 12 24: trimesters 90/120 = 75 %, 85/120 = 70.8 %, 66/120 = 55 %, year 241/360 = 66.9 %.
    ''' Mapendo: trimesters 104/120 = 86.7 %, 59/120 = 49.2 %, 108/120 = 90 %, year 271/360 = 75.3 %.
    ''' </summary>
    <Fact>
    Public Sub Une_classe_primaire_est_deliberee_et_classee()
        ' The primary cycle has its own login, deliberation tab and trimester periods.
        Connexion("Primaire")
        Classe("E-R1", "E-R1", "Primaire", {"E-R11", "Zawadi", "Neema", "Eve"}, {"E-R12", "Mapendo", "Furaha", "Ali"})
        ' Nine marks fill three trimesters of P, P and exam.
        Cotes("E-R1", "E-R11", "E-Calcul", 10, 8, 7, 16, 6, 9, 14, 5, 5, 10)
        Cotes("E-R1", "E-R11", "E-Lecture", 20, 15, 14, 30, 12, 16, 28, 10, 12, 24)
        Cotes("E-R1", "E-R12", "E-Calcul", 10, 9, 9, 18, 4, 5, 10, 9, 9, 18)
        Cotes("E-R1", "E-R12", "E-Lecture", 20, 18, 16, 34, 10, 10, 20, 18, 18, 36)
        ViderMessages()
        ' No "3è Trimestre" pass runs, yet the third trimester's percentages and ranks are
        ' expected below, so the annual pass fills them.
        For Each periode In {"1er Trimestre", "2è Trimestre", "Moyenne annuelle"}
            Sur(Sub()
                    Montrer(F.T_Deliberation_Prim)
                    F.CoPromotion_Procl_Primaire.SelectedItem = "E-R1"
                    F.coperiode_procl_Primaire.SelectedItem = periode
                    F.btnDeliberer_Primaire.PerformClick()
                End Sub)
            Assert.Equal("Succès: Opération réussie !", DernierMessage())
        Next
        ' Row 0 is E-R12, not E-R11, so the rows do not follow id order. E-R12 has the higher
        ' annual percentage. Its P1 is 9 + 18 = 27/30 = 90, P2 is 9 + 16 = 25/30 = 83.3, and the
        ' first exam is 18 + 34 = 52/60 = 86.7.
        Assert.Equal({"E-R12", "Mapendo Furaha Ali", "90", "83.3", "86.7", "86.7", "46.7", "50", "50", "49.2", "90", "90", "90", "90", "75.3"}, Sur(Function() Cellules(F.dtgv_procl_primaire, 0)))
        Assert.Equal("Réussite annuelle avec 66.9%", Valeur("SELECT Decision FROM deliberation WHERE IdEleve = 'E-R11'"))
        ' The four rank columns of the pupil's proclamation row are read as text, in trimester
        ' order, with the year last.
        Dim rangs = Function(el As String) Sql("SELECT Trimestre1, Trimestre2, Trimestre3, FinAnnee FROM proclamation WHERE IdEleve = @p0", el).Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray()
        Assert.Equal({"2è/2", "1er/2", "2è/2", "2è/2"}, rangs("E-R11"))
        Assert.Equal({"1er/2", "2è/2", "1er/2", "1er/2"}, rangs("E-R12"))
    End Sub

    <Fact>
    Public Sub Les_ex_aequo_partagent_un_rang_et_le_suivant_est_saute()
        Connexion()
        Classe("E-X1", "E-X1", "Sécondaire", {"E-X11", "Amisi", "Bahati", "Ange"}, {"E-X12", "Byamungu", "Cito", "Bea"}, {"E-X13", "Chirimwami", "Dunia", "Cleo"})
        ' Only P1 is given. Two pupils tie at 8/10 and the third has 6/10.
        Cotes("E-X1", "E-X11", "E-Maths", 10, 8)
        Cotes("E-X1", "E-X12", "E-Maths", 10, 8)
        Cotes("E-X1", "E-X13", "E-Maths", 10, 6)
        Sur(Sub()
                Montrer(F.T_Deliberation_Sec)
                F.coperiode_procl.SelectedIndex = -1
                F.copromotion_procl.SelectedItem = "E-X1"
                F.coperiode_procl.SelectedItem = "Période 1"
                F.btnDeliberer_Secondaire.PerformClick()
            End Sub)
        ' Ordering by pupil id lines the ranks up with E-X11, E-X12 and E-X13. The P1 column of
        ' proclamation holds a rank, not a mark.
        Dim rangs = Sql("SELECT IdEleve, P1 FROM proclamation WHERE Idpromotion = 'E-X1' ORDER BY IdEleve").Rows.Cast(Of DataRow).Select(Function(r) r(1).ToString()).ToArray()
        ' The two tied pupils share 1st place, and the next pupil is 3rd, not 2nd.
        Assert.Equal({"1er/3", "1er/3", "3è/3"}, rangs)
    End Sub

    <Fact>
    Public Sub Ni_cote_ni_classement_d_une_periode_avant_la_premiere()
        Connexion()
        Classe("E-O1", "E-O1", "Sécondaire", {"E-O11", "Kavira", "Mumbere", "Jo"})
        Cours("E-O1", "E-Maths", 10)
        ViderMessages()
        ' Période 2 is entered while no Période 1 mark exists for the course.
        Coter("E-O1", "E-Maths", "Période 2", New Dictionary(Of String, String) From {{"E-O11", "7"}})
        Assert.Contains("Vous devez d'abord enregistrer la 'Période 1'", String.Join(vbLf, Messages))
        ' A null result means no cotation row was written at all.
        Assert.Null(Valeur("SELECT P2 FROM cotation WHERE IdEleve = 'E-O11'"))
        ' The direct insert goes around the form's period check, so the ranking rule below is
        ' tested on its own.
        Cotes("E-O1", "E-O11", "E-Maths", 10, 7, 8, 15, 6, 6, 12)
        Sur(Sub()
                Montrer(F.T_Deliberation_Sec)
                F.coperiode_procl.SelectedIndex = -1
                F.copromotion_procl.SelectedItem = "E-O1"
                F.coperiode_procl.SelectedItem = "2è Semestre"
                F.btnDeliberer_Secondaire.PerformClick()
            End Sub)
        Assert.Contains("Le classement du 1er Semestre doit d'abord être enregistré", String.Join(vbLf, Messages))
        ' The refused deliberation must not have written a semester 2 rank.
        Assert.Null(Valeur("SELECT Semestre2 FROM proclamation WHERE IdEleve = 'E-O11'"))
    End Sub

    <Fact>
    Public Sub Une_cote_de_repechage_s_enregistre()
        Connexion()
        Classe("E-Q1", "E-Q1", "Sécondaire", {"E-Q11", "Sifa", "Kambale", "Lea"})
        Cours("E-Q1", "E-Physique", 10)
        ' A normal Période 1 mark is saved first, and the make-up mark is entered on top of it.
        Coter("E-Q1", "E-Physique", "Période 1", New Dictionary(Of String, String) From {{"E-Q11", "4"}})
        ViderMessages()
        Coter("E-Q1", "E-Physique", "Repêchage", New Dictionary(Of String, String) From {{"E-Q11", "13"}})
        Assert.Equal("Réussite: Cotation effectuée", DernierMessage())
        ' The Repechage column comes back as "13.0", while P1 elsewhere reads back as plain "15".
        Assert.Equal("13.0", Valeur("SELECT Repechage FROM cotation WHERE IdEleve = 'E-Q11'"))
    End Sub
End Class
