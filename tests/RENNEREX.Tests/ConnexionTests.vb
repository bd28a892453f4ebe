''' <summary>
''' Choice of school, year and cycle (remembered), the school user's login and its rules,
''' logout, change of password and photo.
''' </summary>
Public Class ConnexionTests
    <Fact>
    Public Sub Un_utilisateur_se_connecte_et_recoit_ses_droits()
        ' A school whose name holds the chosen one, and that the name search reads first.
        CreerEcole("EC0100", "Grand Institut Connexion")
        CreerEcole("EC0101", "Institut Connexion")
        ' The user is created without rights and then granted Finance alone, so the test can tell
        ' a granted tab (Finance enabled) from a withheld one (Administration disabled).
        CreerUtilisateur("US0101", "EC0101", "Primaire", "caissier", "mdp1", droits:=False)
        Sql("UPDATE previlege SET Finance = 1 WHERE iduser = 'US0101'")
        ChoisirEcole("Institut Connexion", "Primaire")
        Assert.Equal("EC0101", Sur(Function() F.lab_IdEcole.Text))
        Connecter("caissier", "mdp1")
        Attendre(Function() F.Lab_idUtilisateur.Text = "US0101")
        Assert.True(Sur(Function() F.T_Finance.Enabled))
        Assert.False(Sur(Function() F.T_Administration.Enabled))
        ' Exactly one login trace is expected for this user, so a single login must write exactly
        ' one row.
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM trace WHERE idutilisateur = 'US0101' AND action LIKE 'CONNEXION AU SYSTEME%'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Un_mauvais_mot_de_passe_ou_un_compte_bloque_est_refuse()
        CreerEcole("EC0102", "Institut Refus")
        ' The account is marked inactive but keeps a known password. This lets the test check both
        ' refusals: a wrong password first, then the right password on the blocked account.
        CreerUtilisateur("US0102", "EC0102", "Primaire", "bloque", "mdp2", etat:="inactif")
        ChoisirEcole("Institut Refus", "Primaire")
        ViderMessages()
        Connecter("bloque", "faux")
        Assert.Contains("incorrect", DernierMessage())
        Connecter("bloque", "mdp2")
        Assert.Contains("bloqué", DernierMessage())
        ' After both refusals, the user id label must not hold the blocked user's id.
        Assert.NotEqual("US0102", Sur(Function() F.Lab_idUtilisateur.Text))
    End Sub

    <Fact>
    Public Sub Le_choix_retenu_sert_au_demarrage_suivant()
        CreerEcole("EC0103", "Institut Memoire")
        Try
            ' retenir:=True stores the choice in the application settings, which the Finally block
            ' resets.
            ChoisirEcole("Institut Memoire", "Primaire", retenir:=True)
            ' Next start: the saved settings are read again and the school choice opens as Form1_Load opens it.
            Sur(Sub()
                    Global.RENNEREX.My.MySettings.Default.Reload()
                    ' The labels are emptied so the assertion below can only pass if the reopened
                    ' choice form fills them again from the saved settings.
                    F.lab_IdEcole.Text = "" : F.Lab_Cycle.Text = "" : F.Lab_annee.Text = ""
                    F.Openchildreform(New FrmChoix_Ecole())
                End Sub)
            ' Reaching the login form shows that the remembered choice skipped the school choice.
            Attendre(Function() TypeOf F.currentForm Is FrmConnexion AndAlso F.currentForm.Visible)
            Assert.Equal({"EC0103", "Primaire", Annee}, Sur(Function() {F.lab_IdEcole.Text, F.Lab_Cycle.Text, F.Lab_annee.Text}))
        Finally
            ' Resetting in Finally keeps the remembered school from carrying into later tests,
            ' even when an assertion fails.
            Sur(Sub() Global.RENNEREX.My.MySettings.Default.Reset())
        End Try
    End Sub

    <Fact>
    Public Sub La_deconnexion_ferme_la_session()
        CreerEcole("EC0104", "Institut Sortie")
        CreerUtilisateur("US0104", "EC0104", "Primaire", "sortant", "mdp4")
        ChoisirEcole("Institut Sortie", "Primaire")
        Connecter("sortant", "mdp4")
        Attendre(Function() F.Lab_idUtilisateur.Text = "US0104" AndAlso F.T_Finance.Enabled)
        ' Programme.Reponse is Yes only around the logout click and goes back to OK in Finally, so
        ' later tests find it at OK.
        Programme.Reponse = DialogResult.Yes
        Try
            Appuyer(Function() F.Guna2GradientButton14)
        Finally
            Programme.Reponse = DialogResult.OK
        End Try
        ' Logout must return to the school choice, clear the school id and disable the tabs.
        Attendre(Function() TypeOf F.currentForm Is FrmChoix_Ecole)
        Assert.False(Sur(Function() F.T_Finance.Enabled))
        Assert.Equal("", Sur(Function() F.lab_IdEcole.Text))
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM trace WHERE idutilisateur = 'US0104' AND action LIKE 'DECONNEXION AU SYSTEME%'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Le_mot_de_passe_et_la_photo_changent_apres_l_ancien_mot_de_passe()
        CreerEcole("EC0105", "Institut Passe")
        CreerUtilisateur("US0105", "EC0105", "Primaire", "changeant", "ancien")
        ChoisirEcole("Institut Passe", "Primaire")
        Connecter("changeant", "ancien")
        Attendre(Function() F.Lab_idUtilisateur.Text = "US0105" AndAlso Not F.currentForm.Visible)
        Dim photo = ImageA("photo_a_0105", Color.Green)
        Cliquer(Function() F.Photo_profil_user)
        Attendre(Function() TypeOf F.currentForm Is FrmModifier_PassWord AndAlso F.currentForm.Visible)
        ViderMessages()
        ' The old password is the only value that changes between the two calls; the photo and the
        ' new password stay the same.
        Dim modifier = Sub(ancien As String)
                           Sur(Sub()
                                   Dim m = CType(F.currentForm, FrmModifier_PassWord)
                                   m.OpenFileDialog1.FileName = photo ' the file the user picks by clicking the photo
                                   m.check_photo_user.Checked = True
                                   m.txtAncien_PW.Text = ancien
                                   m.txtNauveau_passwod_user.Text = "nouveau"
                                   m.txtconfirm_Nouveau_PW_user.Text = "nouveau"
                                   m.BtnValider1.PerformClick()
                               End Sub)
                       End Sub
        ' With a wrong old password the change is refused.
        modifier("faux")
        Assert.Contains("ancien mot de passe incorrect", DernierMessage())
        Programme.Reponse = DialogResult.Yes
        Try
            modifier("ancien")
        Finally
            Programme.Reponse = DialogResult.OK
        End Try
        Attendre(Function() TypeOf F.currentForm Is FrmChoix_Ecole)
        ' The stored photo must be byte for byte the chosen PNG file.
        Assert.Equal(File.ReadAllBytes(photo), CType(Sql("SELECT Photo FROM utilisateur WHERE idutilisateur = 'US0105'").Rows(0)(0), Byte()))
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM trace WHERE idutilisateur = 'US0105' AND action LIKE 'DECONNEXION AU SYSTEME%'").Rows(0)(0))
        ChoisirEcole("Institut Passe", "Primaire")
        ' After the change, the old password is refused and only the new one logs in.
        Connecter("changeant", "ancien")
        Assert.Contains("incorrect", DernierMessage())
        Connecter("changeant", "nouveau")
        Attendre(Function() F.Lab_idUtilisateur.Text = "US0105" AndAlso Not F.currentForm.Visible)
    End Sub
End Class

''' <summary>Gestures of helper a's tests that the shared harness has no step for.</summary>
Friend Module OutilsA
    ''' <summary>A mouse click on a control that has no PerformClick (a picture, a label).</summary>
    Public Sub Cliquer(c As Func(Of Control))
        ' c() is evaluated again for each use, so the function must keep returning the same
        ' control.
        Sur(Sub()
                Montrer(c())
                Appeler(c(), "OnClick", EventArgs.Empty)
            End Sub)
    End Sub

    Private Sub Appeler(c As Control, methode As String, e As EventArgs)
        ' The lookup needs an instance method with one parameter of exactly the argument's type,
        ' and includes protected On… methods inherited from Control. When none matches, m is
        ' Nothing and Invoke throws a NullReferenceException.
        Dim m = c.GetType().GetMethod(methode, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing)
        m.Invoke(c, {e})
    End Sub

    ''' <summary>Brings the control's tab pages (itself if it is one) to the front, outermost first, as the user clicks their tabs.</summary>
    Public Sub Montrer(c As Control)
        Dim pages As New List(Of TabPage)
        Dim p As Control = c
        While p IsNot Nothing
            ' Only a TabPage that sits directly in a TabControl counts. Inserting at index 0 puts
            ' outer pages before inner ones: for a button on page B inside a TabControl on page A,
            ' the list is [A, B].
            If TypeOf p Is TabPage AndAlso TypeOf p.Parent Is TabControl Then pages.Insert(0, CType(p, TabPage))
            p = p.Parent
        End While
        For Each page In pages
            ' Selecting outermost first makes each inner TabControl visible before its own page is
            ' chosen.
            CType(page.Parent, TabControl).SelectedTab = page
        Next
    End Sub

    ''' <summary>Clicks a button on its tab; a button the user cannot reach (closed tab, disabled button) fails.</summary>
    Public Sub Appuyer(b As Func(Of Button))
        Sur(Sub()
                Montrer(b())
                ' CanSelect is false when the control or one of its parents is hidden or disabled,
                ' so the test fails where a user could not click.
                Assert.True(b().CanSelect, b().Name & " ne peut pas être cliqué")
                b().PerformClick()
            End Sub)
    End Sub

    Public Sub Touche(c As Func(Of Control), k As Keys)
        ' Unlike DonneesH.Touche, the control is taken as a function and the key goes through
        ' Appeler inside Sur.
        Sur(Sub() Appeler(c(), "OnKeyDown", New KeyEventArgs(k)))
    End Sub

    ''' <summary>A click on a row of a grid.</summary>
    Public Sub CliquerLigne(g As Func(Of DataGridView), ligne As Integer)
        Sur(Sub()
                Montrer(g())
                ' The current cell is set before the event so that any handler reading the current
                ' row sees the clicked row. The event args give column 0, the row, a local point
                ' of (1, 1) and one left click.
                g().CurrentCell = g().Rows(ligne).Cells(0)
                Appeler(g(), "OnCellMouseClick", New DataGridViewCellMouseEventArgs(0, ligne, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
            End Sub)
    End Sub

    ''' <summary>A picture file of one colour, as the user picks it in the file dialog.</summary>
    Public Function ImageA(nom As String, couleur As Color) As String
        ' The file has a fixed name in the temporary folder and is overwritten on each run. It is
        ' a 16×16 PNG filled with a single colour.
        Dim chemin = Path.Combine(Path.GetTempPath(), nom & ".png")
        Using b As New Bitmap(16, 16)
            Using g = Graphics.FromImage(b)
                g.Clear(couleur)
            End Using
            b.Save(chemin, Imaging.ImageFormat.Png)
        End Using
        Return chemin
    End Function
End Module
