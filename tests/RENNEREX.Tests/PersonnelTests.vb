''' <summary>
''' A school user creates a staff account and gives it rights (Paramètres tab); the admin's blocking
''' of a school user; the admin's audit log of the school users.
''' </summary>
Public Class PersonnelTests
    ''' <summary>
    ''' Waits until the id label shows this account's id and the login form is hidden, so the next
    ''' step runs in the new session and not the previous one. Attendre polls every 100 ms and
    ''' throws TimeoutException after 30 seconds if the login never completes.
    ''' </summary>
    Private Shared Sub SeConnecter(ecole As String, login As String, motDePasse As String, id As String)
        ChoisirEcole(ecole, "Sécondaire")
        Connecter(login, motDePasse)
        Attendre(Function() F.Lab_idUtilisateur.Text = id AndAlso Not F.currentForm.Visible)
    End Sub

    ''' <summary>Picks the account in the rights tab's list, as the user clicks it.</summary>
    Private Shared Sub ChoisirCompte(id As String)
        Appuyer(Function() F.Guna2ImageButton6)
        Sur(Sub()
                ' Clearing first leaves exactly one selected item. Matching on the id followed by
                ' a space keeps US070 from picking US0703. First throws when no item carries the
                ' id, and Sur rethrows that as a test failure.
                F.ListView1.SelectedItems.Clear()
                F.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text.StartsWith(id & " ")).Selected = True
            End Sub)
    End Sub

    <Fact>
    Public Sub Un_compte_du_personnel_est_cree_et_n_ouvre_que_ses_onglets()
        CreerEcole("EC1601", "Lycée Personnel A16")
        CreerUtilisateur("US1601", "EC1601", "Sécondaire", "chef16", "pw16")
        SeConnecter("Lycée Personnel A16", "chef16", "pw16", "US1601")
        Appuyer(Function() F.btnNew_user)
        Sur(Sub()
                F.txtPrenom_user.Text = "Luc"
                F.txtNom_user.Text = "Caissier16"
                F.coSexe_user.SelectedItem = "M"
                F.txtContact_user.Text = "0994444161"
                F.txtLogin_user.Text = "caisse16"
                F.txtpasswod_user.Text = "pc16"
                F.txtconfirmPW_user.Text = "pc16"
                F.coProfil_User.SelectedItem = "Caissier(e)"
            End Sub)
        ' The id is read before saving: nothing in the test types it, so btnNew_user has filled it
        ' in. The SQL check and ChoisirCompte below look the account up by it.
        Dim id = Sur(Function() F.txtid_user.Text)
        Appuyer(Function() F.btnValider_user)
        ' The account is stored with the school and cycle of the session that created it; the form
        ' has no fields for these.
        Assert.Equal("EC1601 Sécondaire caisse16", Sql("SELECT IdEcole || ' ' || Cycle || ' ' || Login_ FROM utilisateur WHERE idutilisateur = @p0", id).Rows(0)(0))
        ChoisirCompte(id)
        Sur(Sub()
                F.check_finance.Checked = True
                F.check_administration.Checked = True ' opens the group of its sub-tabs' boxes
                F.check_Inscrip.Checked = True
                F.Check_Liste_presence.Checked = True
            End Sub)
        Appuyer(Function() F.btnValider_Acces)
        ChoisirCompte(id)
        ' Read back after choosing the account again, so the boxes show what btnValider_Acces
        ' stored. Admission, which was never checked, stays False.
        Assert.Equal({True, True, True, False}, Sur(Function() {F.check_finance.Checked, F.check_Inscrip.Checked, F.Check_Liste_presence.Checked, F.check_admission.Checked}))
        SeConnecter("Lycée Personnel A16", "caisse16", "pc16", id)
        Assert.True(Sur(Function() F.T_Finance.Enabled AndAlso F.T_Inscription.Enabled AndAlso F.T_Presence.Enabled))
        ' The new account opens only the tabs of its checked boxes; Paramètres, where rights are
        ' given, stays closed to it.
        Assert.False(Sur(Function() F.T_Admission.Enabled OrElse F.T_Parametres.Enabled OrElse F.T_communication.Enabled))
    End Sub

    <Fact>
    Public Sub Un_utilisateur_bloque_ne_se_connecte_plus_jusqu_a_son_deblocage()
        CreerEcole("EC0702", "Lycée Blocage A7")
        CreerUtilisateur("US0702", "EC0702", "Sécondaire", "chef07", "pw07")
        CreerUtilisateur("US0703", "EC0702", "Sécondaire", "agent07", "pa07", droits:=False)
        SeConnecter("Lycée Blocage A7", "chef07", "pw07", "US0702")
        ChoisirCompte("US0703")
        Assert.Equal("Bloquer", Sur(Function() F.btnBloquer_Acces.Text))
        Appuyer(Function() F.btnBloquer_Acces)
        ' The failing login calls ChoisirEcole and Connecter directly, because SeConnecter would
        ' wait for a session that never opens and time out. ViderMessages makes DernierMessage
        ' report this attempt's message box.
        ChoisirEcole("Lycée Blocage A7", "Sécondaire")
        ViderMessages()
        Connecter("agent07", "pa07")
        Assert.Contains("bloqué", DernierMessage())
        SeConnecter("Lycée Blocage A7", "chef07", "pw07", "US0702")
        ChoisirCompte("US0703")
        Assert.Equal("Débloquer", Sur(Function() F.btnBloquer_Acces.Text))
        Appuyer(Function() F.btnBloquer_Acces)
        ' This only succeeds if unblocking took effect; otherwise SeConnecter times out.
        SeConnecter("Lycée Blocage A7", "agent07", "pa07", "US0703")
    End Sub

    <Fact>
    Public Sub Le_journal_de_l_ecole_se_lit_en_entier_par_nom_par_jour_et_par_mois()
        CreerEcole("EC1001", "Lycée Journal A10")
        CreerUtilisateur("US1001", "EC1001", "Sécondaire", "chef10", "pw10")
        ' Two rows from March 2020: one for this school, and one for school EC9999, which no
        ' filter of this school's journal may show.
        Sql("INSERT INTO trace (idtrace, idutilisateur, nom, action, heure, date_, IdEcole, Cycle, updated_at, is_deleted) VALUES ('TR1001', 'US1001', 'Ancien A10', 'essai', '08:00', '2020-03-05', 'EC1001', 'Sécondaire', datetime('now'), 0), ('TR1002', 'US9999', 'Autre ecole A10', 'essai', '08:00', '2020-03-05', 'EC9999', 'Sécondaire', datetime('now'), 0)")
        SeConnecter("Lycée Journal A10", "chef10", "pw10", "US1001")
        ' A function, so each call reads the grid afresh on the window thread: cell 2 (the name)
        ' and cell 3 (the action, trimmed), joined by a bar.
        Dim lignes = Function() Sur(Function() F.dtgv_trace.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value) & "|" & CStr(r.Cells(3).Value).Trim()).ToArray())
        Appuyer(Function() F.Guna2ImageButton7)
        ' Today's login of chef10 comes before the 2020 row, and the EC9999 row is left out.
        Assert.Equal({"Jean chef10|CONNEXION AU SYSTEME", "Ancien A10|essai"}, lignes())
        ' Typing in the box filters by name without pressing any button.
        Sur(Sub() F.Guna2TextBox8.Text = "Ancien")
        Assert.Equal({"Ancien A10|essai"}, lignes())
        Sur(Sub()
                F.RB_Journalier_tr.Checked = True
                F.date_trace.Value = Now
            End Sub)
        Appuyer(Function() F.Guna2ImageButton18)
        Assert.Equal({"Jean chef10|CONNEXION AU SYSTEME"}, lignes())
        Sur(Sub()
                F.RB_Mensuel_tr.Checked = True
                F.date_trace.Value = New Date(2020, 3, 20)
            End Sub)
        ' The monthly filter on 20 March 2020 keeps the row of 5 March, so only the month and year
        ' are compared.
        Appuyer(Function() F.Guna2ImageButton18)
        Assert.Equal({"Ancien A10|essai"}, lignes())
    End Sub
End Class
