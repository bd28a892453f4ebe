Imports System.Reflection

''' <summary>
''' Pupils' registration, admission, class transfer, history and lists.
''' </summary>
Public Class ElevesTests
    ''' <summary>
    ''' Works the next window of the given kind (a modal one) from a timer on the program's thread:
    ''' the step runs on each tick while the window shows, until it returns True.
    ''' </summary>
    Private Sub Quand(Of T As Form)(etape As Func(Of T, Boolean))
        ' The timer is created on the window thread, so its Tick handler runs there even while a
        ' modal window's message loop is running. It must be set up before the click that opens
        ' the window, because that click does not return until the window closes.
        Sur(Sub()
                Dim minuterie As New Timer With {.Interval = 200}
                AddHandler minuterie.Tick, Sub()
                                               ' Only a visible window of the requested type is
                                               ' handed to the step.
                                               Dim fenetre = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                               ' A step that returns False keeps the timer polling
                                               ' every 200 ms. This lets a step wait, for example
                                               ' until a grid has been filtered to one row.
                                               If fenetre Is Nothing OrElse Not etape(fenetre) Then Return
                                               ' Stopping and disposing the timer once the step
                                               ' succeeds keeps it from acting on later windows of
                                               ' the same type. The timer keeps running if no such
                                               ' window ever appears.
                                               minuterie.Stop()
                                               minuterie.Dispose()
                                           End Sub
                minuterie.Start()
            End Sub)
    End Sub

    ''' <summary>A user's click, double click or other event on a control that has no PerformClick.</summary>
    Private Sub Declencher(c As Control, methode As String, Optional e As EventArgs = Nothing)
        ' The method is looked up by name with one parameter of exactly the runtime type of e, or
        ' EventArgs when e is omitted. The argument type must therefore match, for example
        ' MouseEventArgs for OnMouseClick.
        c.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {If(e, EventArgs.Empty).GetType()}, Nothing).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>A click on the right icon of a search box.</summary>
    Private Sub CliquerIcone(boite As Guna.UI2.WinForms.Guna2TextBox)
        ' RightIconBounds is a non-public method of the Guna text box that returns the icon's
        ' rectangle.
        Dim zone = CType(boite.GetType().GetMethod("RightIconBounds", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(boite, Nothing), Rectangle)
        ' The click lands 2 pixels inside the icon's top-left corner, so the box treats it as a
        ' click on the icon.
        Declencher(boite, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, zone.X + 2, zone.Y + 2, 0))
    End Sub

    ''' <summary>
    ''' This is the school year before the current one. In year N it gives "(N-2)-(N-1)".
    ''' </summary>
    Private ReadOnly AnneePassee As String = $"{Now.Year - 2}-{Now.Year - 1}"

    Private Sub Classe(id As String, sigle As String)
        ' Denommination is "Classe " followed by the sigle, the form the history and detail checks
        ' expect, such as "Classe D31A".
        Sql("INSERT OR REPLACE INTO promotion (idpromotion, Denommination, Sigle, Date_, IdEcole, Section, Option_, Cycle, updated_at, is_deleted) VALUES (@p0, @p1, @p2, date('now'), 'EC0001', '', '', 'Sécondaire', datetime('now'), 0)", id, "Classe " & sigle, sigle)
        ' The class starts with zero counters for the current year. Effectif reads the Frequence,
        ' M and F columns.
        Sql("INSERT OR REPLACE INTO effectif (idpromotion, Frequence, Garcon, M, Fille, F, Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted) VALUES (@p0, 0, 'M', 0, 'F', 0, @p1, 'EC0001', 'Sécondaire', datetime('now'), 0)", id, Annee)
    End Sub

    ''' <summary>Lets the program reload its lists (as after a save) until the class shows.</summary>
    Private Sub Recharger(sigle As String)
        Sur(Sub() F.chargement())
        Attendre(Function() F.coPromotion_E_ins.Items.Contains(sigle))
    End Sub

    ''' <summary>
    ''' A pupil admitted in the given year and class, with a dossier, a photo, a fingerprint and,
    ''' when given, a deliberation of that year.
    ''' </summary>
    Private Sub Eleve(id As String, nom As String, sexe As String, classe As String, annee As String, Optional doigt As String = Nothing, Optional decision As String = Nothing)
        ' The birth date is stored as the text 03/04/2009, which the forms read as 3 April 2009.
        ' Postnom and Prenom are fixed, so each full name reads "NOM ANCIEN Paul". The dossier
        ' bytes are a PDF header followed by the id, and the photo is a 40×50 PNG.
        Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Postnom, Prenom, Sexe, Lieu_nais, Date_nais, Nationalite, Pere, Mere, IdPromotion, Dossier, Photo, IdEcole, Annee_scolaire, updated_at, is_deleted) VALUES (@p0, @p1, 'ANCIEN', 'Paul', @p2, 'Goma', '03/04/2009', 'Congolaise', 'Pere', 'Mere', @p3, @p4, @p5, 'EC0001', @p6, datetime('now'), 0)",
            id, nom, sexe, classe, Text.Encoding.ASCII.GetBytes("%PDF-1.4 dossier " & id), Png(40, 50), annee)
        ' The admission id is "A" plus the pupil id, for example "AED0041", which the transfer
        ' test reads back.
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, IdUtilisateur, Cycle, updated_at, is_deleted) VALUES (@p0, @p1, @p2, 'EC0001', '01/09/2024', @p3, 'US0001', 'Sécondaire', datetime('now'), 0)", "A" & id, id, classe, annee)
        ' The template bytes are built from the finger label, and PlaceFinger is later called with
        ' the same label to find this pupil.
        If doigt IsNot Nothing Then Sql("INSERT OR REPLACE INTO fp_eleve (idfp, IdEleve, FTemp, FingerMask, IdEcole, is_deleted) VALUES (@p0, @p1, @p2, 1, 'EC0001', 0)", "F" & id, id, Text.Encoding.UTF8.GetBytes("DPFP-STAND-IN-TEMPLATE:" & doigt))
        ' The decision is what the history and detail views show for that year.
        If decision IsNot Nothing Then Sql("INSERT OR REPLACE INTO deliberation (iddelib, IdEleve, IdPromotion, Date_, Annee_scolaire, IdEcole, Decision, is_deleted) VALUES (@p0, @p1, @p2, '30/06/2025', @p3, 'EC0001', @p4, 0)", "D" & id, id, classe, annee, decision)
    End Sub

    Private Function Png(largeur As Integer, hauteur As Integer) As Byte()
        Using bmp As New Bitmap(largeur, hauteur), ms As New MemoryStream()
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.SteelBlue)
            End Using
            bmp.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The stored bytes are decoded to an image so only its size is compared.
    ''' </summary>
    Private Function Taille(octets As Object) As Size
        Using ms As New MemoryStream(CType(octets, Byte()))
            Return Image.FromStream(ms).Size
        End Using
    End Function

    Private Function Effectif(classe As String) As String
        Dim r = Sql("SELECT Frequence, M, F FROM effectif WHERE idpromotion = @p0", classe).Rows(0)
        ' The result is "pupils boys girls". For example, "2 1 1" means two pupils, one boy and
        ' one girl.
        Return $"{r(0)} {r(1)} {r(2)}"
    End Function

    ''' <summary>Finds the pupil by name in the class transfer tab.</summary>
    Private Sub Reorienter(nom As String)
        Sur(Sub()
                F.Menu_.SelectedTab = F.T_Parametres
                F.tabcontole_.SelectedTab = F.TabPage17
                F.Guna2TabControl4.SelectedTab = F.TabPage21
                F.txtRchercher_E_Ad_Reor.Text = nom
                ' Enter is sent through OnKeyDown, because the search runs on a key press rather
                ' than on a button.
                Declencher(F.txtRchercher_E_Ad_Reor, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            End Sub)
    End Sub

    <Fact>
    Public Sub Deux_eleves_s_inscrivent_photo_du_fichier_ou_de_la_webcam_dossier_empreinte_parent_retrouve()
        OuvrirSession()
        Classe("PRD21", "D21")
        Recharger("D21")
        Dim image = Path.Combine(Dossier, "d21_photo.png")
        Directory.CreateDirectory(Dossier)
        File.WriteAllBytes(image, Png(120, 160))
        Dim pdf = Path.Combine(Dossier, "d21_dossier.pdf")
        File.WriteAllText(pdf, "%PDF-1.4 dossier d21")
        ' The new id depends on how many pupils the school already has.
        Dim avant = CInt(Sql("SELECT COUNT(*) FROM eleve WHERE IdEcole = 'EC0001'").Rows(0)(0))
        Afficher(Function() F.T_Inscription)
        Sur(Sub()
                F.btnnew_E.PerformClick()
                F.txtnom_E_Ins.Text = "TSHIBANDA"
                F.txtpostnom_E_Ins.Text = "MUJINGA"
                F.txtprenom_E_Ins.Text = "Daniel"
                F.cosexe_E_Ins.SelectedItem = "M"
                F.txtNomPere_E_ins.Text = "TSHIBANDA Jean"
                F.txtNomMere_E_Ins.Text = "KAPINGA Rose"
                F.txttelephone1_E_Ins.Text = "0990002121"
                F.coPromotion_E_ins.SelectedItem = "D21"
            End Sub)
        Dim id1 = Sur(Function() F.txtid_E_Ins.Text)
        ' The id is "E", the pupil count plus one in six digits, then "CD". With 41 pupils already
        ' stored, it starts "E000042CD".
        Assert.StartsWith("E" & (avant + 1).ToString("000000") & "CD", id1)
        AvecFichier(image, Sub() Declencher(F.photo, "OnClick"))
        AvecFichier(pdf, Sub() F.Guna2ImageButton2.PerformClick())
        Sur(Sub()
                F.btnAdd_Finger_E.PerformClick()
                ' PlaceFinger on the enrolment control supplies the finger label that is stored
                ' with the pupil.
                F.EnrollmentControl1.PlaceFinger("d21-index")
                F.BtnEnregistrer_ins.PerformClick()
            End Sub)

        ' The second: photo from the webcam, parent found among the registered ones.
        Dim tics = 0
        Dim cadre As Size
        Quand(Of FrmWebcam)(Function(w)
                                 tics += 1
                                 If tics < 5 Then Return False
                                 w.btnWebcam.PerformClick()
                                 ' The captured frame's size is kept to compare with the stored
                                 ' photo of the second pupil.
                                 cadre = w.photo.Size
                                 w.BtnCloseForm.PerformClick()
                                 Return True
                             End Function)
        ' This handler, like the webcam one, is registered before the clicks that open the modal
        ' windows, since those clicks block until the windows close.
        Quand(Of FrmRechercheParent)(Function(r)
                                          r.txtRecherche.Text = "TSHIBANDA Jean"
                                          ' The step waits until the filter leaves exactly one
                                          ' parent row before picking it.
                                          If r.dgvParents.Rows.Count <> 1 Then Return False
                                          ' A double click on row 0, column 1, picks that parent
                                          ' for the pupil being registered.
                                          Declencher(r.dgvParents, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
                                          Return True
                                      End Function)
        Sur(Sub()
                F.btnnew_E.PerformClick()
                F.txtnom_E_Ins.Text = "TSHIBANDA"
                F.txtpostnom_E_Ins.Text = "MUJINGA"
                F.txtprenom_E_Ins.Text = "Esther"
                F.cosexe_E_Ins.SelectedItem = "F"
                F.coPromotion_E_ins.SelectedItem = "D21"
                F.btnWebcam.PerformClick()
                F.ChkTiteur.Checked = True
                F.BtnRetrouverParent.PerformClick()
            End Sub)
        ' Opacity back at 1 shows the main window is fully shown again after the modal windows.
        Attendre(Function() F.txtNomPere_E_ins.Text = "TSHIBANDA Jean" AndAlso F.Opacity = 1)
        Dim id2 = Sur(Function() F.txtid_E_Ins.Text)
        Sur(Sub() F.BtnEnregistrer_ins.PerformClick())

        Dim e1 = Sql("SELECT * FROM eleve WHERE ideleve = @p0", id1).Rows(0)
        Dim e2 = Sql("SELECT * FROM eleve WHERE ideleve = @p0", id2).Rows(0)
        ' The file photo keeps its 120×160 size, and the webcam photo keeps the captured frame's
        ' size.
        Assert.Equal(New Size(120, 160), Taille(e1("Photo")))
        Assert.Equal(cadre, Taille(e2("Photo")))
        Assert.Equal(File.ReadAllBytes(pdf), CType(e1("Dossier"), Byte()))
        Assert.False(IsDBNull(e1("Qrcode")))
        Assert.Equal("1", Sql("SELECT FingerMask FROM fp_eleve WHERE IdEleve = @p0", id1).Rows(0)(0).ToString())
        ' Both pupils point to the same parent, and only one parent row exists for it.
        Assert.Equal(e1("idparent"), e2("idparent"))
        Assert.Equal("TSHIBANDA Jean", e2("Pere"))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM parent WHERE idparent = @p0", e1("idparent")).Rows(0)(0)))
        Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM admission WHERE IdEleve IN (@p0, @p1) AND IdPromotion = 'PRD21' AND Annee_scolaire = @p2", id1, id2, Annee).Rows(0)(0)))
        ' Two pupils, one boy and one girl, were added to a class whose counters started at zero.
        Assert.Equal("2 1 1", Effectif("PRD21"))
        Assert.False(Sur(Function() F.txtNomPere_E_ins.ReadOnly), "the next pupil's parent names stay locked")
    End Sub

    <Fact>
    Public Sub Un_eleve_recharge_par_la_recherche_est_modifie()
        OuvrirSession()
        Classe("PRD22", "D22")
        Eleve("ED0022", "MBUYI", "M", "PRD22", Annee)
        Recharger("D22")
        Afficher(Function() F.T_Inscription)
        ' The icon click opens the pupil search window, which becomes F.currentForm.
        Sur(Sub() CliquerIcone(F.txtid_E_Ins))
        Attendre(Function() TypeOf F.currentForm Is FrmRechercher_Eleve)
        Sur(Sub()
                Dim r = CType(F.currentForm, FrmRechercher_Eleve)
                r.txtRechercher.Text = "MBUYI"
                r.ListView1.Items(0).Selected = True
                Declencher(r.ListView1, "OnDoubleClick")
            End Sub)
        ' The button reads "Modifier" in edit mode, and the wait also requires every text box of
        ' the identity panel to be enabled again.
        Attendre(Function() F.BtnEnregistrer_ins.Text = "Modifier" AndAlso F.Panel_identité_E_Ins.Controls.OfType(Of Control).All(Function(c) c.Enabled OrElse Not TypeOf c Is TextBoxBase))
        Assert.Equal("D22", Sur(Function() F.coPromotion_E_ins.Text))
        Assert.Equal(New Date(2009, 4, 3), Sur(Function() F.date_naiss_El_Ins.Value.Date))
        Sur(Sub()
                F.txtprenom_E_Ins.Text = "Paul Henri"
                F.BtnEnregistrer_ins.PerformClick()
            End Sub)
        Dim r2 = Sql("SELECT Prenom, Date_nais, IdPromotion FROM eleve WHERE ideleve = 'ED0022'").Rows(0)
        Assert.Equal("Paul Henri", r2("Prenom"))
        ' The untouched birth date is written back in the same day/month/year text.
        Assert.Equal("03/04/2009", r2("Date_nais"))
        Assert.Equal("PRD22", r2("IdPromotion"))
    End Sub

    <Fact>
    Public Sub Une_inscription_sans_classe_est_refusee()
        OuvrirSession()
        Afficher(Function() F.T_Inscription)
        ViderMessages()
        Sur(Sub()
                F.btnnew_E.PerformClick()
                F.txtnom_E_Ins.Text = "SANSCLASSE"
                F.cosexe_E_Ins.SelectedItem = "M"
                ' The save is attempted with a name and a sex but no class.
                F.BtnEnregistrer_ins.PerformClick()
            End Sub)
        Assert.Contains("Aucune classe", DernierMessage())
        ' The refused save writes no pupil row.
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM eleve WHERE Nom = 'SANSCLASSE'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Un_eleve_trouve_par_son_nom_est_admis_avec_lettre_dossier_et_parcours()
        OuvrirSession()
        Classe("PRD31", "D31A")
        Classe("PRD32", "D31B")
        ' The pupil was admitted last year and has a decision, which gives one history entry.
        Eleve("ED0031", "MUHINDO", "F", "PRD31", AnneePassee, decision:="Admis")
        Recharger("D31B")
        Afficher(Function() F.T_Admission)
        ' Typing part of the full name opens the frmListe popup of matches.
        Sur(Sub() F.txtRechercherEleve_Ad.Text = "MUHINDO ANC")
        Assert.True(Sur(Function() F.frmListe.Visible))
        Sur(Sub()
                F.frmListe.lvEleves.Items(0).Selected = True
                Declencher(F.frmListe.lvEleves, "OnClick")
            End Sub)
        ' Clicking a match closes the popup and loads that pupil.
        Assert.False(Sur(Function() F.frmListe.Visible))
        Assert.Equal("ED0031", Sur(Function() F.txtidE_Ad.Text))
        Assert.Equal(New Date(2009, 4, 3), Sur(Function() F.date_naisE_Ad.Value.Date))
        Sur(Sub()
                F.btnNew_admission.PerformClick()
                F.coPromotionE_Ad.SelectedItem = "D31B"
            End Sub)
        Dim idAdmission = Sur(Function() F.txtIdAdmission.Text)
        Assert.StartsWith("AD", idAdmission)
        ' The answer given to the program's confirmation dialog is set to Yes for this save and
        ' restored to OK in Finally, even if the click throws.
        Programme.Reponse = DialogResult.Yes
        Try
            Sur(Sub() F.BtnEnregistrerE_Ad.PerformClick())
        Finally
            Programme.Reponse = DialogResult.OK
        End Try
        Attendre(Function() TypeOf F.currentForm Is FrmFiche_Admission)
        ' The admission letter's data is the report's first data source, read as a DataTable.
        Dim lettre = Sur(Function() CType(CType(F.currentForm, FrmFiche_Admission).Report_Recu.LocalReport.DataSources(0).Value, DataTable))
        Assert.Equal("MUHINDO ANCIEN Paul", lettre.Rows(0)("NomEleve"))
        Assert.Equal("D31B", lettre.Rows(0)("Promotion"))
        ' The admission is stored under the id shown on the form, in the chosen class and the
        ' current year.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM admission WHERE idadmission = @p0 AND IdEleve = 'ED0031' AND IdPromotion = 'PRD32' AND Annee_scolaire = @p1", idAdmission, Annee).Rows(0)(0)))
        ' The class's counters go from zero to one pupil, a girl.
        Assert.Equal("1 0 1", Effectif("PRD32"))
        Sur(Sub() CType(F.currentForm, FrmFiche_Admission).btnFermer.PerformClick())

        ' The dossier is written out for the system's viewer (none under Mono here: the open itself fails).
        Dim dossier = Path.Combine(Path.GetTempPath(), "dossier.pdf")
        ' Deleting the file first means the content check proves that this click wrote it.
        File.Delete(dossier)
        Sur(Sub() F.btnOuvrirE_Ad.PerformClick())
        Assert.Equal("%PDF-1.4 dossier ED0031", File.ReadAllText(dossier))
        Sur(Sub() F.btnPalmaresE_ad.PerformClick())
        Attendre(Function() TypeOf F.currentForm Is FrmPacoursEleve)
        Dim parcours = Sur(Function() CType(F.currentForm, FrmPacoursEleve).dtgv_eleve.Rows.Cast(Of DataGridViewRow).Select(Function(l) $"{l.Cells(0).Value} {l.Cells(2).Value} {l.Cells(3).Value}").ToList())
        ' The history has one row: last year, the class name and that year's decision.
        Assert.Equal({$"{AnneePassee} Classe D31A Admis"}, parcours)
        Sur(Sub() CType(F.currentForm, FrmPacoursEleve).BtnCloseForm.PerformClick())
    End Sub

    <Fact>
    Public Sub Un_eleve_trouve_par_son_empreinte_est_admis_une_seule_fois()
        OuvrirSession()
        Classe("PRD33", "D33A")
        Classe("PRD34", "D33B")
        Eleve("ED0033", "KAHINDO", "M", "PRD33", AnneePassee, doigt:="d33-pouce")
        Recharger("D33B")
        Afficher(Function() F.T_Admission)
        Dim admettre = Sub()
                           Sur(Sub()
                                   ' Unchecking before checking resets the fingerprint mode, so
                                   ' each call starts a fresh verification.
                                   F.Check_fp.Checked = False
                                   F.Check_fp.Checked = True
                                   F.VerificationControl1.PlaceFinger("d33-pouce")
                               End Sub)
                           Assert.Equal("KAHINDO", Sur(Function() F.txtnomE_Ad.Text))
                           Assert.Equal(New Date(2009, 4, 3), Sur(Function() F.date_naisE_Ad.Value.Date))
                           Sur(Sub()
                                   F.btnNew_admission.PerformClick()
                                   F.coPromotionE_Ad.SelectedItem = "D33B"
                                   F.BtnEnregistrerE_Ad.PerformClick()
                               End Sub)
                       End Sub
        admettre()
        ViderMessages()
        ' The second admission of the same pupil in the same year must be refused.
        admettre()
        Assert.Contains("2 fois", String.Join(vbLf, Messages))
        ' Only one admission exists for this year.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM admission WHERE IdEleve = 'ED0033' AND Annee_scolaire = @p0", Annee).Rows(0)(0)))
        ' The counters were raised only once.
        Assert.Equal("1 1 0", Effectif("PRD34"))
    End Sub

    <Fact>
    Public Sub Un_eleve_change_de_classe_et_les_effectifs_suivent()
        OuvrirSession()
        Classe("PRD41", "D41A")
        Classe("PRD42", "D41B")
        Eleve("ED0041", "BAHATI", "M", "PRD41", Annee)
        ' The old class's counters are set to the one boy it holds, so the transfer can lower them
        ' to zero.
        Sql("UPDATE effectif SET Frequence = 1, M = 1 WHERE idpromotion = 'PRD41'")
        Recharger("D41B")
        Reorienter("BAHATI")
        ' The pupil's current class is shown before the transfer.
        Assert.Equal("D41A", Sur(Function() F.txtPromotion_Ad_Reor.Text))
        ViderMessages()
        Sur(Sub()
                F.CoPromotion_Ad_Reor.SelectedItem = "D41B"
                F.Guna2GradientButton57.PerformClick()
            End Sub)
        ' The message is matched exactly, including its trailing space.
        Assert.Contains("Saving: Enregistrement effectué ", Messages)
        ' The transfer changes the class on the existing admission row instead of adding a new
        ' admission.
        Assert.Equal("PRD42", Sql("SELECT IdPromotion FROM admission WHERE idadmission = 'AED0041'").Rows(0)(0))
        Assert.Equal("0 0 0", Effectif("PRD41"))
        Assert.Equal("1 1 0", Effectif("PRD42"))
    End Sub

    <Fact>
    Public Sub Une_classe_comptee_l_an_passe_compte_ses_eleves_de_cette_annee()
        OuvrirSession()
        Classe("PRD51", "D51A")
        Classe("PRD52", "D51B")
        ' PRD52's counters belong to last year.
        Sql("UPDATE effectif SET Frequence = 30, M = 14, F = 16, Annee_scolaire = @p0 WHERE idpromotion = 'PRD52'", AnneePassee)
        Eleve("ED0051", "KAVIRA", "F", "PRD51", AnneePassee, doigt:="d51-pouce")
        Eleve("ED0052", "PALUKU", "M", "PRD51", Annee)
        Recharger("D51B")
        Afficher(Function() F.T_Admission)
        ViderMessages()
        Sur(Sub()
                F.Check_fp.Checked = False
                F.Check_fp.Checked = True
                F.VerificationControl1.PlaceFinger("d51-pouce")
                F.btnNew_admission.PerformClick()
                F.coPromotionE_Ad.SelectedItem = "D51B"
                F.BtnEnregistrerE_Ad.PerformClick()
            End Sub)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Erreur"))
        ' A new year's first admission restarts the counters at "1 0 1" instead of adding to last
        ' year's 30 pupils.
        Assert.Equal("1 0 1", Effectif("PRD52"))
        Reorienter("PALUKU")
        Sur(Sub()
                F.CoPromotion_Ad_Reor.SelectedItem = "D51B"
                F.Guna2GradientButton57.PerformClick()
            End Sub)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Erreur"))
        ' The boy transferred in joins this year's count, giving "2 1 1".
        Assert.Equal("2 1 1", Effectif("PRD52"))
        ' The counter row's year is moved to the current one.
        Assert.Equal(Annee, Sql("SELECT Annee_scolaire FROM effectif WHERE idpromotion = 'PRD52'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Parcours_details_et_eleves_par_ecole_et_par_classe()
        OuvrirSession()
        Classe("PRD61", "D61")
        Eleve("ED0061", "LUBALA", "F", "PRD61", AnneePassee, decision:="Admise")
        Recharger("D61")
        ViderMessages()
        Sur(Sub()
                F.Menu_.SelectedTab = F.T_Administration
                F.Menu_S.SelectedTab = F.T_Palmares
                F.Guna2TabControl2.SelectedTab = F.TabPage3
                F.txtrechercherE_P.Text = "LUBALA ANCIEN Paul"
                ' The icon click runs the search for the full name typed.
                CliquerIcone(F.txtrechercherE_P)
            End Sub)
        Assert.Equal("ED0061", Sur(Function() F.txtidE_p.Text))
        ' The history grid holds the pupil's single earlier year.
        Assert.Equal(1, Sur(Function() F.dtgv_P.Rows.Count))
        Dim details As String = Nothing
        ' The details window is modal, so its handler is registered before the cell click that
        ' opens it.
        Quand(Of FrmDetails_Eleves)(Function(d)
                                         details = $"{d.Lab_Nom_E.Text}|{d.LabEcole.Text}|{d.Lab_annee.Text}|{d.Lab_Promotion.Text}|{d.Lab_decision.Text}|{d.PhotoE_.Image.Width}"
                                         d.BtnCloseForm.PerformClick()
                                         Return True
                                     End Function)
        Sur(Sub()
                ' The current cell is set before raising OnCellClick on column 4, the column that
                ' opens the details window.
                F.dtgv_P.CurrentCell = F.dtgv_P.Rows(0).Cells(4)
                Declencher(F.dtgv_P, "OnCellClick", New DataGridViewCellEventArgs(4, 0))
            End Sub)
        ' The photo width of 40 is that of the 40×50 PNG stored for the pupil.
        Assert.Equal($"LUBALA ANCIEN Paul|Lycée Test|{AnneePassee}|Classe D61|Admise|40", details)

        Sur(Sub()
                F.Guna2TabControl2.SelectedTab = F.TabPage4
                F.txtRechercher_ecole_p.Text = "Lycée Test"
                ' The list is filtered by school name and last year.
                F.coannee_scolaire.SelectedItem = AnneePassee
                F.Guna2GradientButton23.PerformClick()
            End Sub)
        Assert.Contains("LUBALA ANCIEN Paul Admise", Sur(Function() F.listeB_Eleve.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToList()))
        Sur(Sub()
                ' A click on the first school row, then the class filter, narrows the list to one
                ' class.
                Declencher(F.dtgv_Ecole_p, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                F.CheckBox1.Checked = True
                F.coPromotion_palm.SelectedItem = "D61"
                F.Guna2GradientButton23.PerformClick()
            End Sub)
        ' With the class filter on, the list holds exactly this pupil.
        Assert.Equal({"LUBALA ANCIEN Paul Admise"}, Sur(Function() F.listeB_Eleve.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray()))
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Erreur"))
    End Sub
End Class
