''' <summary>
''' The admin's login (password, then fingerprint), and the admin tabs of an admin
''' session.
''' </summary>
Public Class AdminTests
    ''' <summary>An admin of the Users table with the previlege_user rights named (column names).</summary>
    Friend Shared Sub CreerAdmin(id As String, login As String, motDePasse As String, ParamArray droits() As String)
        ' INSERT OR REPLACE lets tests call this again with the same id: the row is overwritten,
        ' not duplicated. That also resets fp_User to NULL, so an admin recreated here has no
        ' print until Enroler runs again. The login is also stored as the last name (@p1 is used
        ' twice).
        Sql("INSERT OR REPLACE INTO users (iduser, Prenom, Nom, Sexe, Contact, Login_, Password_, Profil, Date_, Etat, fp_User, updated_at, is_deleted) VALUES (@p0, 'Paul', @p1, 'M', '0990000002', @p1, @p2, 'Admin', date('now'), 'actif', NULL, datetime('now'), 0)", id, login, motDePasse)
        ' Each right column gets 1 when its name was passed and 0 otherwise. For example, droits
        ' {"Recensement", "Historique"} gives Recensement = 1, Historique = 1 and 0 in the six
        ' other columns. A name that matches no column is ignored.
        Dim d = Function(n As String) If(droits.Contains(n), 1, 0)
        Sql("INSERT OR REPLACE INTO previlege_user (iduser, Recensement, F_User, Reabonnement, Reglage, Utilisateur, Acces, Historique, Programme, updated_at, is_deleted) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, datetime('now'), 0)",
            id, d("Recensement"), d("F_User"), d("Reabonnement"), d("Reglage"), d("Utilisateur"), d("Acces"), d("Historique"), d("Programme"))
    End Sub

    ''' <summary>
    ''' Enrols a finger for the admin as the admin tab's button does it (Form1.8.vb
    ''' btnAjouter_fp_user_beltarix): the admin id in txtId_user_beltarix, then FrmFp_User.
    ''' </summary>
    Friend Shared Sub Enroler(id As String, doigt As String)
        Sur(Sub()
                F.txtId_user_beltarix.Text = id
                F.Openchildreform(Global.RENNEREX.My.MyProject.Forms.FrmFp_User)
            End Sub)
        ' The finger can only be placed once the enrolment form is the current form and shown.
        ' Until then, the cast on the next line would not find a FrmFp_User.
        Attendre(Function() TypeOf F.currentForm Is FrmFp_User AndAlso F.currentForm.Visible)
        Sur(Sub() CType(F.currentForm, FrmFp_User).EnrollmentControl1.PlaceFinger(doigt))
        ' The enrolment form hiding itself is the sign that the print was taken. Callers rely on
        ' this wait before they log in with that finger.
        Attendre(Function() Not F.currentForm.Visible)
    End Sub

    ''' <summary>Closes an open admin session through its logout link.</summary>
    Friend Shared Sub DeconnecterAdmin()
        ' ConnecterAdmin calls this before every login, so it has to return quietly when CheckBox1
        ' is unchecked and there is nothing to close.
        If Not Sur(Function() F.CheckBox1.Checked) Then Return
        If Not Sur(Function() F.LinkLabel1.Visible) Then
            ' A login left half way: its close buttons give the menu item back.
            If Sur(Function() TypeOf F.currentForm Is FrmVerificarion_fp_User_beltarix AndAlso F.currentForm.Visible) Then
                Sur(Sub() CType(F.currentForm, FrmVerificarion_fp_User_beltarix).BtnCloseForm.PerformClick())
                Attendre(Function() TypeOf F.currentForm Is FrmConnexion_Admin AndAlso F.currentForm.Visible)
            End If
            ' Whether it came from the verification form or was already open, the password form is
            ' current here, and its close button ends the half-done login.
            Sur(Sub() CType(F.currentForm, FrmConnexion_Admin).BtnCloseForm.PerformClick())
            Return
        End If
        ' Reponse is Yes only around the logout click. The Finally block puts back OK even if the
        ' click throws, so later prompts in other tests are not answered Yes.
        Programme.Reponse = DialogResult.Yes
        Try
            ' LinkLabel has no PerformClick, so the protected OnLinkClicked is called through
            ' reflection with the label's first link. This raises LinkClicked as a real click
            ' would.
            Sur(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F.LinkLabel1, {New LinkLabelLinkClickedEventArgs(F.LinkLabel1.Links(0))}))
        Finally
            Programme.Reponse = DialogResult.OK
        End Try
        ' The logout is finished once the link is hidden again; the next login waits on that.
        Attendre(Function() Not F.LinkLabel1.Visible)
    End Sub

    ''' <summary>Alt+S menu, login and password, then the finger on the reader.</summary>
    Friend Shared Sub ConnecterAdmin(login As String, motDePasse As String, doigt As String)
        ' Any session or half-done login is closed first, so the menu item below always starts a
        ' fresh password form.
        DeconnecterAdmin()
        Sur(Sub() F.SeConnecterEntantQuAdminSeniorToolStripMenuItem.PerformClick())
        Attendre(Function() TypeOf F.currentForm Is FrmConnexion_Admin AndAlso F.currentForm.Visible)
        Sur(Sub()
                Dim cnx = CType(F.currentForm, FrmConnexion_Admin)
                cnx.txtLogin.Text = login
                cnx.txtPassword.Text = motDePasse
                cnx.btnConnecter.PerformClick()
            End Sub)
        ' With no finger, the helper stops after the password step. Tests pass Nothing to check a
        ' refused password or a blocked admin, then read the message or the current form
        ' themselves.
        If doigt Is Nothing Then Return
        Attendre(Function() TypeOf F.currentForm Is FrmVerificarion_fp_User_beltarix AndAlso F.currentForm.Visible)
        Sur(Sub() CType(F.currentForm, FrmVerificarion_fp_User_beltarix).VerificationControl1.PlaceFinger(doigt))
    End Sub

    ''' <summary>The admin session the tab tests work in: every admin right.</summary>
    Friend Shared Sub OuvrirSessionAdmin()
        ' If ADA001 is already logged in, the session from an earlier test is reused and no new
        ' login is made.
        If Sur(Function() F.LinkLabel1.Visible AndAlso F.Lab_idUtilisateur_beltarix.Text = "ADA001") Then Return
        ' The admin with all eight rights is created and enrolled only when its row is missing.
        ' Later calls reuse the stored row and its print.
        If Sql("SELECT COUNT(*) FROM users WHERE iduser = 'ADA001'").Rows(0)(0) = 0 Then
            CreerAdmin("ADA001", "admina", "pwa", "Recensement", "F_User", "Reabonnement", "Reglage", "Utilisateur", "Acces", "Historique", "Programme")
            Enroler("ADA001", "admina-index")
        End If
        ConnecterAdmin("admina", "pwa", "admina-index")
        ' The session is ready only when the link is shown, the id label reads ADA001 and the
        ' verification form has closed, all three together.
        Attendre(Function() F.LinkLabel1.Visible AndAlso F.Lab_idUtilisateur_beltarix.Text = "ADA001" AndAlso Not F.currentForm.Visible)
    End Sub

    <Fact>
    Public Sub Un_admin_se_connecte_par_mot_de_passe_puis_empreinte()
        ' An admin listed before this one whose stored print cannot be read.
        CreerAdmin("ADA500", "admin50", "pw50")
        ' X'00' is a one-byte blob, so the stored print cannot be read as a print. The login below
        ' must get past that row and still match ADA501.
        Sql("UPDATE users SET fp_User = X'00' WHERE iduser = 'ADA500'")
        CreerAdmin("ADA501", "admin5", "pw5", "Recensement", "Reglage", "Historique")
        Enroler("ADA501", "admin5-index")
        ConnecterAdmin("admin5", "pw5", "admin5-index")
        Attendre(Function() F.LinkLabel1.Visible AndAlso Not F.currentForm.Visible)
        Assert.Equal("ADA501", Sur(Function() F.Lab_idUtilisateur_beltarix.Text))
        ' ADA501 was given Recensement, Reglage and Historique but not Acces or F_User. The next
        ' two asserts expect the tabs of the granted rights to be enabled and the others disabled.
        Assert.True(Sur(Function() F.T_Recensement.Enabled AndAlso F.T_historique_beltarix.Enabled))
        Assert.False(Sur(Function() F.T_Acces_beltarix.Enabled OrElse F.T_First_User.Enabled))
        ' Exactly one login trace is expected for ADA501, so a successful login writes one row,
        ' not more.
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM trace_users WHERE IdUser = 'ADA501' AND action LIKE 'CONNEXION AU SYSTEME%'").Rows(0)(0))
        ' The sync log is read from the roaming application-data folder, under
        ' RENNEREX\sync_log.txt, and the whole file is searched.
        Dim journal = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX", "sync_log.txt")
        Assert.Contains("Timer de synchronisation initialisé (3 min)", File.ReadAllText(journal))
    End Sub

    <Fact>
    Public Sub Un_mauvais_mot_de_passe_ou_le_doigt_d_un_autre_admin_est_refuse()
        CreerAdmin("ADA502", "admin52", "pw52", "Recensement")
        CreerAdmin("ADA503", "admin53", "pw53", "Recensement")
        Enroler("ADA502", "admin52-index")
        Enroler("ADA503", "admin53-index")
        ' The messages are cleared first, so DernierMessage can only return what this
        ' wrong-password login showed.
        ViderMessages()
        ConnecterAdmin("admin52", "faux", Nothing)
        Assert.Contains("incorrect", DernierMessage())
        ' After a refused password, the password form stays the current form, so the same form is
        ' filled again below.
        Assert.IsType(Of FrmConnexion_Admin)(Sur(Function() F.currentForm))
        Sur(Sub()
                Dim cnx = CType(F.currentForm, FrmConnexion_Admin)
                cnx.txtLogin.Text = "admin52"
                cnx.txtPassword.Text = "pw52"
                cnx.btnConnecter.PerformClick()
            End Sub)
        Attendre(Function() TypeOf F.currentForm Is FrmVerificarion_fp_User_beltarix AndAlso F.currentForm.Visible)
        ' The finger of ADA503 is placed on the verification opened for ADA502.
        Sur(Sub() CType(F.currentForm, FrmVerificarion_fp_User_beltarix).VerificationControl1.PlaceFinger("admin53-index"))
        ' A refusal brings no change that Attendre could wait for, so a fixed pause lets the check
        ' finish before the state is read.
        Threading.Thread.Sleep(500)
        ' Still on the verification form and with no session link, the other admin's finger has
        ' been refused.
        Assert.True(Sur(Function() TypeOf F.currentForm Is FrmVerificarion_fp_User_beltarix AndAlso F.currentForm.Visible AndAlso Not F.LinkLabel1.Visible))
        ' Neither admin may have a login trace; the refused attempts write none.
        Assert.Equal(0, Sql("SELECT COUNT(*) FROM trace_users WHERE IdUser IN ('ADA502', 'ADA503') AND action LIKE 'CONNEXION AU SYSTEME%'").Rows(0)(0))
        ' The user gives up: back to the login, then out of it.
        Sur(Sub() CType(F.currentForm, FrmVerificarion_fp_User_beltarix).BtnCloseForm.PerformClick())
        Attendre(Function() TypeOf F.currentForm Is FrmConnexion_Admin AndAlso F.currentForm.Visible)
        Sur(Sub() CType(F.currentForm, FrmConnexion_Admin).BtnCloseForm.PerformClick())
        ' The password form is gone once it is either hidden or no longer current. This leaves the
        ' next test free to open a session.
        Attendre(Function() Not (TypeOf F.currentForm Is FrmConnexion_Admin AndAlso F.currentForm.Visible))
    End Sub

    <Fact>
    Public Sub Une_ecole_est_enregistree_avec_son_logo_puis_retrouvee()
        OuvrirSessionAdmin()
        Dim fichier = ImageA("logo_a_601", Color.Red)
        Appuyer(Function() F.Guna2GradientButton32)
        Sur(Sub()
                F.txtnomEcole.Text = "Complexe A601"
                F.txtnomGeran_Ecole.Text = "Mme Kahindo"
                F.txtcontact_Ecole.Text = "0991111601"
                F.txtVille_Ecole.Text = "Bukavu"
                F.txtCommune_Ecole.Text = "Ibanda"
                ' A logo picked through the logo box is simulated by setting the dialog's file
                ' name and checking the photo flag, the state a real pick would leave.
                F.OpenFileDialog2.FileName = fichier ' the logo picked by clicking the logo
                F.check_photo_user.Checked = True
            End Sub)
        ' The school id is read before saving, so the row can be found afterwards by that id.
        Dim id = Sur(Function() F.txtid_Ecole.Text)
        Appuyer(Function() F.btnValide_shop)
        ' The stored logo must equal the file byte for byte, so a picked logo is saved unchanged.
        Assert.Equal(File.ReadAllBytes(fichier), CType(Sql("SELECT Logo FROM ecole WHERE idecole = @p0", id).Rows(0)(0), Byte()))
        Sur(Sub() F.txtrecherche_Shop.Text = "A601")
        ' Filtering on "A601" leaves this school in row 0, and its six cells must hold the id and
        ' the five fields in that order.
        Assert.Equal({id, "Complexe A601", "Mme Kahindo", "0991111601", "Bukavu", "Ibanda"},
                     Sur(Function() F.dtgv_Ecole_.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()))
        ' Clicking the row loads the school back: the name field and the logo box, whose pixel (8,
        ' 8) must be the red of the file.
        CliquerLigne(Function() F.dtgv_Ecole_, 0)
        Assert.Equal("Complexe A601", Sur(Function() F.txtnomEcole.Text))
        Assert.Equal(Color.Red.ToArgb(), Sur(Function() CType(F.logo.Image, Bitmap).GetPixel(8, 8).ToArgb()))
        Appuyer(Function() F.Guna2GradientButton39)
        ' After Guna2GradientButton39, the name field is expected to be empty.
        Assert.Equal("", Sur(Function() F.txtnomEcole.Text))
        Appuyer(Function() F.Guna2ImageButton25)
        ' After Guna2ImageButton25, the school list must still contain the saved id in its first
        ' column.
        Assert.Contains(id, Sur(Function() F.dtgv_Ecole_.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()))
    End Sub

    <Fact>
    Public Sub Une_ecole_sans_logo_s_enregistre_et_son_nom_ne_se_reprend_pas()
        OuvrirSessionAdmin()
        ' The same name is saved twice. The first save creates the school, and the second must be
        ' refused with a message.
        For Each fois In {1, 2}
            Appuyer(Function() F.Guna2GradientButton32)
            Sur(Sub() F.txtnomEcole.Text = "Complexe A602")
            ViderMessages()
            Appuyer(Function() F.btnValide_shop)
        Next
        Assert.Contains("existe déjà", DernierMessage())
        Dim logos = Sql("SELECT Logo FROM ecole WHERE Nom_Ecole = 'Complexe A602'")
        ' Only one row may exist for the name, so the refused second save wrote nothing.
        Assert.Equal(1, logos.Rows.Count)
        ' With no file picked, the Logo column still holds bytes (the cast to Byte() needs a
        ' value, not DBNull), and they start with the PNG signature.
        Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, CType(logos.Rows(0)(0), Byte()).Take(4).ToArray()) ' the logo shown, as PNG
    End Sub

    <Fact>
    Public Sub Une_seconde_ecole_sans_logo_ne_prend_pas_celui_de_la_premiere_et_chacune_a_sa_trace()
        OuvrirSessionAdmin()
        Dim fichier = ImageA("logo_a_603", Color.Red)
        For Each nom In {"Complexe A603", "Complexe A604"}
            Appuyer(Function() F.Guna2GradientButton32)
            Sur(Sub()
                    F.txtnomEcole.Text = nom
                    ' Only the first school gets a picked file. The second is saved right after
                    ' it, while the first one's file name and flag could still be set.
                    If nom = "Complexe A603" Then
                        F.OpenFileDialog2.FileName = fichier ' the logo picked by clicking the logo
                        F.check_photo_user.Checked = True
                    End If
                End Sub)
            Appuyer(Function() F.btnValide_shop)
        Next
        Assert.Equal(File.ReadAllBytes(fichier), CType(Sql("SELECT Logo FROM ecole WHERE Nom_Ecole = 'Complexe A603'").Rows(0)(0), Byte()))
        ' The second school's logo must differ from the file, so the file picked for the first
        ' school is not carried over to the next save.
        Assert.NotEqual(File.ReadAllBytes(fichier), CType(Sql("SELECT Logo FROM ecole WHERE Nom_Ecole = 'Complexe A604'").Rows(0)(0), Byte()))
        ' Each creation writes its own trace, with the action text naming the school; two matching
        ' rows are expected.
        Assert.Equal(2, Sql("SELECT COUNT(*) FROM trace_users WHERE action IN ('Création d''une nouvelle école Complexe A603', 'Création d''une nouvelle école Complexe A604')").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' An admin created in the admin users tab ("+ Nouveau", the fields, the photo file picked if
    ''' any, a finger "login-index", save); returns its id.
    ''' </summary>
    Private Shared Function CreerAdminParOnglet(nom As String, login As String, motDePasse As String, photo As String) As String
        Appuyer(Function() F.Guna2GradientButton43)
        Sur(Sub()
                F.txtprenon_user_beltarix.Text = "Marc"
                F.txtNom_user_beltarix.Text = nom
                ' The sexe and profil combos are set by item value, and those values are expected
                ' among their items.
                F.coSexe_user_beltarix.SelectedItem = "M"
                F.txtcontact_user_beltarix.Text = "0992222801"
                F.txtlogin_user_beltarix.Text = login
                F.txtpw_user_beltarix.Text = motDePasse
                F.txtconfirPw_user_beltarix.Text = motDePasse
                F.coprofil_user_beltarix.SelectedItem = "Admin"
                If photo IsNot Nothing Then
                    F.OpenFileDialog2.FileName = photo ' the photo picked by clicking the photo
                    F.check_photo_user.Checked = True
                End If
            End Sub)
        ' The id is read before saving; the returned value is how the callers find the new row.
        Dim id = Sur(Function() F.txtId_user_beltarix.Text)
        Appuyer(Function() F.btnAjouter_fp_user_beltarix)
        Attendre(Function() TypeOf F.currentForm Is FrmFp_User AndAlso F.currentForm.Visible)
        ' The finger is named login & "-index", the same name the tests later give ConnecterAdmin,
        ' so the admin can log in with it.
        Sur(Sub() CType(F.currentForm, FrmFp_User).EnrollmentControl1.PlaceFinger(login & "-index"))
        Attendre(Function() Not F.currentForm.Visible)
        ' Saving comes after the enrolment form has closed, so the print taken there is in the row
        ' that is written.
        Appuyer(Function() F.btnValider_user_beltarix)
        Return id
    End Function

    <Fact>
    Public Sub Un_second_admin_sans_photo_ne_prend_pas_celle_du_premier()
        OuvrirSessionAdmin()
        Dim avecPhoto = CreerAdminParOnglet("Admin803", "admin803", "pw803", ImageA("photo_a_803", Color.Blue))
        Dim sansPhoto = CreerAdminParOnglet("Admin804", "admin804", "pw804", Nothing)
        Dim photo = Function(id As String) CType(Sql("SELECT Photo FROM users WHERE iduser = @p0", id).Rows(0)(0), Byte())
        ' The admin saved without a photo must not get the bytes of the photo picked for the admin
        ' before it.
        Assert.NotEqual(photo(avecPhoto), photo(sansPhoto))
    End Sub

    <Fact>
    Public Sub Un_admin_est_cree_avec_photo_et_empreinte_puis_se_connecte()
        OuvrirSessionAdmin()
        Dim id = CreerAdminParOnglet("Admin801", "admin801", "pw801", ImageA("photo_a_801", Color.Blue))
        ' The row is only found when the login was stored and a print is present, so both the tab
        ' fields and the enrolment reached the database.
        Assert.Equal("admin801", Sql("SELECT Login_ FROM users WHERE iduser = @p0 AND fp_User IS NOT NULL", id).Rows(0)(0))
        Sur(Sub() F.Guna2TextBox26.Text = "Admin801")
        Assert.Equal(id, Sur(Function() CStr(F.dtgv_user_beltarix.Rows(0).Cells(0).Value)))
        ' The access list item whose text starts with the id points through ImageIndex to the
        ' photo in ImageList5.
        Dim n = Sur(Function() F.ListView2.Items.Cast(Of ListViewItem).First(Function(i) i.Text.StartsWith(id)).ImageIndex)
        Dim pixel = Sur(Function() CType(F.ImageList5.Images(n), Bitmap).GetPixel(8, 8)) ' the photo, stored as JPEG
        ' The pixel is checked against ranges, not an exact colour: blue above 200, red and green
        ' below 50. A stored JPEG does not give back the exact blue of the file.
        Assert.True(pixel.B > 200 AndAlso pixel.R < 50 AndAlso pixel.G < 50, pixel.ToString())
        ConnecterAdmin("admin801", "pw801", "admin801-index")
        Attendre(Function() F.LinkLabel1.Visible AndAlso F.Lab_idUtilisateur_beltarix.Text = id)
    End Sub

    <Fact>
    Public Sub Le_premier_utilisateur_d_une_ecole_est_cree_et_se_connecte()
        CreerEcole("EC0701", "Ecole Premier A7")
        OuvrirSessionAdmin()
        ' The current school label is saved before the user is created, so the test can check that
        ' creating a user for another school does not switch it.
        Dim ecoleAvant = Sur(Function() F.lab_IdEcole.Text)
        Appuyer(Function() F.Guna2GradientButton38)
        Sur(Sub()
                F.txtPrenom_user_conf.Text = "Anne"
                F.txtNom_User_conf.Text = "Premiere"
                F.coSexe_user_config.SelectedItem = "F"
                F.txtContact_user_conf.Text = "0993333701"
                F.txtLogin_Config.Text = "premiere7"
                F.txtPw_user_conf.Text = "pw7"
                F.txtconfirmPW_user_conf.Text = "pw7"
                F.coProfil_User_config.SelectedItem = "Admin"
                F.CoCycle.SelectedItem = "Primaire"
                F.txtRechercehe_ecole_User_conf.Text = "Ecole Premier A7"
            End Sub)
        ' Pressing Enter in the school search box fills txtIdEcole_User_conf with the id of the
        ' school found.
        OutilsA.Touche(Function() F.txtRechercehe_ecole_User_conf, Keys.Enter)
        Assert.Equal("EC0701", Sur(Function() F.txtIdEcole_User_conf.Text))
        Dim id = Sur(Function() F.txtIdUser_conf.Text)
        ViderMessages()
        Appuyer(Function() F.btnValider_User_conf)
        Assert.Contains("succès", DernierMessage())
        Assert.Equal(ecoleAvant, Sur(Function() F.lab_IdEcole.Text))
        ' School id, cycle and state are joined in one SQL string, so a single assert checks all
        ' three: for this user, "EC0701 Primaire actif".
        Assert.Equal("EC0701 Primaire actif", Sql("SELECT IdEcole || ' ' || Cycle || ' ' || Etat FROM utilisateur WHERE idutilisateur = @p0", id).Rows(0)(0))
        ChoisirEcole("Ecole Premier A7", "Primaire")
        Connecter("premiere7", "pw7")
        ' The new user logs in on the school side: its own id label must show the id and the login
        ' form must close.
        Attendre(Function() F.Lab_idUtilisateur.Text = id AndAlso Not F.currentForm.Visible)
        Assert.True(Sur(Function() F.T_Parametres.Enabled))
        ' This first user must get Parametres but neither Finance nor Administration.
        Assert.False(Sur(Function() F.T_Finance.Enabled OrElse F.T_Administration.Enabled))
    End Sub

    ''' <summary>Finds the admin by name in the access tab and clicks it in the list.</summary>
    Friend Shared Sub ChoisirAdminAcces(id As String, nom As String)
        Sur(Sub()
                Montrer(F.Guna2TextBox28)
                F.Guna2TextBox28.Text = nom
                ' The selection is cleared before the item is selected, so selecting it counts as
                ' a new selection even when the same admin was selected before.
                F.ListView2.SelectedItems.Clear()
                ' The match uses the id followed by a space, so an id such as "ADA90" would not
                ' pick the item "ADA901 ...".
                F.ListView2.Items.Cast(Of ListViewItem).First(Function(i) i.Text.StartsWith(id & " ")).Selected = True
            End Sub)
    End Sub

    <Fact>
    Public Sub Les_droits_d_un_admin_sont_donnes_relus_et_ouvrent_ses_onglets()
        CreerAdmin("ADA901", "admin9", "pw9")
        Enroler("ADA901", "admin9-index")
        OuvrirSessionAdmin()
        ChoisirAdminAcces("ADA901", "admin9")
        Assert.Equal("ADA901", Sur(Function() F.Lab_id_user_acces_beltarix.Text))
        Sur(Sub()
                F.check_Recensement.Checked = True
                F.check_Reglage.Checked = True
                F.Check_Historique.Checked = True
            End Sub)
        Appuyer(Function() F.btnValider_Acces_beltarix)
        ' The box is unchecked without saving, and then the admin is picked again. Recensement
        ' reading True afterwards shows the boxes are reloaded from the saved rights.
        Sur(Sub() F.check_Recensement.Checked = False)
        ChoisirAdminAcces("ADA901", "admin9")
        ' The order is Recensement, F_user, Reglage, Historique, Acces: the three saved rights are
        ' on and the two others off.
        Assert.Equal({True, False, True, True, False}, Sur(Function() {F.check_Recensement.Checked, F.check_F_user.Checked, F.check_Reglage.Checked, F.Check_Historique.Checked, F.Check_Acces.Checked}))
        ConnecterAdmin("admin9", "pw9", "admin9-index")
        Attendre(Function() F.LinkLabel1.Visible AndAlso F.Lab_idUtilisateur_beltarix.Text = "ADA901")
        Assert.True(Sur(Function() F.T_Recensement.Enabled AndAlso F.T_historique_beltarix.Enabled))
        Assert.False(Sur(Function() F.T_First_User.Enabled OrElse F.T_Acces_beltarix.Enabled))
    End Sub

    <Fact>
    Public Sub Un_admin_bloque_ne_se_connecte_plus_jusqu_a_son_deblocage()
        CreerAdmin("ADA902", "admin92", "pw92")
        OuvrirSessionAdmin()
        ChoisirAdminAcces("ADA902", "admin92")
        ' An admin not yet blocked shows "Bloquer" on the button; one click blocks it.
        Assert.Equal("Bloquer", Sur(Function() F.BtnBloquer_user_beltarix.Text))
        Appuyer(Function() F.BtnBloquer_user_beltarix)
        ViderMessages()
        ConnecterAdmin("admin92", "pw92", Nothing)
        Assert.Contains("bloqué", DernierMessage())
        ' ConnecterAdmin logged out the ADA001 session before trying admin92, so the session is
        ' opened again before unblocking.
        OuvrirSessionAdmin()
        ChoisirAdminAcces("ADA902", "admin92")
        ' The same button now reads "Débloquer", and a second click unblocks the admin.
        Assert.Equal("Débloquer", Sur(Function() F.BtnBloquer_user_beltarix.Text))
        Appuyer(Function() F.BtnBloquer_user_beltarix)
        ConnecterAdmin("admin92", "pw92", Nothing)
        ' After unblocking, the password is accepted and the finger step opens. That is enough
        ' here; the half-done login is closed right after.
        Attendre(Function() TypeOf F.currentForm Is FrmVerificarion_fp_User_beltarix AndAlso F.currentForm.Visible)
        DeconnecterAdmin()
    End Sub

    <Fact>
    Public Sub Le_journal_des_admins_se_lit_en_entier_par_nom_par_jour_et_par_mois()
        OuvrirSessionAdmin()
        ' One trace is dated 5 March 2020 and the other today (Now as yyyy-MM-dd), so the day and
        ' month filters below each keep only one of them.
        Sql("INSERT INTO trace_users (idtrace, IdUser, nom, action, heure, date_, updated_at, is_deleted) VALUES ('TA1001', 'ADA001', 'Journal A10 ancien', 'essai', '08:00', '2020-03-05', datetime('now'), 0), ('TA1002', 'ADA001', 'Journal A10 recent', 'essai', '09:00', @p0, datetime('now'), 0)", Now.ToString("yyyy-MM-dd"))
        ' Only names starting with "Journal A10" are kept, so traces left by other tests do not
        ' change the counts.
        Dim noms = Function() Sur(Function() F.dtgv_users_beltarix.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).Where(Function(n) n.StartsWith("Journal A10")).ToArray())
        Appuyer(Function() F.Guna2ImageButton15)
        Assert.Equal(2, noms().Length)
        ' The name filter "A10 anc" keeps the older trace only.
        Sur(Sub() F.Guna2TextBox4.Text = "A10 anc")
        Assert.Equal({"Journal A10 ancien"}, noms())
        Sur(Sub()
                F.RB_Journaliers_User_Beltarix_treace.Checked = True
                F.Date_trace_beltarix.Value = Now
            End Sub)
        ' The day filter on today keeps only the recent trace, although the name box still holds
        ' "A10 anc" from the step before.
        Appuyer(Function() F.Guna2ImageButton4)
        Assert.Equal({"Journal A10 recent"}, noms())
        Sur(Sub()
                F.RB_Mensuel_U_beltarix_Trace.Checked = True
                ' The month filter on 20 March 2020 keeps the trace of 5 March 2020: the same
                ' month, but another day.
                F.Date_trace_beltarix.Value = New Date(2020, 3, 20)
            End Sub)
        Appuyer(Function() F.Guna2ImageButton4)
        Assert.Equal({"Journal A10 ancien"}, noms())
    End Sub

    <Fact>
    Public Sub Une_section_une_option_et_un_cours_global_s_ajoutent_et_le_cours_se_supprime()
        OuvrirSessionAdmin()
        Appuyer(Function() F.Guna2ImageButton23)
        Sur(Sub() F.txtdenom_section_program.Text = "Section A11")
        Appuyer(Function() F.btnValider_Section)
        Assert.Contains("Section A11", Sur(Function() F.ListBox_Section_prog.Items.Cast(Of String).ToList()))
        Appuyer(Function() F.Guna2ImageButton22)
        Sur(Sub()
                F.CoSection_progr.SelectedItem = "Section A11"
                F.txtDenom_Option_Program.Text = "Option A11"
            End Sub)
        Appuyer(Function() F.BtnValider_option_prog)
        Assert.Contains("Option A11", Sur(Function() F.ListBox_Option_prog.Items.Cast(Of String).ToList()))
        ' The option row stores the section picked in the combo.
        Assert.Equal("Section A11", Sql("SELECT Section FROM option_ WHERE Option_ = 'Option A11'").Rows(0)(0))
        ' Renamed after being picked in the list, the option keeps its section.
        Sur(Sub()
                F.ListBox_Option_prog.SelectedItem = "Option A11"
                F.txtDenom_Option_Program.Text = "Option A11 renommée"
            End Sub)
        Appuyer(Function() F.BtnValider_option_prog)
        ' The renamed row must still hold "Section A11", so renaming keeps the section the option
        ' had.
        Assert.Equal("Section A11", Sql("SELECT Section FROM option_ WHERE Option_ = 'Option A11 renommée'").Rows(0)(0))
        Appuyer(Function() F.Guna2ImageButton24)
        Sur(Sub() F.txtCours_prog.Text = "Cours A11")
        Appuyer(Function() F.btnAjouter_cours_prog)
        Assert.Contains("Cours A11", Sur(Function() F.ListBox_cours_prog.Items.Cast(Of String).ToList()))
        Sur(Sub() F.ListBox_cours_prog.SelectedItem = "Cours A11")
        ' The deletion is confirmed with Yes, and OK is put back in Finally, as in
        ' DeconnecterAdmin.
        Programme.Reponse = DialogResult.Yes
        Try
            Appuyer(Function() F.btnSupprimer_cours_prog)
        Finally
            Programme.Reponse = DialogResult.OK
        End Try
        Assert.DoesNotContain("Cours A11", Sur(Function() F.ListBox_cours_prog.Items.Cast(Of String).ToList()))
        ' The course leaves the list but its row stays, marked is_deleted = 1, which comes back as
        ' a Long.
        Assert.Equal(1L, Sql("SELECT is_deleted FROM cours_global WHERE Cours = 'Cours A11'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Nouveau_apres_une_section_ou_une_option_choisie_en_ajoute_une_autre()
        OuvrirSessionAdmin()
        For Each nom In {"Section A11b", "Section A11c"}
            ' Before each "Nouveau", the section already saved is selected; FirstOrDefault gives
            ' Nothing on the first pass, when it does not exist yet. The second name must then be
            ' added, not written over the selected one.
            Sur(Sub() F.ListBox_Section_prog.SelectedItem = F.ListBox_Section_prog.Items.Cast(Of String).FirstOrDefault(Function(x) x = "Section A11b"))
            Appuyer(Function() F.Guna2ImageButton23)
            Sur(Sub() F.txtdenom_section_program.Text = nom)
            Appuyer(Function() F.btnValider_Section)
        Next
        For Each nom In {"Option A11b", "Option A11c"}
            Sur(Sub() F.ListBox_Option_prog.SelectedItem = F.ListBox_Option_prog.Items.Cast(Of String).FirstOrDefault(Function(x) x = "Option A11b"))
            Appuyer(Function() F.Guna2ImageButton22)
            Sur(Sub()
                    F.CoSection_progr.SelectedItem = "Section A11b"
                    F.txtDenom_Option_Program.Text = nom
                End Sub)
            Appuyer(Function() F.BtnValider_option_prog)
        Next
        ' Both sections and both options exist, so a selection made before "Nouveau" does not turn
        ' the save into a rename.
        Assert.Equal(2, Sql("SELECT COUNT(*) FROM section WHERE Section IN ('Section A11b', 'Section A11c')").Rows(0)(0))
        Assert.Equal(2, Sql("SELECT COUNT(*) FROM option_ WHERE Option_ IN ('Option A11b', 'Option A11c')").Rows(0)(0))
    End Sub
End Class
