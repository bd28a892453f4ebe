Imports System.Reflection

''' <summary>
''' Fee types and instalments, a pupil's payment (by name or fingerprint, overpayment
''' dialog, receipt), the receipt journal and reprint.
''' </summary>
Public Class FinanceTests
    ''' <summary>A fee type and its instalments (name, amount, ...), entered on the fee set-up tab.</summary>
    Private Shared Sub CreerFrais(nom As String, solde As String, ParamArray tranches() As String)
        ' The fee is created in its own call before the loop because each instalment below selects
        ' it by name in CoType_frais. The currency is always USD here.
        Sur(Sub()
                Montrer(F.btnValider_Param_frais)
                F.Guna2ImageButton9.PerformClick()
                F.txtDenom_frais.Text = nom
                F.coDevise_Frais.SelectedItem = "USD"
                F.txtSolde_Frais.Text = solde
                F.btnValider_Param_frais.PerformClick()
            End Sub)
        ' tranches is read in pairs, an instalment name and then its amount. ("1ère Tranche",
        ' "100", "2è Tranche", "200") gives two passes, with i = 0 and i = 2. The count must be
        ' even, or tranches(i + 1) is out of range on the last pass.
        For i = 0 To tranches.Length - 1 Step 2
            ' The pair is copied into locals declared inside the loop. Each lambda therefore
            ' captures its own iteration's values rather than the loop variable.
            Dim t = tranches(i), m = tranches(i + 1)
            Sur(Sub()
                    F.CoType_frais.SelectedItem = nom
                    F.Guna2ImageButton10.PerformClick()
                    F.cotranche_frais.SelectedItem = t
                    F.txtMontant_Frais_.Text = m
                    F.btnValiderParam_tranche_Frais.PerformClick()
                End Sub)
        Next
    End Sub

    ''' <summary>A pupil admitted for the year in this class's promotion of the session's school.</summary>
    Private Shared Sub CreerEleve(id As String, nom As String, prenom As String)
        ' Every pupil goes into the same promotion F-P1, whose sigle F-PROMO is the one the trace
        ' text in the remaining-balance test expects.
        Sql("INSERT OR REPLACE INTO promotion (idpromotion, Denommination, Sigle, IdEcole, Cycle, updated_at, is_deleted) VALUES ('F-P1', 'Promotion F', 'F-PROMO', 'EC0001', 'Sécondaire', datetime('now'), 0)")
        ' Postnom is always 'Finance', which is why searches type "<Nom> Finance" and the receipt
        ' name reads "Mumbere Finance Dieudonne". The trailing arguments fill @p0, @p1 and so on
        ' in order.
        Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Postnom, Prenom, Sexe, IdEcole, Annee_scolaire, updated_at, is_deleted) VALUES (@p0, @p1, 'Finance', @p2, 'M', 'EC0001', @p3, datetime('now'), 0)", id, nom, prenom, Annee)
        ' The admission uses the pupil id as its own id (@p0 appears twice) and ties the pupil to
        ' F-P1 for the same year as the eleve row.
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Annee_scolaire, Cycle, updated_at, is_deleted) VALUES (@p0, @p0, 'F-P1', 'EC0001', @p1, 'Sécondaire', datetime('now'), 0)", id, Annee)
    End Sub

    ''' <summary>A fingerprint of the pupil, enrolled as the reader does it, put in fp_eleve.</summary>
    Private Shared Sub EnregistrerEmpreinte(idEleve As String, doigt As String)
        ' modele is set only inside the OnEnroll handler, so the Serialize call below relies on
        ' that event having been raised during PlaceFinger.
        Dim modele As DPFP.Template = Nothing
        Dim lecteur As New DPFP.Gui.Enrollment.EnrollmentControl()
        AddHandler lecteur.OnEnroll, Sub(c As Object, masque As Integer, t As DPFP.Template, ByRef etat As DPFP.Gui.EventHandlerStatus) modele = t
        lecteur.PlaceFinger(doigt)
        Dim octets As Byte() = Nothing
        ' Serialize fills octets by reference. Those bytes are stored as FTemp under an idfp equal
        ' to the pupil id, with FingerMask 1.
        modele.Serialize(octets)
        Sql("INSERT OR REPLACE INTO fp_eleve (idfp, IdEleve, FTemp, FingerMask, IdEcole, updated_at, is_deleted) VALUES (@p0, @p0, @p1, 1, 'EC0001', datetime('now'), 0)", idEleve, octets)
    End Sub

    ''' <summary>Types a name in the payment tab's search box and presses Enter.</summary>
    Private Shared Sub ChercherParNom(nom As String)
        Sur(Sub()
                Montrer(F.txtrehercherE_F)
                F.txtrehercherE_F.Text = nom
                ' The text goes on the outer box, but the key is raised on the first TextBox
                ' nested in it. First() throws if there is none.
                Dim boite = F.txtrehercherE_F.Controls.OfType(Of TextBox).First()
                ' OnKeyDown is protected, so it is reached through reflection on Control with
                ' NonPublic binding and given an Enter KeyEventArgs.
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(boite, {New KeyEventArgs(Keys.Enter)})
            End Sub)
    End Sub

    ''' <summary>
    ''' Fee, new payment id, instalment and amount on the payment tab, then Valider; returns when
    ''' the click is handled or the overpayment dialog waits for the user.
    ''' </summary>
    Private Shared Sub Payer(frais As String, tranche As String, montant As String)
        ' fini becomes True only after PerformClick returns, which lets the wait below tell a
        ' finished click from one still held by the overpayment dialog.
        Dim fini = False
        Sur(Sub()
                F.CoTypefrais_F.SelectedItem = frais
                F.Guna2ImageButton14.PerformClick()
                F.cotranche_F.SelectedItem = tranche
                F.txtMontantPaye_F.Text = montant
                ' The click is posted with BeginInvoke instead of being run in place, so this
                ' lambda returns before the click's handler runs. Whatever that handler waits on
                ' cannot hold up the lambda.
                F.BeginInvoke(New Action(Sub()
                                             F.BtnValider_Paiement.PerformClick()
                                             fini = True
                                         End Sub))
            End Sub)
        ' On an overpayment the caller must then drive the dialog itself, as
        ' Le_surplus_va_sur_les_tranches_suivantes does.
        Attendre(Function() fini OrElse Dialogue() IsNot Nothing)
    End Sub

    Private Shared Function Paiements(idEleve As String) As DataTable
        ' ORDER BY rowid keeps the order in which rows were inserted. Resume_ and the tests'
        ' sequence assertions depend on that order.
        Return Sql("SELECT Tranche, Montant, Description, Qr FROM paiement WHERE IdEleve = @p0 ORDER BY rowid", idEleve)
    End Function

    Private Shared Function Resume_(idEleve As String) As String()
        ' Each row becomes "Description:Montant", with the amount passed through CDbl, so a stored
        ' 40 reads "40" and a payment of 60 reads "60".
        Return Paiements(idEleve).Rows.Cast(Of DataRow).Select(Function(r) r("Description").ToString().Trim() & ":" & CDbl(r("Montant"))).ToArray()
    End Function

    ''' <summary>The rows a report viewer of the main window shows in its grid named "DataSet1".</summary>
    Private Shared Function LignesRecu(viewer As Func(Of Microsoft.Reporting.WinForms.ReportViewer)) As List(Of DataGridViewRow)
        Return Sur(Function()
                       ' Find searches nested controls because its second argument is True. With
                       ' no such grid the function returns an empty list, so count assertions fail
                       ' instead of throwing.
                       Dim g = viewer().Controls.Find("DataSet1", True).OfType(Of DataGridView).FirstOrDefault()
                       Return If(g Is Nothing, New List(Of DataGridViewRow), g.Rows.Cast(Of DataGridViewRow).ToList())
                   End Function)
    End Function

    Private Shared Function Dialogue() As FrmChoisir_Tranche
        ' Only a visible instance counts, so a hidden FrmChoisir_Tranche left open does not end or
        ' block the waits on Dialogue().
        Return Application.OpenForms.OfType(Of FrmChoisir_Tranche).FirstOrDefault(Function(x) x.Visible)
    End Function

    <Fact>
    Public Sub Un_type_de_frais_et_ses_tranches_se_creent()
        OuvrirSession()
        ' The instalments 100 + 200 add up to the solde of 300. Une_saisie_fautive_est_refusee
        ' instead uses 200 + 150.
        CreerFrais("Minerval F17", "300", "1ère Tranche", "100", "2è Tranche", "200")
        Dim frais = Sql("SELECT IdFrais, Devise, Solde FROM frais WHERE Denom = 'Minerval F17' AND IdEcole = 'EC0001'")
        Assert.Equal(1, frais.Rows.Count)
        Assert.Equal("USD", frais.Rows(0)("Devise"))
        Assert.Equal(300.0, frais.Rows(0)("Solde"))
        Dim tranches = Sql("SELECT Tranche, Montant FROM tranche WHERE IdFrais = @p0 ORDER BY Tranche", frais.Rows(0)("IdFrais"))
        ' Rows are sorted by their Tranche text, and "1ère" sorts before "2è" because '1' comes
        ' before '2'.
        Assert.Equal({"1ère Tranche:100", "2è Tranche:200"}, tranches.Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CDbl(r(1))))
        ' The new fee must also appear in the payment tab's fee list, read as strings.
        Assert.Contains("Minerval F17", Sur(Function() F.CoTypefrais_F.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()))
    End Sub

    <Fact>
    Public Sub Un_paiement_par_empreinte_est_enregistre_avec_son_QR_et_son_recu()
        OuvrirSession()
        CreerFrais("Minerval F18", "300", "1ère Tranche", "100", "2è Tranche", "200")
        CreerEleve("F-E18", "Mumbere", "Dieudonne")
        ' A pupil's print read before this one that holds no template.
        Sql("INSERT OR REPLACE INTO fp_eleve (idfp, IdEleve, FTemp, FingerMask, IdEcole, updated_at, is_deleted) VALUES ('F-E17', 'F-E17', NULL, 1, 'EC0001', datetime('now'), 0)")
        EnregistrerEmpreinte("F-E18", "f-e18-index")
        Sur(Sub()
                Montrer(F.VerificationControl2)
                ' "Doigt": the payment tab's reader becomes the active one.
                F.Check_fp1.Checked = False
                F.Check_fp1.Checked = True
                F.VerificationControl2.PlaceFinger("f-e18-index")
            End Sub)
        ' The matching print is shown by the pupil id in txtIdE_F.
        Assert.Equal("F-E18", Sur(Function() F.txtIdE_F.Text))
        Payer("Minerval F18", "1ère Tranche", "40")
        ' 40 out of 100 leaves the instalment unfinished, so the description starts with
        ' "Accompte". The remaining-balance test shows "Solde" once the instalment is completed.
        Assert.Equal({"Accompte de 1ère Tranche Pour Minerval F18:40"}, Resume_("F-E18"))
        ' Qr holds image bytes. Decoding them with Image.FromStream and finding a positive width
        ' is enough here.
        Using qr = Image.FromStream(New MemoryStream(CType(Paiements("F-E18").Rows(0)("Qr"), Byte())))
            Assert.True(qr.Width > 0)
        End Using
        Assert.Equal(1, LignesRecu(Function() F.Report_Recu).Count)
        Assert.Equal("Mumbere Finance Dieudonne", LignesRecu(Function() F.Report_Recu)(0).Cells("NomEleve").Value)
    End Sub

    <Fact>
    Public Sub Le_journal_liste_les_recus_et_en_reimprime_un()
        OuvrirSession()
        ' A single instalment of 300 uses the whole solde, so both payments of 10 and 20 fit in
        ' it.
        CreerFrais("Minerval F19", "300", "1ère Tranche", "300")
        CreerEleve("F-E19", "Kahindo", "Journal")
        ChercherParNom("Kahindo Finance")
        Payer("Minerval F19", "1ère Tranche", "10")
        ChercherParNom("Kahindo Finance")
        Payer("Minerval F19", "1ère Tranche", "20")
        Sur(Sub()
                Montrer(F.dtgv_JRecu)
                ' The journal is filtered by typing the pupil's name in this box.
                F.Guna2TextBox13.Text = "Kahindo Finance"
            End Sub)
        ' Cell 1 of each journal row holds the pupil id and cell 4 the amount.
        Dim journal = Sur(Function() F.dtgv_JRecu.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value) & ":" & CDbl(r.Cells(4).Value)).ToList())
        ' Sorting makes the check independent of the grid's row order.
        Assert.Equal({"F-E19:10", "F-E19:20"}, journal.OrderBy(Function(x) x))
        Sur(Sub()
                ' The row with amount 20 is selected, and its column-2 cell becomes current before
                ' the click.
                Dim ligne = F.dtgv_JRecu.Rows.Cast(Of DataGridViewRow).First(Function(r) CDbl(r.Cells(4).Value) = 20)
                F.dtgv_JRecu.CurrentCell = ligne.Cells(2)
                ' OnCellMouseClick is protected, so it is invoked through reflection. The event
                ' arguments give column 2, the row's index and a left click at 5,5 within the
                ' cell.
                GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.dtgv_JRecu,
                    {New DataGridViewCellMouseEventArgs(2, ligne.Index, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))})
            End Sub)
        Dim recu = LignesRecu(Function() F.ReportViewer2)
        Assert.Equal(1, recu.Count)
        ' The reprint shows only the chosen receipt, with Montant as the text "20".
        Assert.Equal("20", recu(0).Cells("Montant").Value)
    End Sub

    <Fact>
    Public Sub Le_reste_a_payer_suit_les_paiements_et_la_trace_nomme_l_eleve_et_le_frais()
        OuvrirSession()
        CreerFrais("Minerval F20", "300", "1ère Tranche", "100", "2è Tranche", "200")
        CreerEleve("F-E20", "Kasereka", "Xavier")
        ChercherParNom("Kasereka Finance")
        Assert.Equal("F-E20", Sur(Function() F.txtIdE_F.Text))
        Payer("Minerval F20", "1ère Tranche", "40")
        ' After each payment the form is cleared: the pupil is looked up again.
        ChercherParNom("Kasereka Finance")
        Sur(Sub()
                F.CoTypefrais_F.SelectedItem = "Minerval F20"
                F.Guna2ImageButton14.PerformClick()
                F.cotranche_F.SelectedItem = "1ère Tranche"
            End Sub)
        ' The first instalment is 100 and 40 is paid, so 100 - 40 = 60 remains. txtSommePayer then
        ' shows 40 paid out of the fee's 300.
        Assert.Equal("60", Sur(Function() F.txtReste_A_Payer_F.Text))
        Assert.Equal("40USD/300USD", Sur(Function() F.txtSommePayer.Text))
        ' Paying the exact 60 completes the instalment, so this payment's description starts with
        ' "Solde".
        Payer("Minerval F20", "1ère Tranche", "60")
        Assert.Equal({"Accompte de 1ère Tranche Pour Minerval F20:40", "Solde de 1ère Tranche Pour Minerval F20:60"}, Resume_("F-E20"))
        ' The leading % matches any prefix. The 40 payment's trace ends in "40 USD", so only the
        ' 60 payment matches, giving a count of 1.
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM trace WHERE action LIKE '%Kasereka Finance Xavier de F-PROMO pour le Minerval F20 : 60 USD'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Le_surplus_va_sur_les_tranches_suivantes()
        OuvrirSession()
        CreerFrais("Minerval F21", "300", "1ère Tranche", "100", "2è Tranche", "100", "3è Tranche", "100")
        CreerEleve("F-E21", "Masika", "Surplus")
        ChercherParNom("Masika Finance")
        ' Reponse is set to Yes for this test only. The Finally restores OK even when an assertion
        ' fails.
        Programme.Reponse = DialogResult.Yes
        Try
            ' 250 on the first instalment of 100: 150 goes to the dialog.
            Payer("Minerval F21", "1ère Tranche", "250")
            Attendre(Function() Dialogue() IsNot Nothing)
            Sur(Sub() Dialogue().cotranche_F.SelectedItem = "2è Tranche")
            ' 250 - 100 = 150 is carried over. The second instalment still needs 100, so 150 - 100
            ' = 50 is left.
            Assert.Equal({"150", "100", "50"}, Sur(Function() {Dialogue().txtMontantPaye_F.Text, Dialogue().txtReste_A_Payer_F.Text, Dialogue().txtreste_a_rembourser.Text}))
            ' 150 on the second instalment of 100: 50 is left for the third.
            Sur(Sub() Dialogue().BtnValider_Paiement.PerformClick())
            Sur(Sub() Dialogue().cotranche_F.SelectedItem = "3è Tranche")
            ' After the second instalment takes 100, the dialog shows the remaining 50.
            Assert.Equal("50", Sur(Function() Dialogue().txtMontantPaye_F.Text))
            Sur(Sub() Dialogue().BtnValider_Paiement.PerformClick())
            Attendre(Function() Dialogue() Is Nothing)
        Finally
            Programme.Reponse = DialogResult.OK
        End Try
        ' The first and second instalments are completed at 100 each ("Solde"), and 50 of 100 goes
        ' to the third ("Accompte").
        Assert.Equal({"Solde de 1ère Tranche Pour Minerval F21:100", "Solde de 2è Tranche Pour Minerval F21:100", "Accompte de 3è Tranche Pour Minerval F21:50"}, Resume_("F-E21"))
        ' The receipt lists the pupil's payments of the day.
        Assert.Equal({"100", "100", "50"}, LignesRecu(Function() F.Report_Recu).Select(Function(r) CStr(r.Cells("Montant").Value)).OrderByDescending(Function(m) CDbl(m)))
    End Sub

    <Fact>
    Public Sub Une_saisie_fautive_est_refusee()
        OuvrirSession()
        ' An instalment beyond the fee's amount.
        ViderMessages()
        ' 200 + 150 = 350 exceeds the solde of 300. The second instalment is refused, and only the
        ' first is stored.
        CreerFrais("Minerval F22", "300", "1ère Tranche", "200", "2è Tranche", "150")
        Assert.Contains("au de la du solde", DernierMessage())
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM tranche t JOIN frais f ON f.IdFrais = t.IdFrais WHERE f.Denom = 'Minerval F22'").Rows(0)(0))
        ' A payment without an amount.
        CreerEleve("F-E22", "Kavira", "Faute")
        ChercherParNom("Kavira Finance")
        ' Messages are cleared so that DernierMessage reports this payment's refusal and not an
        ' earlier message.
        ViderMessages()
        Payer("Minerval F22", "1ère Tranche", "")
        Assert.Contains("montant payé", DernierMessage())
        ' The refused payment writes no paiement row.
        Assert.Equal(0, Paiements("F-E22").Rows.Count)
    End Sub
End Class
