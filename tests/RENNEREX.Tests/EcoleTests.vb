Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The school's information; the dashboard's statistics and charts.
''' </summary>
Public Class EcoleTests

    <Fact>
    Public Sub Les_informations_de_l_ecole_sont_enregistrees()
        ' The session belongs to a school of its own, so the contact and logo checks see only this
        ' test's row.
        DonneesH.Session("ECH031", "Complexe H Informations")
        Directory.CreateDirectory(Dossier)
        Dim logo = Path.Combine(Dossier, "logo_h031.png")
        ' The logo is a solid red 40×30 image, so both its size and its colour can be recognized
        ' after the reload.
        Using b As New Bitmap(40, 30)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.Red)
            End Using
            b.Save(logo, Imaging.ImageFormat.Png)
        End Using
        Sur(Sub()
                F.Menu_.SelectedTab = F.T_Parametres
                F.tabcontole_.SelectedTab = F.TabPage1
                ' The edit button unlocks the fields. After a save they are locked again, as
                ' checked below.
                F.editBtn.PerformClick()
                F.txtContactEcole_info.Text = "0997000031"
            End Sub)
        ' PLogo has no PerformClick, so the protected Control.OnClick is invoked through
        ' reflection to raise its Click. The logo path is passed to AvecFichier together with the
        ' click.
        AvecFichier(logo, Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.PLogo, {EventArgs.Empty}))
        ' A width of 40 tells the picked logo apart from any image shown before.
        Attendre(Function() F.PLogo.Image IsNot Nothing AndAlso F.PLogo.Image.Width = 40) ' the picked logo shows
        ViderMessages()
        Sur(Sub() F.BtnValider_Info_Ecole.PerformClick())
        Assert.Contains("mises à jour avec succès", DernierMessage())
        Assert.Equal("0997000031", Sql("SELECT Contact FROM ecole WHERE idecole = 'ECH031'").Rows(0)(0))
        ' After a successful save, both the contact field and the save button are disabled.
        Assert.False(Sur(Function() F.txtContactEcole_info.Enabled OrElse F.BtnValider_Info_Ecole.Enabled))

        ' The reload shows what was stored: the contact, and the logo picked (kept as JPEG).
        Sur(Sub()
                ' Clearing the field and the image first means the reload checks below pass only
                ' if the values came back from the database.
                F.txtContactEcole_info.Text = ""
                F.PLogo.Image = Nothing
                F.Guna2ImageButton5.PerformClick()
            End Sub)
        Assert.Equal("0997000031", Sur(Function() F.txtContactEcole_info.Text))
        Assert.Equal(New Size(40, 30), Sur(Function() F.PLogo.Image.Size))
        ' The pixel at (20, 15) is the centre of the 40×30 image. The loose bounds allow for lossy
        ' JPEG encoding of the pure red.
        Dim pixel = Sur(Function() CType(F.PLogo.Image, Bitmap).GetPixel(20, 15))
        Assert.True(pixel.R > 240 AndAlso pixel.G < 20 AndAlso pixel.B < 20, pixel.ToString())

        ' The name is required: nothing is saved without it.
        Sur(Sub()
                F.editBtn.PerformClick()
                ' An empty name must block the whole save, including the changed contact.
                F.txtNomEcole_info.Text = ""
                F.txtContactEcole_info.Text = "0997000099"
                F.BtnValider_Info_Ecole.PerformClick()
            End Sub)
        Assert.Contains("ne peut pas être vide", DernierMessage())
        ' The stored contact is still the earlier one, so nothing was written.
        Assert.Equal("0997000031", Sql("SELECT Contact FROM ecole WHERE idecole = 'ECH031'").Rows(0)(0))
        ' Reloading discards the unsaved edits left on the form.
        Sur(Sub() F.Guna2ImageButton5.PerformClick())
    End Sub

    ''' <summary>Clicks a refresh button and waits for its reload to end (the cursor comes back).</summary>
    Private Shared Sub Actualiser(bouton As Func(Of Control))
        ' The cast to IButtonControl lets any button type be clicked the same way.
        Sur(Sub() CType(bouton(), IButtonControl).PerformClick())
        ' A default cursor is taken as the sign that the reload has finished.
        Attendre(Function() F.Cursor Is Cursors.Default)
    End Sub

    ''' <summary>A chart series' points as "category=value".</summary>
    Private Shared Function Points(graphique As Func(Of Chart), serie As String) As String
        ' DataPoint keeps a point's category label in the non-public field XText, which is read
        ' through reflection.
        Dim categorie = GetType(DataPoint).GetField("XText", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Points are joined in series order as category=value, so the expected strings also check
        ' the order of the points.
        Return Sur(Function() String.Join(" ", graphique().Series(serie).Points.Select(Function(p) categorie.GetValue(p) & "=" & p.YValues(0))))
    End Function

    <Fact>
    Public Sub Le_tableau_de_bord_compte_les_eleves_admis()
        DonneesH.Session("ECH032", "Complexe H Statistiques")
        ' There are two classes: 1AHS gets one girl and one boy, 2AHS one girl.
        DonneesH.Classe("PH0321", "1AHS", "ECH032")
        DonneesH.Classe("PH0322", "2AHS", "ECH032")
        DonneesH.Inscrire("EH0321", "Kahindo", "Neema", "F", "", "PH0321", "ECH032")
        DonneesH.Inscrire("EH0322", "Kasereka", "Jonas", "M", "", "PH0321", "ECH032")
        DonneesH.Inscrire("EH0323", "Furaha", "Amani", "F", "", "PH0322", "ECH032")
        Sur(Sub() F.Menu_.SelectedTab = F.T_Dashboard)
        Actualiser(Function() F.Guna2ImageButton28)
        ' The labels read boys 1, girls 2, total 3.
        Assert.Equal({"1", "2", "3"}, Sur(Function() {F.Lab_garcon.Text, F.lab_fille.Text, F.lab_effectif.Text}))
        Assert.Equal("Garçons=1 Filles=2", Points(Function() F.Chart4, "Répartition"))
        Assert.Equal("Effectif=3", Points(Function() F.Chart3, "Total"))
        Assert.Equal("1AHS=1 2AHS=0", Points(Function() F.Chart2, "Garçons"))
        Assert.Equal("1AHS=2 2AHS=1", Points(Function() F.Chart2, "Fréquence"))
        ' The Filles series lists 2AHS before 1AHS, and the expected string depends on that order.
        Assert.Equal("2AHS=1 1AHS=1", Points(Function() F.Chart1, "Filles"))

        ' A pupil admitted since (here brought by sync, counters untouched) shows at the next reload.
        DonneesH.Inscrire("EH0324", "Mbusa", "Elie", "M", "", "PH0322", "ECH032")
        Actualiser(Function() F.Guna2ImageButton28)
        ' The boy added in 2AHS raises the totals to 2 boys and 4 pupils, although the effectif
        ' counters were not raised.
        Assert.Equal({"2", "2", "4"}, Sur(Function() {F.Lab_garcon.Text, F.lab_fille.Text, F.lab_effectif.Text}))
        Assert.Equal("2AHS=2 1AHS=2", Points(Function() F.Chart1, "Fréquence"))
    End Sub

    <Fact>
    Public Sub La_connexion_remplit_le_tableau_de_bord_et_les_classes_sans_actualiser()
        ' The school is created without logging in, so the data exists before the login at the
        ' Session call below.
        CreerEcole("ECH036", "Complexe H Connexion")
        DonneesH.Classe("PH0361", "1AHC", "ECH036")
        DonneesH.Classe("PH0362", "2AHC", "ECH036")
        DonneesH.Inscrire("EH0361", "Kahambu", "Sifa", "F", "", "PH0361", "ECH036")
        DonneesH.Inscrire("EH0362", "Paluku", "Moise", "M", "", "PH0362", "ECH036")
        DonneesH.Inscrire("EH0363", "Kavira", "Ruth", "F", "", "PH0362", "ECH036")
        ' The counters as their admissions left them.
        Sql("UPDATE effectif SET F = 1, Frequence = 1 WHERE idpromotion = 'PH0361'")
        Sql("UPDATE effectif SET M = 1, F = 1, Frequence = 2 WHERE idpromotion = 'PH0362'")
        DonneesH.Session("ECH036", "Complexe H Connexion")
        ' The dashboard fills after login without a refresh click, so the test polls until the
        ' total appears.
        Attendre(Function() F.lab_effectif.Text = "3")
        Assert.Equal({"1", "2"}, Sur(Function() {F.Lab_garcon.Text, F.lab_fille.Text}))
        Assert.Equal("Garçons=1 Filles=2", Points(Function() F.Chart4, "Répartition"))
        ' The class names are sorted before comparing, because the combo's order is not checked
        ' here.
        Assert.Equal({"1AHC", "2AHC"}, Sur(Function() F.coPromotionCotation.Items.Cast(Of Object).Select(Function(c) CStr(c)).OrderBy(Function(c) c).ToArray()))
    End Sub

    <Fact>
    Public Sub Actualiser_retire_les_doublons_et_compte_par_classe_et_sexe()
        DonneesH.Session("ECH035", "Complexe H Doublons")
        DonneesH.Classe("PH0351", "1AHD", "ECH035")
        DonneesH.Classe("PH0352", "2AHD", "ECH035")
        DonneesH.Inscrire("EH0351", "Kavugho", "Grace", "F", "", "PH0351", "ECH035")
        DonneesH.Inscrire("EH0352", "Muhindo", "Paul", "M", "", "PH0351", "ECH035")
        DonneesH.Inscrire("EH0353", "Masika", "Esther", "F", "", "PH0352", "ECH035")
        ' Esther admitted a second time in 2AHD on another machine: that admission and the counter it
        ' raised came by sync.
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, Cycle, updated_at, is_deleted) VALUES ('AEH0353b', 'EH0353', 'PH0352', 'ECH035', date('now'), @p0, 'Primaire', datetime('now'), 0)", Annee)
        ' Paul moved from 1AHD to 2AHD: his first admission is archived.
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, Cycle, updated_at, is_deleted) VALUES ('AEH0352a', 'EH0352', 'PH0352', 'ECH035', date('now'), @p0, 'Primaire', datetime('now'), 1)", Annee)
        ' These counters include the duplicated girl's admission in PH0352, with F at 2.
        Sql("UPDATE effectif SET M = 1, F = 1, Frequence = 2 WHERE idpromotion = 'PH0351'")
        Sql("UPDATE effectif SET M = 0, F = 2, Frequence = 2 WHERE idpromotion = 'PH0352'")

        Sur(Sub()
                F.Menu_.SelectedTab = F.T_Administration
                F.Menu_S.SelectedTab = F.T_Stat
            End Sub)
        ' This refresh is the statistics tab's button, not the dashboard's.
        Actualiser(Function() F.Guna2GradientButton21)
        ' The duplicate is counted once: 1 boy, 2 girls, 3 pupils.
        Assert.Equal({"1", "2", "3"}, Sur(Function() {F.lblTotalGarcons.Text, F.lblTotalFilles.Text, F.lblTotalGeneral.Text}))
        Assert.Equal("2AHD=0 1AHD=1", Points(Function() F.Chart1, "Garçons"))
        Assert.Equal("2AHD=1 1AHD=1", Points(Function() F.Chart1, "Filles"))
        ' Both admissions of the duplicated pupil still exist, ordered by is_deleted. The kept one
        ' comes first, and the synced duplicate is marked instead of being removed.
        Assert.Equal({"AEH0353", "AEH0353b"}, Sql("SELECT idadmission FROM admission WHERE IdEleve = 'EH0353' ORDER BY is_deleted").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' SQLite integers come back as Int64, hence 1L.
        Assert.Equal(1L, Sql("SELECT is_deleted FROM admission WHERE idadmission = 'AEH0353b'").Rows(0)(0))
    End Sub
End Class
