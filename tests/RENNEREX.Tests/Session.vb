''' <summary>
''' A school and its users put in the program's database, and the school user's session opened
''' through the program's own screens (school choice, then login), as a user does.
''' </summary>
Public Module Session
    Public ReadOnly Property Annee As String
        Get
            Return $"{Now.Year - 1}-{Now.Year}"
        End Get
    End Property

    Public Sub CreerEcole(id As String, nom As String)
        Sql("INSERT OR REPLACE INTO ecole (idecole, Nom_Ecole, Contact, Email, Adresse, Ville, Commune, etat, updated_at, is_deleted) VALUES (@p0, @p1, '0990000000', 'ecole@test.example', 'Avenue 1', 'Goma', 'Karisimbi', 'actif', datetime('now'), 0)", id, nom)
    End Sub

    ''' <summary>A school user with every right of the Previlege row, or none.</summary>
    Public Sub CreerUtilisateur(id As String, idEcole As String, cycle As String, login As String, motDePasse As String, Optional etat As String = "actif", Optional droits As Boolean = True)
        Sql("INSERT OR REPLACE INTO utilisateur (idutilisateur, Prenom, Nom, Sexe, Contact, Login_, Password_, Profil, IdEcole, Date_, Etat, Cycle, updated_at, is_deleted) VALUES (@p0, 'Jean', @p1, 'M', '0990000001', @p1, @p2, 'Directeur', @p3, date('now'), @p4, @p5, datetime('now'), 0)", id, login, motDePasse, idEcole, etat, cycle)
        Dim v = If(droits, 1, 0)
        Sql("INSERT OR REPLACE INTO previlege (iduser, Administration, Finance, Communication, Cotation, Deliberation, Parametres, RAPPORT, Inscription, Admission, Stat, Palmares, Discipline, Carte_E, Liste_P, IdEcole, updated_at, is_deleted) VALUES (@p0, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p2, datetime('now'), 0)", id, v, idEcole)
    End Sub

    ''' <summary>Picks the school, year and cycle in FrmChoix_Ecole; the login form then opens.</summary>
    Public Sub ChoisirEcole(nom As String, cycle As String, Optional retenir As Boolean = False)
        Programme.Demarrer()
        If Not Sur(Function() TypeOf F.currentForm Is FrmChoix_Ecole) Then
            Sur(Sub() F.Openchildreform(New FrmChoix_Ecole()))
        End If
        Attendre(Function() TypeOf F.currentForm Is FrmChoix_Ecole AndAlso F.currentForm.Visible)
        Sur(Sub()
                Dim choix = CType(F.currentForm, FrmChoix_Ecole)
                choix.coannee_scolaire.Text = Annee
                choix.CoCycle.Text = cycle
                choix.coEcole.Text = nom
                choix.CheckBox1.Checked = retenir
                choix.btnValider_user.PerformClick()
            End Sub)
        Attendre(Function() TypeOf F.currentForm Is FrmConnexion AndAlso F.currentForm.Visible)
    End Sub

    Public Sub Connecter(login As String, motDePasse As String)
        Sur(Sub()
                Dim cnx = CType(F.currentForm, FrmConnexion)
                cnx.txtLogin.Text = login
                cnx.txtPassword.Text = motDePasse
                cnx.btnConnecter.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' A school user's session opened through the program's screens: the school choice, then the
    ''' login (by default school "Lycée Test", user "directeur"). The login form closes itself but
    ''' stays the window's current child form; the session is open once neither it nor the school
    ''' choice shows.
    ''' </summary>
    Public Sub OuvrirSession(Optional cycle As String = "Sécondaire", Optional idEcole As String = "EC0001", Optional nomEcole As String = "Lycée Test",
                             Optional idUtilisateur As String = "US0001", Optional login As String = "directeur", Optional motDePasse As String = "secret")
        CreerEcole(idEcole, nomEcole)
        CreerUtilisateur(idUtilisateur, idEcole, cycle, login, motDePasse)
        Dim ouverte = Function() F.Lab_idUtilisateur.Text = idUtilisateur AndAlso F.lab_IdEcole.Text = idEcole AndAlso F.Lab_Cycle.Text = cycle AndAlso
                          Not (F.currentForm IsNot Nothing AndAlso F.currentForm.Visible AndAlso (TypeOf F.currentForm Is FrmConnexion OrElse TypeOf F.currentForm Is FrmChoix_Ecole))
        If Sur(ouverte) Then Return
        ChoisirEcole(nomEcole, cycle)
        Connecter(login, motDePasse)
        Attendre(ouverte)
    End Sub
End Module
