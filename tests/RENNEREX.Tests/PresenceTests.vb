Imports System.Reflection

''' <summary>
''' What the tests of cards, agents and attendance share: their own school and user, the tabs
''' reached as a user clicks them, the file dialogs answered, pupils put in the database and
''' agents registered through the agent tab.
''' </summary>
Public Module AidePresence
    Public Const Ecole As String = "ECG001"
    ''' <summary>Where the tests' photos and PDFs go; the file dialogs then show only these.</summary>
    Public ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), "g_fichiers")

    ''' <summary>School "Complexe G" and its user "pointeur", logged in through the program's screens.</summary>
    Public Sub OuvrirSessionG()
        OuvrirSession("Sécondaire", Ecole, "Complexe G", "USG001", "pointeur", "mdpg")
    End Sub

    ''' <summary>Clicks the tabs that lead to the control, from the outermost one.</summary>
    Public Sub Afficher(c As Func(Of Control))
        Sur(Sub() Montrer(c()))
    End Sub

    ''' <summary>Runs a step whose file dialog is answered with this file.</summary>
    Public Sub AvecFichier(chemin As String, etape As Action)
        Directory.CreateDirectory(Dossier)
        Dim minuterie As Timer = Nothing
        Sur(Sub()
                minuterie = New Timer With {.Interval = 300}
                AddHandler minuterie.Tick, Sub() RepondreDialogue(chemin)
                minuterie.Start()
            End Sub)
        Try
            Sur(etape)
        Finally
            Sur(Sub() minuterie.Dispose())
        End Try
    End Sub

    ''' <summary>Chooses the file in the open file dialog and presses OK.</summary>
    Private Sub RepondreDialogue(chemin As String)
        For Each boite In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible).ToList()
            Dim dialogue = TryCast(boite.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(boite), FileDialog)
            If dialogue Is Nothing Then Continue For
            ' The dialog's clean-up stops the thread that draws the file thumbnails, under a lock
            ' that thread holds while it waits for this one: try again later when it holds it.
            Dim vue = GetType(FileDialog).GetField("mwfFileView", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogue)
            Dim vignettes = vue.GetType().GetField("thumbCreator", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(vue)
            Dim verrou = If(vignettes Is Nothing, New Object, vignettes.GetType().GetField("lockobject", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(vignettes))
            If Not Threading.Monitor.TryEnter(verrou) Then Continue For
            Try
                dialogue.FileName = chemin
                ' As its OK button does: the dialog's clean-up, or closing it counts as Cancel.
                GetType(FileDialog).GetMethod("CleanupOnClose", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dialogue, Nothing)
            Finally
                Threading.Monitor.Exit(verrou)
            End Try
            boite.DialogResult = DialogResult.OK
        Next
    End Sub

    ''' <summary>A small photo file of one colour.</summary>
    Public Function Photo(couleur As Color) As String
        Directory.CreateDirectory(Dossier)
        Dim chemin = Path.Combine(Dossier, $"photo_{couleur.Name}_{Guid.NewGuid():N}.png")
        Using bmp As New Bitmap(60, 80)
            Using g = Graphics.FromImage(bmp)
                g.Clear(couleur)
            End Using
            bmp.Save(chemin, Imaging.ImageFormat.Png)
        End Using
        Return chemin
    End Function

    ''' <summary>A pupil admitted this year in class "1G" of the school, with a photo.</summary>
    Public Sub CreerEleve(id As String, nom As String, prenom As String, sexe As String)
        Sql("INSERT OR REPLACE INTO promotion (idpromotion, Denommination, Sigle, IdEcole, Cycle, updated_at, is_deleted) VALUES ('PRG001', '1ère G', '1G', @p0, 'Sécondaire', datetime('now'), 0)", Ecole)
        Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Postnom, Prenom, Sexe, Lieu_nais, Date_nais, Photo, IdEcole, Annee_scolaire, updated_at, is_deleted) VALUES (@p0, @p1, 'Mwamba', @p2, @p3, 'Goma', '2010-05-01', @p4, @p5, @p6, datetime('now'), 0)",
            id, nom, prenom, sexe, File.ReadAllBytes(Photo(Color.SteelBlue)), Ecole, Annee)
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Annee_scolaire, Cycle, updated_at, is_deleted) VALUES (@p0, @p1, 'PRG001', @p2, @p3, 'Sécondaire', datetime('now'), 0)",
            "AD" & id, id, Ecole, Annee)
    End Sub

    ''' <summary>
    ''' Registers an agent through the agent tab: new, the fields, a photo, the fingers, save; returns
    ''' its id. With an id given, that id is typed over the new one, which updates that agent.
    ''' </summary>
    Public Function EnregistrerAgent(nom As String, prenom As String, id As String, ParamArray doigts() As String) As String
        Afficher(Function() F.T_agent)
        Sur(Sub()
                F.Guna2ImageButton27.PerformClick()
                If id IsNot Nothing Then F.txtIdAgent.Text = id
                F.txtNomAgent.Text = nom
                F.txtPostnomAgent.Text = "Bahati"
                F.txtPrenomAgent.Text = prenom
                F.CoSexeAgent.Text = "F"
                F.txtContactAgent.Text = "0991112233"
                F.txtEmailAgent.Text = "agent@g.example"
                F.txtFonctionAgent.Text = "Enseignant"
                F.cmbGradeAgent.SelectedIndex = 1
            End Sub)
        AvecFichier(Photo(Color.Olive), Sub() F.pbPhoto.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.pbPhoto, {EventArgs.Empty}))
        Sur(Sub() F.btn_Active_Fp.PerformClick())
        For i = 0 To doigts.Length - 1
            ' The last finger answers "No" to "another one?".
            Programme.Reponse = If(i = doigts.Length - 1, DialogResult.No, DialogResult.OK)
            Dim doigt = doigts(i)
            Assert.True(Sur(Function() F.EnrollmentControl2.Visible), "le lecteur d'empreintes est caché")
            Sur(Sub() F.EnrollmentControl2.PlaceFinger(doigt))
        Next
        Programme.Reponse = DialogResult.OK
        id = Sur(Function() F.txtIdAgent.Text)
        ViderMessages()
        Sur(Sub() F.btnEnregistrerAgent.PerformClick())
        Return id
    End Function

    ''' <summary>Finds the agent by finger on the agent card tab.</summary>
    Public Sub IdentifierAgent(doigt As String)
        Afficher(Function() F.T_Carte_agent)
        Sur(Sub()
                F.Check_Fp5.Checked = True
                F.VerificationControl6.PlaceFinger(doigt)
            End Sub)
    End Sub

    ''' <summary>The grid a report preview shows for its data set, as a list of rows.</summary>
    Public Function Apercu(viewer As Func(Of Control)) As List(Of DataGridViewRow)
        Return Sur(Function() CType(viewer().Controls.Find("DataSet1", True).Single(), DataGridView).Rows.Cast(Of DataGridViewRow).ToList())
    End Function
End Module

''' <summary>The pupil's and the agent's ID cards with their badge.</summary>
Public Class CarteTests
    <Fact>
    Public Sub Une_carte_est_faite_pour_un_eleve_et_pour_un_agent()
        OuvrirSessionG()
        CreerEleve("ELG001", "Kasongo", "Amani", "M")
        Afficher(Function() F.T_Carte_E)
        Sur(Sub() F.txtRecherche_carte_eleve.Text = "Kasongo Mwamba")
        Assert.Equal("Kasongo Mwamba", Sur(Function() F.txtnom.Text))
        ViderMessages()
        Sur(Sub()
                F.BtnRFID.PerformClick()
                F.txtRFID.Text = "G-BADGE-E1"
                F.BtnGenererCarte.PerformClick()
            End Sub)
        Assert.Contains("liée avec succès", DernierMessage())
        Assert.Equal("ACTIF", Sql("SELECT statut FROM carte_eleve WHERE idcarte = 'G-BADGE-E1' AND idadmission = 'ADELG001'").Rows(0)(0))
        Assert.Equal("KASONGO", Apercu(Function() F.Report_Carte_Eleve).Single().Cells("Nom").Value)

        Dim agent = EnregistrerAgent("Furaha", "Josué", Nothing, "g-furaha-index")
        IdentifierAgent("g-furaha-index")
        Assert.Equal("Josué", Sur(Function() F.txtPrenom_Agent_c.Text))
        ViderMessages()
        Sur(Sub()
                F.BtnRFID_agent.PerformClick()
                F.txtRfid_Agent.Text = "G-BADGE-A1"
                F.BtnGenererCarte_agent.PerformClick()
            End Sub)
        Assert.Contains("liée avec succès", DernierMessage())
        Assert.Equal("G-BADGE-A1", Sql("SELECT Codecarte FROM agent WHERE idagent = @p0", agent).Rows(0)(0))
        Assert.Equal("FURAHA", Apercu(Function() F.Report_CarteAgent).Single().Cells("Nom").Value)
    End Sub
End Class

''' <summary>Agents registered with photo and fingerprints, and updated.</summary>
Public Class AgentTests
    <Fact>
    Public Sub Des_agents_sont_enregistres_avec_photo_et_empreintes_puis_mis_a_jour()
        OuvrirSessionG()
        Dim a1 = EnregistrerAgent("Kahindo", "Esther", Nothing, "g-kahindo-index", "g-kahindo-majeur")
        Assert.Contains("sauvegardés avec succès", DernierMessage())
        Dim a2 = EnregistrerAgent("Mapendo", "Ruth", Nothing, "g-mapendo-index", "g-mapendo-majeur")
        ' The first agent, found by finger on the card tab, gives nothing to the next new agent.
        IdentifierAgent("g-kahindo-index")
        Assert.Equal("Esther", Sur(Function() F.txtPrenom_Agent_c.Text))
        Dim a3 = EnregistrerAgent("Neema", "Grace", Nothing, "g-neema-index")

        Dim agents = Sql("SELECT Prenom, Photo, (SELECT group_concat(idfp) FROM fp_agent f WHERE f.IdAgent = a.idagent) FROM agent a WHERE idagent IN (@p0, @p1, @p2) ORDER BY Nom", a1, a2, a3)
        Assert.Equal({"Esther", "Ruth", "Grace"}, agents.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
        ' The photo chosen in the file dialog, 60 pixels wide.
        Assert.All(agents.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(60, Image.FromStream(New MemoryStream(CType(r(1), Byte()))).Width))
        Assert.Equal(2, agents.Rows(1)(2).ToString().Split(","c).Length)
        Assert.Equal(a3 & "_1", agents.Rows(2)(2))

        Dim avant = Sql("SELECT FTemp FROM fp_agent WHERE idfp = @p0", a2 & "_1").Rows(0)(0)
        EnregistrerAgent("Mapendo", "Ruth-Marie", a2, "g-mapendo-pouce")
        Assert.Equal("Ruth-Marie", Sql("SELECT Prenom FROM agent WHERE idagent = @p0", a2).Rows(0)(0))
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM fp_agent WHERE IdAgent = @p0", a2).Rows(0)(0))
        Assert.NotEqual(avant, Sql("SELECT FTemp FROM fp_agent WHERE idfp = @p0", a2 & "_1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Annuler_remet_la_photo_par_defaut_de_l_agent()
        OuvrirSessionG()
        EnregistrerAgent("Masika", "Dorcas", Nothing)
        Assert.Equal(60, Sur(Function() F.pbPhoto.Image.Width))
        Appuyer(Function() F.Guna2GradientButton48)
        Assert.Equal(Global.RENNEREX.My.Resources._6.Size, Sur(Function() F.pbPhoto.Image.Size))
    End Sub
End Class

''' <summary>Recording arrivals and departures by card, the day list and the absence alerts.</summary>
Public Class PresenceTests
    ''' <summary>A card scanned at the desk, as the reader's caller does; returns the name and message shown.</summary>
    Private Shared Function Pointer(code As String) As String()
        Return Sur(Function()
                       F.cc.EnregistrerPointage(code, F.Lab_annee.Text, F.lab_IdEcole.Text)
                       Dim fenetre = Application.OpenForms("FrmPointage")
                       If fenetre Is Nothing Then Return {"", "", String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name & ":" & x.GetType().Name)) & "#" & String.Join(";", Messages)}
                       Return {fenetre.Controls("lblNomPointage").Text, fenetre.Controls("lblMessagePointage").Text, CType(fenetre.Controls("picPointage"), PictureBox).Image.Width.ToString()}
                   End Function)
    End Function

    Private Shared Sub Carte(code As String, idEleve As String)
        Sql("INSERT OR REPLACE INTO carte_eleve (idcarte, idadmission, statut, updated_at, is_deleted) VALUES (@p0, @p1, 'ACTIF', datetime('now'), 0)", code, "AD" & idEleve)
    End Sub

    Private Shared Function Lignes(grille As Func(Of DataGridView)) As List(Of String)
        Return Sur(Function() grille().Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.FormattedValue))).ToList())
    End Function

    <Fact>
    Public Sub Un_badge_pointe_l_arrivee_puis_la_sortie_et_le_montre_au_guichet()
        OuvrirSessionG()
        CreerEleve("ELG002", "Bisimwa", "Chance", "F")
        Carte("G-BADGE-E2", "ELG002")
        Sql("DELETE FROM presence WHERE Identifiant = 'ELG002'")

        Assert.Equal({"Bisimwa Mwamba Chance", "ARRIVÉE ENREGISTRÉE", "60"}, Pointer("g-badge-e2 "))
        Assert.Equal({"Bisimwa Mwamba Chance", "SORTIE ENREGISTRÉE", "60"}, Pointer("G-BADGE-E2"))
        Assert.Equal("DÉJÀ POINTÉ (ARRIVÉE/SORTIE)", Pointer("G-BADGE-E2")(1))
        Dim jour = Sql("SELECT HeureArrivee, HeureSortie, TypePersonne FROM presence WHERE Identifiant = 'ELG002' AND Date_ = date('now', 'localtime')")
        Assert.Equal(1, jour.Rows.Count)
        Assert.False(IsDBNull(jour.Rows(0)(1)))
        Assert.Equal("ELEVE", jour.Rows(0)(2))

        Assert.Equal({"CARTE NON RECONNUE", "Identifiant inconnu ou hors admission."}, Pointer("G-INCONNU").Take(2))
    End Sub

    <Fact>
    Public Sub La_liste_du_jour_se_filtre_compte_et_s_imprime()
        OuvrirSessionG()
        Sql("DELETE FROM presence WHERE IdEcole = @p0", Ecole)
        CreerEleve("ELG003", "Amisi", "Daniel", "M")
        Carte("G-BADGE-E3", "ELG003")
        Dim agent = EnregistrerAgent("Zawadi", "Aline", Nothing)
        Sql("UPDATE agent SET Codecarte = 'G-BADGE-A3' WHERE idagent = @p0", agent)
        Assert.Equal("ARRIVÉE ENREGISTRÉE", Pointer("G-BADGE-A3")(1))
        Pointer("G-BADGE-E3")

        Afficher(Function() F.TabPage8)
        Sur(Sub()
                F.dtpDatePresence.Value = Today.AddDays(-1)
                F.dtpDatePresence.Value = Today
            End Sub)
        Assert.Equal({"Total : 2", "Élèves : 1", "Agents : 1"}, Sur(Function() {F.btnTotal.Text, F.btnEleves.Text, F.btnAgents.Text}))
        Sur(Sub() F.btnEleves.PerformClick())
        Assert.Contains("Amisi Mwamba Daniel", Lignes(Function() F.dgvPresence).Single())
        Sur(Sub() F.cmbFiltreType.SelectedIndex = 2)
        Assert.Contains("Zawadi Bahati Aline", Lignes(Function() F.dgvPresence).Single())
        Assert.Equal("Total : 2", Sur(Function() F.btnTotal.Text))
        Sur(Sub()
                F.cmbFiltreType.SelectedIndex = 0
                F.txtrechercher_Eleve_present.Text = "amisi"
            End Sub)
        Assert.Contains("1ère G", Lignes(Function() F.dgvPresence).Single())

        Dim pdf = Path.Combine(Dossier, $"presence_{Guid.NewGuid():N}.pdf")
        ViderMessages()
        AvecFichier(pdf, Sub() F.btnPrint_liste_presence.PerformClick())
        Assert.Contains("PDF généré avec succès", DernierMessage())
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
    End Sub

    <Fact>
    Public Sub Les_alertes_du_mois_montrent_les_absents_et_s_impriment()
        OuvrirSessionG()
        CreerEleve("ELG004", "Byamungu", "Eli", "M")
        CreerEleve("ELG005", "Cikuru", "Sifa", "F")
        Dim agent = EnregistrerAgent("Mugisho", "Paul", Nothing)
        ' Three school days of March 2021: only Cikuru came.
        For Each jour In {"2021-03-01", "2021-03-02", "2021-03-03"}
            Sql("INSERT OR REPLACE INTO presence (idpresence, Identifiant, TypePersonne, Date_, HeureArrivee, IdEcole, Statut) VALUES (@p0, 'ELG005', 'ELEVE', @p1, '07:30:00', @p2, 'PRESENT')", "G" & jour, jour, Ecole)
        Next

        Afficher(Function() F.TabPage9)
        Sur(Sub()
                F.dtpAlerteMois.Value = New Date(2021, 3, 15)
                F.cmbTypeAlerte.SelectedIndex = 0
            End Sub)
        Dim eleves = Lignes(Function() F.dgvAlertes)
        Assert.Contains("ELG004|Byamungu Mwamba Eli|1ère G|3", eleves)
        Assert.DoesNotContain(eleves, Function(l) l.StartsWith("ELG005"))
        Sur(Sub() F.cmbTypeAlerte.SelectedIndex = 1)
        Assert.Contains($"{agent}|Mugisho Bahati Paul|Enseignant|3", Lignes(Function() F.dgvAlertes))

        Dim pdf = Path.Combine(Dossier, $"alertes_{Guid.NewGuid():N}.pdf")
        ViderMessages()
        AvecFichier(pdf, Sub() F.Guna2GradientButton46.PerformClick())
        Assert.Contains("PDF généré avec succès", DernierMessage())
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
    End Sub
End Class
