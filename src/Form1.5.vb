' Runs the fee-payment, fingerprint-lookup and report-card screens of the main form. A fingerprint
' match on VerificationControl2 fills the pupil fields. Choosing a tranche in cotranche_F fills
' the amounts. BtnValider_Paiement_Click then compares the payment with txtReste_A_Payer_F, stores
' it with a PNG QR image and prints a receipt. One report-card button loads a report into
' ReportViewer1 and another renders it to PDF, counts its pages and stores it, while the Check_fp
' checkboxes switch which verification control and colour-reset timer are live; several buttons
' disable themselves after acting and are re-enabled by the step that must come before them.
Imports System.Data.SQLite
Imports System.IO
Imports System.Net.Http
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Gui
Imports DPFP.Gui.Verification
Imports DPFP.Processing
Imports DPFP.Verification
Imports RENNEREX.CommandClass_
Imports RENNEREX.ModuleAPI
Imports Guna.UI2.WinForms
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.pdf.parser
Imports Microsoft.Reporting.WinForms
Imports MySql.Data.MySqlClient
Imports NHunspell
Imports Newtonsoft.Json
Imports QRCoder
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates, records and prints one payment. It needs a payment id, a tranche and an amount;
    ''' each missing field shows a message and exits before anything is saved. The paid amount is
    ''' compared with the remaining balance in the same way for the label and for the branch, so
    ''' typem always matches the path taken: less is an instalment, equal or more is a settlement.
    ''' </summary>
    Private Sub BtnValider_Paiement_Click(sender As Object, e As EventArgs) Handles BtnValider_Paiement.Click
        Try

            If txtIdPaiement_F.Text = "" Then
                MsgBox("Veuillez activer un paiement ID", MsgBoxStyle.Critical, "Averitssent")

                Exit Sub
            End If

            Dim Reste As Double
            Dim oo As String
            ' oo holds the promotion id found from the promotion name and school; the same value
            ' goes to both the save call and the receipt call.
            oo = ChargerForm.chercherIdpromotion(txtPromotionE_F.Text, lab_IdEcole.Text)
            Dim typem As String = ""

            If cotranche_F.Text = "" Then
                MsgBox("Veuillez renseigner, une tranche dans le champ correspondant")
                Exit Sub
            End If

            If txtMontantPaye_F.Text = "" Then
                MsgBox("Veuillez renseigner, un un montant payé dans  le champ correspondant")
                Exit Sub
            End If

            ' Example: with 50 remaining, paying 30 gives " Accompte de <tranche> Pour <fee
            ' type>", while paying 50 or 80 gives " Solde de ..."; the leading space is part of
            ' the stored label.
            If SafeToDouble(txtMontantPaye_F.Text) < SafeToDouble(txtReste_A_Payer_F.Text) Then
                typem = " Accompte de " + cotranche_F.Text + " Pour " + CoTypefrais_F.Text
            ElseIf SafeToDouble(txtMontantPaye_F.Text) >= SafeToDouble(txtReste_A_Payer_F.Text) Then
                typem = " Solde de " + cotranche_F.Text + " Pour " + CoTypefrais_F.Text
            End If

            ' f is the pupil's full name and is used only in the trace messages below.
            Dim f As String = txtnomE_F.Text + " " + txtpostnomE_F.Text + " " + txtprenomE_F.Text

            ' Pic_QR_E.Image is read right after this call; if it is Nothing, Save throws and the
            ' Catch reports it before any payment is saved.
            Call cc.GenererQRCode(txtIdPaiement_F.Text, Pic_QR_E)

            Dim qrImageByte As Byte()
            Dim memoryStream1 As New MemoryStream()
            Pic_QR_E.Image.Save(memoryStream1, System.Drawing.Imaging.ImageFormat.Png)
            qrImageByte = memoryStream1.ToArray()



            ' Partial payment: the full typed amount is saved and the receipt printed, then the
            ' tranche, amount and validate controls are disabled so a second click cannot record
            ' the same entry again.
            If SafeToDouble(txtMontantPaye_F.Text) < SafeToDouble(txtReste_A_Payer_F.Text) Then

                cc.Save_Paiement(txtIdPaiement_F.Text, txtIdE_F.Text, CoTypefrais_F.Text, typem, cotranche_F.Text, SafeToDouble(txtMontantPaye_F.Text), txtdevise_F.Text, Now.ToString("yyyy-MM-dd"), Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, oo, Lab_idUtilisateur.Text, qrImageByte)
                Call Imprimer_recu_eleve(lab_IdEcole.Text, oo, Lab_annee.Text, txtIdE_F.Text, Now.ToString("yyyy-MM-dd"), txtIdPaiement_F.Text, Report_Recu)
                Call cc.annuler(Me)
                cotranche_F.Enabled = False
                txtMontantPaye_F.Enabled = False
                BtnValider_Paiement.Enabled = False


            ElseIf SafeToDouble(txtMontantPaye_F.Text) = SafeToDouble(txtReste_A_Payer_F.Text) Then

                ' Exact payment: same steps as the partial path, plus a trace entry with the typed
                ' amount and currency.
                cc.Save_Paiement(txtIdPaiement_F.Text, txtIdE_F.Text, CoTypefrais_F.Text, typem, cotranche_F.Text, SafeToDouble(txtMontantPaye_F.Text), txtdevise_F.Text, Now.ToString("yyyy-MM-dd"), Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, oo, Lab_idUtilisateur.Text, qrImageByte)
                Call Imprimer_recu_eleve(lab_IdEcole.Text, oo, Lab_annee.Text, txtIdE_F.Text, Now.ToString("yyyy-MM-dd"), txtIdPaiement_F.Text, Report_Recu)
                Call cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Perception de frais de l'Elève  : " + f + " de " + txtPromotionE_F.Text + " pour le " + CoTypefrais_F.Text + " : " + txtMontantPaye_F.Text + " " + txtdevise_F.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
                Call cc.annuler(Me)
                cotranche_F.Enabled = False
                txtMontantPaye_F.Enabled = False
                BtnValider_Paiement.Enabled = False
            ElseIf SafeToDouble(txtMontantPaye_F.Text) > SafeToDouble(txtReste_A_Payer_F.Text) Then

                ' Overpayment: the surplus is computed first so the user can be told about it.
                ' Example: paying 150 with 100 remaining gives a surplus of 50.
                Rest = SafeToDouble(txtMontantPaye_F.Text) - SafeToDouble(txtReste_A_Payer_F.Text)
                Dim Rep = MsgBox("Vous avez Completer le total pour votre " + cotranche_F.Text + vbCrLf + "Si vous voulez Faire un accompte ou un solde  " & Rest & " " + txtdevise_F.Text + " sur une autre tanche, choisissez 'OUI' et 'NON' pour annuler ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Enregistrement")
                ' On Yes only the remaining balance (100 in the example) is saved for this
                ' tranche. The tranche chooser is then filled for the same fee type and shown
                ' modally so the surplus can go to another tranche, and this handler resumes only
                ' after that dialog closes.
                If Rep = MsgBoxResult.Yes Then
                    Reste = SafeToDouble(txtReste_A_Payer_F.Text)
                    cc.Save_Paiement(txtIdPaiement_F.Text, txtIdE_F.Text, CoTypefrais_F.Text, typem, cotranche_F.Text, SafeToDouble(Reste), txtdevise_F.Text, Now.ToString("yyyy-MM-dd"), Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, oo, Lab_idUtilisateur.Text, qrImageByte)
                    Call cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Perception de frais de l'Elève  : " + f + " de " + txtPromotionE_F.Text + " pour le " + CoTypefrais_F.Text + " : " & Reste & " " + txtdevise_F.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)

                    Retrouver_frais_Dans_Eleve(CoTypefrais_F.Text, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, txtIdE_F.Text, FrmChoisir_Tranche.cotranche_F, txtSommePayer)
                    FrmChoisir_Tranche.ShowDialog()


                Else
                    ' On No the remaining balance is still saved and traced, but the surplus (50
                    ' in the example) is not recorded anywhere; the receipt is printed as in the
                    ' other paths.
                    Reste = SafeToDouble(txtReste_A_Payer_F.Text)
                    cc.Save_Paiement(txtIdPaiement_F.Text, txtIdE_F.Text, CoTypefrais_F.Text, typem, cotranche_F.Text, SafeToDouble(Reste), txtdevise_F.Text, Now.ToString("yyyy-MM-dd"), Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, oo, Lab_idUtilisateur.Text, qrImageByte)
                    Call cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Perception de frais de l'Elève  : " + f + " de " + txtPromotionE_F.Text + " pour le " + CoTypefrais_F.Text + " : " & Reste & " " + txtdevise_F.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
                    Call Imprimer_recu_eleve(lab_IdEcole.Text, oo, Lab_annee.Text, txtIdE_F.Text, Now.ToString("yyyy-MM-dd"), txtIdPaiement_F.Text, Report_Recu)
                    Call cc.annuler(Me)
                    cotranche_F.Enabled = False
                    txtMontantPaye_F.Enabled = False

                    ' This path alone calls SyncManuelle_instantane, and the validate button is
                    ' disabled only after it returns, so an exception there leaves the button
                    ' enabled.
                    Call SyncManager.SyncManuelle_instantane()

                    BtnValider_Paiement.Enabled = False

                End If


            End If


        Catch ex As Exception
            ' Every failure in the handler lands here, including a missing QR image or a failing
            ' save; steps that finished before the exception, such as a save or a trace, are not
            ' undone.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every tranche change and hands the currency, total and remaining-balance boxes to
    ''' Trouver_Tranche_payer; BtnValider_Paiement_Click reads txtReste_A_Payer_F, so it must
    ''' reflect the tranche now selected.
    ''' </summary>
    Private Sub cotranche_F_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cotranche_F.SelectedIndexChanged
        Try

            Trouver_Tranche_payer(CoTypefrais_F.Text, cotranche_F.Text, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, txtIdE_F.Text, txtdevise_F, txtTotal_A_Payer_F, txtReste_A_Payer_F)


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ' Fonction pour remettre la couleur par défaut
    Private Sub ResetControlBackColor1(sender As Object, e As EventArgs)
        Try
            ' Tick handler for resetTimer1, attached in Check_fp1_CheckedChanged with a 2000 ms
            ' interval. Stopping the timer after restoring the colour turns each Start in
            ' VerificationControl2_OnComplete into a single delayed reset.
            VerificationControl2.BackColor = SystemColors.Control
            resetTimer1.Stop()        ' Arrêter le Timer
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    Private Sub VerificationControl2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles VerificationControl2.MouseDoubleClick
    End Sub

    ''' <summary>
    ''' Identifies a pupil from a captured fingerprint. cc.annuler and Report_Recu.Reset run first
    ''' so an earlier pupil's receipt is not left beside a new scan. Every stored template is tried
    ''' in turn and the first verified one wins, so if a print matches several entries, the order
    ''' from GetAllTemplates1 decides. Lookup time grows with the number of enrolled templates.
    ''' </summary>
    Private Sub VerificationControl2_OnComplete(ByVal Control As Object, ByVal FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl2.OnComplete
        Try
            ' Réinitialise le rapport et l'outil de vérification
            Call cc.annuler(Me)

            Report_Recu.Reset()

            ' A single Verification and Result pair is reused for the whole loop; Result is
            ' overwritten by each Verify call, so it is checked right after each one.
            Dim Verificator As New DPFP.Verification.Verification()
            Dim Result As New DPFP.Verification.Verification.Result()

            ' Récupérer tous les templates avec IdEleve
            Dim allTemplates = GetAllTemplates1()
            Dim matchedElevId As String = Nothing

            ' Vérification boucle sur tous les templates
            For Each template In allTemplates
                Verificator.Verify(FeatureSet, template.Item2, Result)
                If Result.Verified Then
                    matchedElevId = template.Item1
                    Exit For ' On s'arrête à la première correspondance
                End If
            Next

            ' Vérifier si une empreinte a été trouvée
            If matchedElevId IsNot Nothing Then
                ' Success is reported as soon as a template matches, even when the query below
                ' finds no admission row for this school and year. In that case the pupil fields
                ' keep their previous values and no name tooltip appears.
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success

                ' Modifier la couleur de fond du PictureBox
                VerificationControl2.BackColor = Color.LightGreen
                resetTimer1.Start()

                ' Affiche un ToolTip avec le nom de l'élève
                myToolTip1.Hide(VerificationControl2)
                ' The pupil must be admitted in the current school and school year; the join
                ' through Admission also supplies the class abbreviation shown in txtPromotionE_F,
                ' and all three values are bound as parameters.
                Dim Req As String = "SELECT e.idEleve,e.Nom, e.Postnom, e.Prenom, p.Sigle FROM eleve e, promotion p, Admission a 
                                        WHERE e.IdEleve=@IdEleve
                                                   AND  a.IdEleve=e.IdEleve 
                                                    AND   a.IdPromotion=p.IdPromotion
                                                      AND a.Annee_scolaire=@An_sc
                                                      AND a.IdEcole=@IdEcole"

                Using cm As New SQLiteCommand(Req, con)
                    cm.Parameters.AddWithValue("@IdEleve", matchedElevId) ' Utilisation de la variable matchedElevId
                    cm.Parameters.AddWithValue("@IdEcole", lab_IdEcole.Text)
                    cm.Parameters.AddWithValue("@An_sc", Lab_annee.Text)

                    Using rdr As SQLiteDataReader = cm.ExecuteReader()
                        If rdr.Read Then
                            txtIdE_F.Text = rdr("IdEleve").ToString
                            txtnomE_F.Text = rdr("Nom").ToString
                            txtpostnomE_F.Text = rdr("postnom").ToString
                            txtprenomE_F.Text = rdr("prenom").ToString
                            txtPromotionE_F.Text = rdr("Sigle").ToString
                            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success

                            myToolTip1.Show("✅ " & rdr("Nom") & " " & rdr("Prenom") & " reconnu", VerificationControl2, 0, VerificationControl2.Height + 5, 3000)
                        End If
                    End Using
                End Using
            Else
                ' Modifier la couleur de fond de la PictureBox en rouge clair
                VerificationControl2.BackColor = Color.LightCoral
                resetTimer1.Start()
                ' A non-match still arms resetTimer1, so the red colour is removed after the same
                ' delay as the green one.
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure

                ' Affiche un ToolTip en cas d'échec de la reconnaissance
                myToolTip1.Show("❌ Empreinte non reconnue", VerificationControl2, 0, VerificationControl2.Height + 5, 3000)

            End If
        Catch ex As Exception
            ' Any exception, including one from the database lookup, reports Failure to the
            ' capture control. The message stays 4 seconds instead of the 3 used for results, and
            ' the colour still resets through resetTimer1.
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure

            ' Couleur de fond en rouge si une erreur se produit
            VerificationControl2.BackColor = Color.IndianRed
            resetTimer1.Start()

            ' Afficher le message d'erreur
            myToolTip1.Show("⚠ Erreur : " & ex.Message, VerificationControl2, 0, VerificationControl2.Height + 5, 4000)


        End Try
    End Sub
    ''' <summary>
    ''' Sends the report now loaded in ReportViewer1 to be printed, after a confirmation. qq is the
    ''' promotion id for copromotion_p. Guna2GradientButton10 enables this button after loading a
    ''' report, and a successful transfer disables it, so each loaded report is sent once; after an
    ''' error the button stays enabled for a retry.
    ''' </summary>
    Private Sub Guna2GradientButton22_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton22.Click

        'Comremettre bulletin


        Dim qq As String = chercherIdpromotion(copromotion_p.Text, lab_IdEcole.Text)

        Dim result1 As MsgBoxResult = MsgBox("Voulez-vous vraiment transférer ce bulletin pour impression ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Avertissement")

        If result1 = MsgBoxResult.Yes Then
            Try


                ' Rafraîchir le rapport et générer le PDF
                ReportViewer1.LocalReport.Refresh()
                ReportViewer1.RefreshReport()

                ' Générer le bytearray du PDF
                Dim pdfBytes As Byte() = ReportViewer1.LocalReport.Render("PDF")

                ' Calculer le nombre de pages du bulletin
                Dim pageCount As Integer = 0
                ' The page count is read back from the rendered bytes with iTextSharp, and the
                ' reader is closed before the stream is disposed. Render("PDF") returns only the
                ' bytes here, so there is no page count without this step.
                Using memoryStream As New MemoryStream(pdfBytes)
                    Dim pdfReader As New iTextSharp.text.pdf.PdfReader(memoryStream)
                    pageCount = pdfReader.NumberOfPages
                    pdfReader.Close()
                End Using

                ' Enregistrer dans la base de données
                cc.SauvegarderBulletinPDF(Guid.NewGuid.ToString, lab_IdEcole.Text, Lab_annee.Text, pdfBytes, "Bulletin", pageCount, Lab_Cycle.Text, qq, Lab_idUtilisateur.Text, Now().ToShortDateString)
                MsgBox("Transfert effectué avec succès !", MsgBoxStyle.Information, "Info")

                ' Traçabilité et réinitialisation
                Call cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Transfert de bulletin de la " + copromotion_p.Text + "a centre d'impression", Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
                Call cc.annuler(Me)
                ' Resetting the viewer after the save means a later transfer needs a fresh report
                ' from Guna2GradientButton10.
                ReportViewer1.Reset()

                ' Désactiver le bouton après l'action
                Guna2GradientButton22.Enabled = False

            Catch ex As Exception
                Dim errorMessage As String = "Erreur lors du transfert : " & ex.Message
                MsgBox(errorMessage, MsgBoxStyle.Critical, "Erreur")


            End Try

        End If


    End Sub

    ''' <summary>
    ''' Makes VerificationControl1 the only live scanner. The other five boxes are unchecked, and
    ''' unchecking Check_fp1 runs its handler, which does nothing unless its box is checked.
    ''' OnComplete is detached from the other five controls, resetTimer1 is stopped and resetTimer
    ''' is armed. Unchecking Check_fp itself changes nothing, so the last selected control stays
    ''' active.
    ''' </summary>
    Private Sub Check_fp_CheckedChanged(sender As Object, e As EventArgs) Handles Check_fp.CheckedChanged
        Try


            If Check_fp.Checked = True Then
                Check_fp1.Checked = False
                Check_fp2.Checked = False
                Check_fp3.Checked = False
                Check_f4.Checked = False
                Check_Fp5.Checked = False

                RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
                RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
                RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
                RemoveHandler VerificationControl5.OnComplete, AddressOf VerificationControl5_OnComplete
                RemoveHandler VerificationControl6.OnComplete, AddressOf VerificationControl6_OnComplete
                RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete ' also wired by Handles: attach once
                AddHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete


                resetTimer1.Stop()

                resetTimer.Interval = 2000 ' 2 secondes

                ' Removing before adding means repeated checks of this box do not stack Tick
                ' handlers on resetTimer.
                RemoveHandler resetTimer.Tick, AddressOf ResetControlBackColor
                AddHandler resetTimer.Tick, AddressOf ResetControlBackColor

                VerificationControl2.Active = False
                VerificationControl3.Active = False
                VerificationControl4.Active = False
                VerificationControl5.Active = False
                VerificationControl6.Active = False
                VerificationControl1.Active = True

            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Same switch, made for VerificationControl2, the scanner that fills the payment fields. It
    ''' also calls cc.annuler and resets Report_Recu first, then arms resetTimer1 with
    ''' ResetControlBackColor1 for the colour feedback of VerificationControl2_OnComplete.
    ''' </summary>
    Private Sub Check_fp1_CheckedChanged(sender As Object, e As EventArgs) Handles Check_fp1.CheckedChanged
        Try
            If Check_fp1.Checked = True Then
                Call cc.annuler(Me)
                Check_fp.Checked = False
                Check_fp2.Checked = False
                Check_fp3.Checked = False
                Check_f4.Checked = False
                Check_Fp5.Checked = False


                Report_Recu.Reset()

                RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
                RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
                RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
                RemoveHandler VerificationControl5.OnComplete, AddressOf VerificationControl5_OnComplete
                RemoveHandler VerificationControl6.OnComplete, AddressOf VerificationControl6_OnComplete
                RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete ' also wired by Handles: attach once
                AddHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete


                ' Stopping resetTimer keeps a pending colour reset from the other mode from firing
                ' after the switch.
                resetTimer.Stop()

                resetTimer1.Interval = 2000 ' 2 secondes

                RemoveHandler resetTimer1.Tick, AddressOf ResetControlBackColor1
                AddHandler resetTimer1.Tick, AddressOf ResetControlBackColor1

                VerificationControl1.Active = False
                VerificationControl2.Active = True
                VerificationControl3.Active = False
                VerificationControl4.Active = False
                VerificationControl5.Active = False
                VerificationControl6.Active = False
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the report card of the searched pupil into ReportViewer1 and enables the transfer
    ''' button. The cycle label picks the layout: both spellings of the secondary cycle use the
    ''' secondary report and "Primaire" the primary one. Any other cycle loads nothing and leaves
    ''' the transfer button as it was.
    ''' </summary>
    Private Sub Guna2GradientButton10_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton10.Click



        If txtrechercher_p.Text = "" Then
            MessageBox.Show(" Veuillez rechercher un éléve dans le champ correspondant ",
                            "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' The brackets let the local variable use the reserved word Type as its name; it holds
            ' the promotion id for copromotion_p.
            Dim [TYpe] = chercherIdpromotion(copromotion_p.Text, lab_IdEcole.Text)

            If Lab_Cycle.Text = "Secondaire" Or Lab_Cycle.Text = "Sécondaire" Then
                Call RapportBulletin_Par_nom_Eleve(lab_IdEcole.Text, [TYpe], Lab_annee.Text, txtrechercher_p.Text, ReportViewer1)

                Guna2GradientButton22.Enabled = True



            ElseIf Lab_Cycle.Text = "Primaire" Then
                Call RapportBulletin_Primaire_Par_nom_Eleve(lab_IdEcole.Text, [TYpe], Lab_annee.Text, txtrechercher_p.Text, ReportViewer1)
                Guna2GradientButton22.Enabled = True
            End If

        Catch ex As Exception

            MessageBox.Show("Une erreur inconnue est survenue : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills listeB_Eleve for the row selected in dtgv_Ecole_p. With no current row the first row
    ''' becomes current, so the list has a default, and an empty grid stops here. When CheckBox1 is
    ''' checked the list is limited to the class in coPromotion_palm; otherwise it covers the year
    ''' in coannee_scolaire.
    ''' </summary>
    Private Sub Guna2GradientButton23_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton23.Click
        Try

            If dtgv_Ecole_p.CurrentRow Is Nothing Then
                ' Si aucune ligne n'est sélectionnée, vérifiez si le DataGridView contient des lignes
                If dtgv_Ecole_p.Rows.Count > 0 Then
                    ' Sélectionne la première ligne (its first visible cell: the id column is hidden)
                    dtgv_Ecole_p.CurrentCell = dtgv_Ecole_p.Rows(0).Cells(1)
                Else
                    ' Si aucune classe n'est présente dans le DataGridView
                    MsgBox("Aucune classe n'est disponible dans la liste.", MsgBoxStyle.Exclamation, "Erreur")
                    Return
                End If
            End If

            ' Cells(0) is the hidden id column. It goes to chercherIdpromotion where other
            ' handlers pass lab_IdEcole.Text, and it is the first argument of both listing calls.
            Dim qq As String = dtgv_Ecole_p.CurrentRow.Cells(0).Value.ToString()

            If CheckBox1.Checked = True Then

                If String.IsNullOrWhiteSpace(coPromotion_palm.Text) Then
                    MsgBox("Aucune classe n'a été choisie.", MsgBoxStyle.Information, "Résultat")
                    Return
                Else
                    Dim typ As String = chercherIdpromotion(coPromotion_palm.Text, qq)
                    Call Lister_Eleves_dans_classePalmares_Par_classe(dtgv_Ecole_p.CurrentRow.Cells(0).Value.ToString(), coannee_scolaire.Text, typ, listeB_Eleve)
                End If

            Else

                If String.IsNullOrWhiteSpace(coannee_scolaire.Text) Then
                    ' Si aucune année n'est sélectionnée
                    MsgBox("Aucune année n'a été choisie.", MsgBoxStyle.Information, "Résultat")
                    Return
                Else
                    Call Lister_Eleves_dans_classePalmares(qq, coannee_scolaire.Text, listeB_Eleve)
                End If

            End If

            Call cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Suivi de pours de l'Elève ", Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
            ' Disabled after a listing; picking another class in coPromotion_palm enables it
            ' again. The early Return paths and errors leave it enabled.
            Guna2GradientButton23.Enabled = False 'Désactiver le bouton


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handles coPromotion_palm; choosing a class re-enables the listing
    ''' button.
    ''' </summary>
    Private Sub Guna2ComboBox2_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles coPromotion_palm.SelectedIndexChanged
        Guna2GradientButton23.Enabled = True

    End Sub
End Class
