''' <summary>
''' The program starts, creates its database and shows the school choice in its window.
''' </summary>
Public Class DemarrageTests
    <Fact>
    Public Sub Le_demarrage_cree_la_base_et_montre_le_choix_de_l_ecole()
        Programme.Demarrer()
        ' The school choice must be the first thing shown after startup.
        Assert.True(ChoixAuDemarrage)
        Assert.True(Sur(Function() F.Visible))
        ' sqlite_master lists the tables that startup created in the program's database.
        Dim tables = Sql("SELECT name FROM sqlite_master WHERE type='table'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToList()
        For Each t In {"ecole", "eleve", "admission", "utilisateur", "paiement", "presence"}
            Assert.Contains(t, tables)
        Next
    End Sub

    <Fact>
    Public Sub Un_second_demarrage_est_refuse()
        Programme.Demarrer()
        ViderMessages()
        ' Main runs on its own thread, so the second start's refusal can be observed.
        Dim second As New Threading.Thread(Sub() Program_.Main())
        second.Start()
        ' The 30-second Join limit makes a second start that never returns fail the test instead
        ' of hanging it.
        Assert.True(second.Join(30000), "le second démarrage ne s'arrête pas")
        Assert.Contains("déjà en cours", DernierMessage())
    End Sub
End Class
