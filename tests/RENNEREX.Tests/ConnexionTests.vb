''' <summary>
''' J2, J3: choice of school, year and cycle, then the school user's login and its rules.
''' </summary>
Public Class ConnexionTests
    <Fact>
    Public Sub Un_utilisateur_se_connecte_et_recoit_ses_droits()
        CreerEcole("EC0101", "Institut Connexion")
        CreerUtilisateur("US0101", "EC0101", "Primaire", "caissier", "mdp1", droits:=False)
        Sql("UPDATE previlege SET Finance = 1 WHERE iduser = 'US0101'")
        ChoisirEcole("Institut Connexion", "Primaire")
        Assert.Equal("EC0101", Sur(Function() F.lab_IdEcole.Text))
        Connecter("caissier", "mdp1")
        Attendre(Function() F.Lab_idUtilisateur.Text = "US0101")
        Assert.True(Sur(Function() F.T_Finance.Enabled))
        Assert.False(Sur(Function() F.T_Administration.Enabled))
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM trace WHERE idutilisateur = 'US0101' AND action LIKE 'CONNEXION AU SYSTEME%'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Un_mauvais_mot_de_passe_ou_un_compte_bloque_est_refuse()
        CreerEcole("EC0102", "Institut Refus")
        CreerUtilisateur("US0102", "EC0102", "Primaire", "bloque", "mdp2", etat:="inactif")
        ChoisirEcole("Institut Refus", "Primaire")
        ViderMessages()
        Connecter("bloque", "faux")
        Assert.Contains("incorrect", DernierMessage())
        Connecter("bloque", "mdp2")
        Assert.Contains("bloqué", DernierMessage())
        Assert.NotEqual("US0102", Sur(Function() F.Lab_idUtilisateur.Text))
    End Sub
End Class
