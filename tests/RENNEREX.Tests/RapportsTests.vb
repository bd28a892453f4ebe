''' <summary>
''' Report cards (and their transfer as a PDF), the proclamation list, enrolment, admission,
''' cash-desk and insolvency reports, each shown in its viewer from the program's own screens.
''' </summary>
Public Class RapportsTests
    ''' <summary>
    ''' Every row that Donnees inserts carries this school id.
    ''' </summary>
    Private Const Ecole As String = "EC0001"

    ''' <summary>Two pupils of class 7C-RAP with marks, ranks and payments; class 8C-VIDE has none.</summary>
    Private Shared Sub Donnees(Optional cycle As String = "Sécondaire")
        OuvrirSession(cycle)
        ' The suffix c keeps each cycle's rows apart. Primaire gives PRC1P, 7C-RAPP and KabilaP;
        ' any other cycle gives PRC1S, 7C-RAPS and KabilaS, so a test picks its classes by this
        ' suffix.
        Dim an = Annee, c = If(cycle = "Primaire", "P", "S")
        Sql("INSERT OR REPLACE INTO promotion (idpromotion, Denommination, Sigle, IdEcole, Cycle, is_deleted) VALUES (@p0, 'Septième', @p1, @p2, @p3, 0)", "PRC1" & c, "7C-RAP" & c, Ecole, cycle)
        ' 8C-VIDE gets no pupils, marks or payments; the tests use it to reach each report's
        ' empty-result message.
        Sql("INSERT OR REPLACE INTO promotion (idpromotion, Denommination, Sigle, IdEcole, Cycle, is_deleted) VALUES (@p0, 'Huitième', @p1, @p2, @p3, 0)", "PRC2" & c, "8C-VIDE" & c, Ecole, cycle)
        ' Each array holds id, name, sex and the mark base: 80 for Kabila, 40 for Mwamba.
        For Each e In {({"ELC1" & c, "Kabila" & c, "M", "80"}), ({"ELC2" & c, "Mwamba" & c, "F", "40"})}
            Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Postnom, Prenom, Sexe, Lieu_nais, Date_nais, Adresse, IdPromotion, IdEcole, Date_, Annee_scolaire, is_deleted) VALUES (@p0, @p1, 'Post', 'Pre', @p2, 'Goma', '2010-01-01', 'Av. 2', @p3, @p4, '2024-09-01', @p5, 0)", e(0), e(1), e(2), "PRC1" & c, Ecole, an)
            Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, Cycle, is_deleted) VALUES (@p0, @p1, @p2, @p3, '2024-09-01', @p4, @p5, 0)", "AD" & e(0), e(0), "PRC1" & c, Ecole, an, cycle)
            ' Out of 100 per period: first half e(3), second half three quarters of it, third term half of it.
            Dim k = CDbl(e(3))
            ' With k = 80: P1 = P2 = 80, P3 = P4 = 60, P5 = P6 = 40, and the exams are 160, 120
            ' and 80 out of 200. The proclamation test expects 80 for Période 1 and 1er Semestre,
            ' 60 for 2è Semestre, 40 for 3è Trimestre, and 70 (the mean of 80 and 60) for the
            ' year.
            Sql("INSERT OR REPLACE INTO cotation (idcotation, IdEleve, Cours, Idpromotion, Ponderation, P1, P2, P3, P4, P5, P6, Examen1, Examen2, Examen3, IdEcole, Annee_scolaire, is_deleted) VALUES (@p0, @p1, 'Maths', @p2, 100, @p3, @p3, @p4, @p4, @p5, @p5, @p3 * 2, @p4 * 2, @p5 * 2, @p6, @p7, 0)", "CO" & e(0), e(0), "PRC1" & c, k, k * 0.75, k * 0.5, Ecole, an)
            ' The rank text '1er/2' in P1 is what the class bulletin shows as RP1 in DataSet2.
            Sql("INSERT OR REPLACE INTO proclamation (idproclamation, IdEleve, Idpromotion, P1, IdEcole, Annee_scolaire, is_deleted) VALUES (@p0, @p1, @p2, '1er/2', @p3, @p4, 0)", "PR" & e(0), e(0), "PRC1" & c, Ecole, an)
        Next
        ' The fee is 'Minerval C' plus the suffix, 300 USD, with a 100 USD first instalment;
        ' Insolvabilite looks it up as 'Minerval CS'.
        Sql("INSERT OR REPLACE INTO frais (idfrais, Denom, Devise, Solde, Annee_scolaire, IdEcole, Cycle, is_deleted) VALUES (@p0, @p1, 'USD', 300, @p2, @p3, @p4, 0)", "FRC" & c, "Minerval C" & c, an, Ecole, cycle)
        Sql("INSERT OR REPLACE INTO tranche (idtranche, Tranche, IdFrais, Montant, Annee_scolaire, IdEcole, Cycle, is_deleted) VALUES (@p0, '1ère tranche', @p1, 100, @p2, @p3, @p4, 0)", "TRC" & c, "FRC" & c, an, Ecole, cycle)
        ' 3 November of last year is a fixed day in the past. PAC1 falls on it and PAC2 on 23
        ' November, the same month, so the daily, monthly and period cash filters each keep a
        ' different set of payments.
        Dim jour = New Date(Now.Year - 1, 11, 3)
        For Each p In {({"PAC1" & c, "ELC1" & c, "50", jour.ToString("yyyy-MM-dd")}), ({"PAC2" & c, "ELC2" & c, "70", jour.AddDays(20).ToString("yyyy-MM-dd")})}
            ' The amounts 50 and 70 are the TotalPaye values the insolvency test expects.
            Sql("INSERT OR REPLACE INTO paiement (idpaiement, IdEleve, IdFrais, Description, Tranche, Montant, Devise, Date_, Annee_scolaire, IdEcole, Cycle, IdPromotion, is_deleted) VALUES (@p0, @p1, @p2, @p3, '1ère tranche', @p4, 'USD', @p5, @p6, @p7, @p8, @p9, 0)", p(0), p(1), "FRC" & c, "Paiement " & p(0), CDbl(p(2)), p(3), an, Ecole, cycle, "PRC1" & c)
        Next
        ' Runs on the window thread. The class combo is loaded again after the inserts so the
        ' tests can select 7C-RAPS or 7C-RAPP in it.
        Sur(Sub() ChargerForm.chargerpromotion(Ecole, F.copromotion_p))
    End Sub

    ''' <summary>
    ''' The values of one field of a data set's table in the viewer named rep (in the main window or
    ''' its child form), or Nothing when the viewer shows no such table. F is read on the window's
    ''' thread only: My.Forms holds one Form1 per thread.
    ''' </summary>
    Private Shared Function Colonne(rep As String, dataSet As String, champ As String) As List(Of String)
        Return Sur(Function()
                       ' Find searches all nested controls by name. A missing data set, or a
                       ' control that is not a grid, gives Nothing, which stays distinct from an
                       ' empty list of rows.
                       Dim g = TryCast(Viewer(rep).Controls.Find(dataSet, True).FirstOrDefault(), DataGridView)
                       If g Is Nothing Then Return Nothing
                       ' Cells are read by column name and in the grid's row order, which the
                       ' tests' arrays are compared against.
                       Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(champ).Value)).ToList()
                   End Function)
    End Function

    Private Shared Function Viewer(rep As String) As Control
        ' The form in currentForm is searched first when it is not disposed and holds the viewer,
        ' as the admission letter's form does; otherwise the main window is searched. Find(...)(0)
        ' throws when neither holds the viewer.
        Dim racine As Control = If(F.currentForm IsNot Nothing AndAlso Not F.currentForm.IsDisposed AndAlso F.currentForm.Controls.Find(rep, True).Length > 0, F.currentForm, F)
        Return racine.Controls.Find(rep, True)(0)
    End Function

    Private Shared Function Erreur(rep As String) As String
        ' Returns Nothing when the viewer has no ReportError control, which is what Assert.Null
        ' checks.
        Return Sur(Function() Viewer(rep).Controls.Find("ReportError", True).Select(Function(x) x.Text).FirstOrDefault())
    End Function

    ''' <summary>Clicks a button of the main window after showing its tab pages; returns the messages shown.</summary>
    Private Shared Function Cliquer(bouton As Func(Of Button), Optional avant As Action = Nothing) As String
        ' Cleared first, so the returned string holds only the boxes this click brings up; an
        ' empty string means none appeared.
        ViderMessages()
        Sur(Sub()
                ' Tabs are shown first, then avant sets the fields, then the click runs, all in
                ' one call on the window thread.
                Montrer(bouton())
                If avant IsNot Nothing Then avant()
                bouton().PerformClick()
            End Sub)
        ' The message timer on the window thread reads and closes boxes every 100 ms; the 300 ms
        ' wait gives it time to record a box that opens just after Sur returns.
        Threading.Thread.Sleep(300)
        Return String.Join(" | ", Messages)
    End Function

    ''' <summary>Searches the insolvency list of a class for the whole of the fee "Minerval CS"; returns the messages shown.</summary>
    Private Shared Function Insolvabilite(classe As String) As String
        ' Searches by class over the whole fee. 'Minerval CS' is the fee Donnees creates with the
        ' S suffix.
        Return Cliquer(Function() F.BtnRechercher_I, Sub()
                                                        F.RB_ParClasse_I.Checked = True
                                                        F.CoType_Frais_I.SelectedItem = "Minerval CS"
                                                        F.RB_Totalite_I.Checked = True
                                                        F.CoClasse_I.SelectedItem = classe
                                                    End Sub)
    End Function

    <Fact>
    Public Sub Le_bulletin_d_une_classe_s_affiche_et_se_transfere_en_PDF()
        Donnees()
        ' Removes any bulletin left by an earlier run, so exactly one row remains at the end.
        Sql("DELETE FROM bulletin WHERE IdPromotion = 'PRC1S'")
        ' An empty string means the class bulletin showed with no message box.
        Assert.Equal("", Cliquer(Function() F.Guna2GradientButton11, Sub() F.copromotion_p.SelectedItem = "7C-RAPS"))
        Assert.Null(Erreur("ReportViewer1"))
        Assert.Equal({"ELC1S", "ELC2S"}, Colonne("ReportViewer1", "DataSet1", "IdEleve"))
        Assert.Equal({"1er/2", "1er/2"}, Colonne("ReportViewer1", "DataSet2", "RP1"))
        ' Yes answers the transfer's questions. It is set back to OK in Finally because Reponse
        ' answers every later message box too.
        Programme.Reponse = DialogResult.Yes
        Try
            Assert.Contains("Transfert effectué", Cliquer(Function() F.Guna2GradientButton22))
            ' Transferred again on a later day: the class's bulletin is replaced.
            Sql("UPDATE bulletin SET Date_ = '01/01/2000', Page = 0 WHERE IdPromotion = 'PRC1S'")
            Cliquer(Function() F.Guna2GradientButton11, Sub() F.copromotion_p.SelectedItem = "7C-RAPS")
            Assert.Contains("Transfert effectué", Cliquer(Function() F.Guna2GradientButton22))
        Finally
            Programme.Reponse = DialogResult.OK
        End Try
        ' Single confirms the second transfer replaced the class's row rather than adding one.
        Dim b = Sql("SELECT Bulletin, Page FROM bulletin WHERE IdPromotion = 'PRC1S' AND IdEcole = @p0", Ecole).Rows.Cast(Of DataRow).Single()
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(CType(b("Bulletin"), Byte()), 0, 4))
        ' Page was set to 0 above and is 1 again after the second transfer; SQLite integers come
        ' back as Long.
        Assert.Equal(1L, b("Page"))
    End Sub

    <Fact>
    Public Sub Le_bulletin_d_un_eleve_cherche_par_son_nom()
        Donnees()
        Assert.Equal("", Cliquer(Function() F.Guna2GradientButton10, Sub()
                                                                         F.copromotion_p.SelectedItem = "7C-RAPS"
                                                                         F.txtrechercher_p.Text = "MwambaS"
                                                                     End Sub))
        Assert.Equal({"ELC2S"}, Colonne("ReportViewer1", "DataSet1", "IdEleve"))
        ' A text that both pupils' names hold gives one pupil's bulletin.
        Assert.Equal("", Cliquer(Function() F.Guna2GradientButton10, Sub() F.txtrechercher_p.Text = "Post Pre"))
        ' Distinct, so the check is that the rows belong to one pupil, whatever their number.
        Assert.Single(Colonne("ReportViewer1", "DataSet1", "IdEleve").Distinct())
        ' A name that no pupil holds gives the message and no bulletin.
        Assert.Contains("Aucun Bulletin n'est disponible pour cet élève", Cliquer(Function() F.Guna2GradientButton10, Sub() F.txtrechercher_p.Text = "Personne"))
    End Sub

    <Fact>
    Public Sub Les_bulletins_primaires_d_une_classe_et_d_un_eleve()
        Donnees("Primaire")
        Assert.Equal("", Cliquer(Function() F.Guna2GradientButton11, Sub() F.copromotion_p.SelectedItem = "7C-RAPP"))
        Assert.Null(Erreur("ReportViewer1"))
        Assert.Equal({"ELC1P", "ELC2P"}, Colonne("ReportViewer1", "DataSet1", "IdEleve"))
        Assert.Equal("", Cliquer(Function() F.Guna2GradientButton10, Sub() F.txtrechercher_p.Text = "KabilaP"))
        Assert.Equal({"ELC1P"}, Colonne("ReportViewer1", "DataSet1", "IdEleve"))
        Assert.Equal("", Cliquer(Function() F.Guna2GradientButton10, Sub() F.txtrechercher_p.Text = "Post Pre"))
        Assert.Equal({"ELC1P"}, Colonne("ReportViewer1", "DataSet1", "IdEleve"))
        Assert.Contains("Aucun Bulletin Primaire n'est disponible pour cette sélection", Cliquer(Function() F.Guna2GradientButton11, Sub() F.copromotion_p.SelectedItem = "8C-VIDEP"))
    End Sub

    <Fact>
    Public Sub La_liste_de_proclamation_suit_la_periode_choisie()
        Donnees()
        For Each periode In {"Période 1", "1er Semestre", "2è Semestre", "3è Trimestre", "Moyenne annuelle"}
            Assert.Equal("", Cliquer(Function() F.Guna2GradientButton34, Sub() F.CoPeriode_Liste_P.SelectedItem = periode))
            Dim noms = Colonne("Report_Liste_procl", "DataSet1", "NomEleve")
            Dim pct = Colonne("Report_Liste_procl", "DataSet1", "Pourcentage")
            ' Names and percentages come from the same rows in the same order, so indexes i and j
            ' point at each pupil's percentage.
            Dim i = noms.IndexOf("KabilaS Post Pre"), j = noms.IndexOf("MwambaS Post Pre")
            ' The period is put on both sides so that a failure message names it.
            Assert.Equal(periode & ":" & If(periode = "3è Trimestre", "40", If(periode = "2è Semestre", "60", If(periode = "Moyenne annuelle", "70", "80"))), periode & ":" & pct(i))
            ' Mwamba, with half of Kabila's marks, must rank below Kabila for every period.
            Assert.True(Double.Parse(pct(j)) < Double.Parse(pct(i)), periode)
        Next
    End Sub

    <Fact>
    Public Sub Les_listes_d_admission_et_d_inscription()
        Donnees()
        Assert.Equal("", Cliquer(Function() F.BtbRecerch_rapport, Sub()
                                                                     F.R_admission_.Checked = True
                                                                     F.Rb_par_classe.Checked = True
                                                                     F.coRaison_.SelectedItem = "7C-RAPS"
                                                                 End Sub))
        Assert.Equal({"KabilaS Post Pre", "MwambaS Post Pre"}, Colonne("ReportGlobal", "DataSet1", "NomEleve"))
        ' Effectif repeats the class count, 2, on each pupil's row.
        Assert.Equal({"2", "2"}, Colonne("ReportGlobal", "DataSet1", "Effectif"))
        Assert.Equal("", Cliquer(Function() F.BtbRecerch_rapport, Sub()
                                                                     F.R_Inscription.Checked = True
                                                                     ' With Check_Tout the list can hold other pupils of
                                                                     ' the school, so only Mwamba's presence is checked.
                                                                     F.Check_Tout.Checked = True
                                                                 End Sub))
        Assert.Contains("MwambaS Post Pre", Colonne("ReportGlobal", "DataSet1", "NomEleve"))
    End Sub

    <Fact>
    Public Sub Les_rapports_de_caisse_du_jour_du_mois_d_une_periode_et_de_tout()
        Donnees()
        Dim jour = New Date(Now.Year - 1, 11, 3)
        ' Runs one cash search with the chosen filter and returns the descriptions of Donnees'
        ' payments in row order; the 'Paiement PAC' prefix leaves out the school's other payments.
        Dim caisse = Function(choix As Func(Of RadioButton), d1 As Date, d2 As Date) As List(Of String)
                         Assert.Equal("", Cliquer(Function() F.BtnRechercher_Rapport_caisse, Sub()
                                                                                                  F.R_Tout_caisse.Checked = True
                                                                                                  choix().Checked = True
                                                                                                  ' Set to the next day first, then to d1. A
                                                                                                  ' DateTimePicker raises ValueChanged only when its
                                                                                                  ' value changes, so the program sees the date even
                                                                                                  ' if d1 is already shown.
                                                                                                  F.Date_caisse.Value = d1.AddDays(1)
                                                                                                  F.Date_caisse.Value = d1
                                                                                                  F.date_du.Value = d1
                                                                                                  F.date_au.Value = d2
                                                                                              End Sub))
                         Return Colonne("Report_caisse_R", "DataSet1", "Description").Where(Function(x) x.StartsWith("Paiement PAC")).ToList()
                     End Function
        Assert.Equal({"Paiement PAC1S"}, caisse(Function() F.Check_journalier, jour, jour))
        Assert.Equal({"Paiement PAC1S", "Paiement PAC2S"}, caisse(Function() F.Check_mensuel_R, jour, jour))
        ' From 4 to 28 November, so only PAC2 of 23 November matches.
        Assert.Equal({"Paiement PAC2S"}, caisse(Function() F.Check_periodique, jour.AddDays(1), jour.AddDays(25)))
        Assert.Equal({"Paiement PAC1S", "Paiement PAC2S"}, caisse(Function() F.Check_Tout_R, jour, jour))
    End Sub

    <Fact>
    Public Sub La_lettre_d_admission_de_l_eleve_admis()
        Donnees()
        Assert.Equal("", Cliquer(Function() F.Guna2GradientButton16, Sub()
                                                                        ' The labels stand for a selected admitted pupil,
                                                                        ' Mwamba, and the letter's button reads them.
                                                                        F.Lab_IdEleve.Text = "ELC2S"
                                                                        F.Lab_IdAdmission.Text = "ADELC2S"
                                                                        F.Lab_Idpromotion.Text = "PRC1S"
                                                                    End Sub))
        ' The letter opens in a child form, which Viewer searches before the main window.
        Assert.True(Sur(Function() TypeOf F.currentForm Is FrmFiche_Admission))
        Assert.Equal({"MwambaS Post Pre"}, Colonne("Report_Recu", "DataSet1", "NomEleve"))
    End Sub

    <Fact>
    Public Sub La_liste_d_insolvabilite_d_une_classe_pour_un_frais()
        Donnees()
        ' A third pupil of the class who has paid nothing, for this test only.
        Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Postnom, Prenom, Sexe, IdPromotion, IdEcole, Annee_scolaire, is_deleted) VALUES ('ELC3S', 'Zawadi', 'Post', 'Pre', 'F', 'PRC1S', @p0, @p1, 0)", Ecole, Annee)
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, Cycle, is_deleted) VALUES ('ADELC3S', 'ELC3S', 'PRC1S', @p0, '2024-09-01', @p1, 'Sécondaire', 0)", Ecole, Annee)
        Try
            Assert.Equal("", Insolvabilite("7C-RAPS"))
            Assert.Null(Erreur("Report_Insolv"))
            Assert.Equal({"50", "70", "0"}, Colonne("Report_Insolv", "DataSet1", "TotalPaye"))
        Finally
            ' Soft-deleted in Finally, so the other tests, which expect exactly two pupils in
            ' 7C-RAPS, never see ELC3S even when this test fails.
            Sql("UPDATE admission SET is_deleted = 1, synced = 0 WHERE idadmission = 'ADELC3S'")
            Sql("UPDATE eleve SET is_deleted = 1, synced = 0 WHERE ideleve = 'ELC3S'")
        End Try
    End Sub

    <Fact>
    Public Sub Sans_ligne_a_montrer_chaque_rapport_donne_son_message()
        Donnees()
        Assert.Contains("Aucun Bulletin n'est disponible pour cette classe", Cliquer(Function() F.Guna2GradientButton11, Sub() F.copromotion_p.SelectedItem = "8C-VIDES"))
        Assert.Contains("Le reçu n'est pas disponible", Cliquer(Function() F.BtbRecerch_rapport, Sub()
                                                                                               F.R_admission_.Checked = True
                                                                                               F.Rb_par_classe.Checked = True
                                                                                               F.coRaison_.SelectedItem = "8C-VIDES"
                                                                                           End Sub))
        ' 4 November is the day after PAC1 and has no payment from Donnees.
        Dim vide = New Date(Now.Year - 1, 11, 4)
        Assert.Contains("Aucun rapport ne correspond", Cliquer(Function() F.BtnRechercher_Rapport_caisse, Sub()
                                                                                                          F.R_Tout_caisse.Checked = True
                                                                                                          F.Check_journalier.Checked = True
                                                                                                          F.Date_caisse.Value = vide.AddDays(1)
                                                                                                          F.Date_caisse.Value = vide
                                                                                                      End Sub))
        Assert.Contains("Aucun rapport ne correspond", Insolvabilite("8C-VIDES"))
        ' The proclamation list covers the whole school: a school without marks.
        OuvrirSession("Sécondaire", "EC0C01", "Institut Vide C", "USC001", "videc")
        ' Période 1 gave rows for EC0001; here it gives the empty-result message.
        Assert.Contains("Aucun rapport ne correspond", Cliquer(Function() F.Guna2GradientButton34, Sub() F.CoPeriode_Liste_P.SelectedItem = "Période 1"))
    End Sub
End Class
