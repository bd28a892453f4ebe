' Hosts child forms inside the main window and handles the two buttons that register students.
' Openchildreform covers PanelchildreenForm with a white panel holding a spinning indicator, then
' swaps out the form held in currentForm and embeds the new one. After a short wait it removes the
' overlay. The inscription handler turns the photo and QR image into byte arrays, then either
' inserts or updates depending on the button caption, and clears the entry controls. The admission
' handler first refuses a student who is already admitted. Both handlers copy the IDs into the
' Lab_ labels, may open FrmFiche_Admission, and then call SyncManager and
' ExecuterRemplissageVisuel.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Threading
Imports Accord.Video.DirectShow
Imports Accord.Vision.Detection
Imports Accord.Vision.Detection.Cascades
Imports Accord.Video
Imports System.Security.Cryptography
Imports Guna.UI2.WinForms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Async Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The method is an Async Sub, so callers cannot await it: control returns to them at the
    ''' Await, and the overlay is removed about 300 ms later on the UI thread. currentForm is the
    ''' only hosted child; a new call closes and disposes the previous one.
    ''' </summary>
    Public Async Sub Openchildreform(ByVal childrenform As Form)
        Dim loadingPanel As New Guna.UI2.WinForms.Guna2Panel()
        Dim progress As New Guna.UI2.WinForms.Guna2ProgressIndicator()

        Try
            ' --- Chargement initial du panneau  (1ère capture) ---
            Me.PanelchildreenForm.SuspendLayout()


            ' The size is copied by hand because layout is suspended and Fill docking has not
            ' resized the panel yet, and the centring below needs real dimensions.
            loadingPanel.Size = Me.PanelchildreenForm.ClientSize
            loadingPanel.Dock = DockStyle.Fill
            loadingPanel.BackColor = Color.White

            progress.Size = New Size(120, 120)
            progress.AutoStart = True
            ' Integer division centres the indicator; for an 800x600 panel it lands at
            ' ((800-120)\2, (600-120)\2) = (340, 240).
            progress.Location = New Point(
                    (loadingPanel.Width - progress.Width) \ 2,
                    (loadingPanel.Height - progress.Height) \ 2
                )

            loadingPanel.Controls.Add(progress)
            Me.PanelchildreenForm.Controls.Add(loadingPanel)
            ' The overlay is added and raised before the old form goes away, so the area stays
            ' covered during the swap.
            loadingPanel.BringToFront()

            ' --- Fermeture du formulaire actuel (2e capture) ---
            If currentForm IsNot Nothing Then
                ' The old form is removed from the panel's Controls before it is disposed, so the
                ' panel no longer lists a disposed child.
                currentForm.Close()
                Me.PanelchildreenForm.Controls.Remove(currentForm)
                currentForm.Dispose()
            End If

            ' --- Préparation du nouveau formulaire (3e capture) ---


            currentForm = childrenform
            ' WinForms refuses to add a top-level Form to another control's Controls collection,
            ' so TopLevel must be False first.
            childrenform.TopLevel = False
            childrenform.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            childrenform.AutoScaleMode = AutoScaleMode.Dpi
            childrenform.Dock = DockStyle.Fill

            ' Ajout du formulaire tout en conservant le loadingPanel au-dessus
            Me.PanelchildreenForm.Controls.Add(childrenform)
            ' The panel's Tag also points to the hosted form, alongside currentForm.
            Me.PanelchildreenForm.Tag = childrenform
            ' SendToBack followed by BringToFront on the overlay keeps the new form hidden until
            ' the delay has passed.
            childrenform.SendToBack()     ' Place le form derrière le loadingPanel
            loadingPanel.BringToFront()   ' Garde le loadingPanel visible

            ' --- Chargement final (4e capture) ---
            Me.PanelchildreenForm.ResumeLayout(True)
            ' Update paints the form at once behind the overlay, so it is already drawn when the
            ' overlay is lifted.
            childrenform.Visible = True
            childrenform.Update()

            ' Attendre que le formulaire soit complètement chargé
            Await Task.Delay(300)

            ' Retirer le loadingPanel
            progress.Stop()
            ' Disposing the overlay also disposes the indicator it contains.
            Me.PanelchildreenForm.Controls.Remove(loadingPanel)
            loadingPanel.Dispose()

            ' Mettre le nouveau formulaire au premier plan
            childrenform.BringToFront()
            childrenform.Focus()

        Catch ex As Exception
            ' Restaurer l'état de fenêtre en cas d'erreur
            Me.PanelchildreenForm.ResumeLayout(True)
            ' The catch cannot tell which step failed, so it removes the overlay only if it was
            ' added, and still shows the new form.
            If Me.PanelchildreenForm.Controls.Contains(loadingPanel) Then
                Me.PanelchildreenForm.Controls.Remove(loadingPanel)
            End If
            If childrenform IsNot Nothing Then
                childrenform.Visible = True
                childrenform.BringToFront()
            End If
        End Try
    End Sub
    ' ENREGISTREMENT DE L'INSCRIPTION ET MODIFICATION D'INSCRIPTION D'UN ELEVE
    Private Async Sub BtnEnregistrer_Click(sender As Object, e As EventArgs) Handles BtnEnregistrer_ins.Click
        ' The button caption chooses the mode: "Enregistrer" inserts a new inscription under a
        ' freshly created admission ID, and any other caption updates the student and sets the
        ' caption back to "Enregistrer".
        Try
            If txtid_E_Ins.Text = "" Then ' verifie si l'utilisateur n'a pas choisie d'id
                MsgBox("Aucun ID elève fourni", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            If coPromotion_E_ins.SelectedIndex = -1 Then  'verifie si l'utilisateur a choisie une classe 
                MsgBox("Aucune classe n'a été sélectionnée", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            ' ----------------- Chargement de la Photo ( Compressée) ---------

            Dim photoBytes As Byte() = Nothing
            ' A file picked through OpenFileDialog1 wins when check_photo_ is ticked. Otherwise
            ' the photo currently shown is compressed, and if there is no image photoBytes stays
            ' Nothing.
            If check_photo_.Checked AndAlso Not String.IsNullOrEmpty(OpenFileDialog1.FileName) Then
                Try
                    ' Image.FromFile locks the file until the image is disposed; the Using block
                    ' releases that lock.
                    Using originalImage As Image = Image.FromFile(OpenFileDialog1.FileName)
                        photoBytes = CompressImageToBytes(originalImage, 70L)
                    End Using
                Catch ex As Exception
                    ' An unreadable photo cancels the whole save rather than saving without it.
                    MsgBox("Impossible de lire ou compresser l'image sélectionnée : " & ex.Message, MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            Else
                If photo.Image IsNot Nothing Then
                    photoBytes = CompressImageToBytes(photo.Image, 70L)
                End If
            End If
            '-------
            Dim qrBytes As Byte() = Nothing
            If Pic_QR_E.Image IsNot Nothing Then
                ' Copying into a new Bitmap before the PNG save produces a lossless byte array
                ' without saving the displayed image object itself.
                Using bmp As New Bitmap(Pic_QR_E.Image)
                    Using ms As New System.IO.MemoryStream()
                        bmp.Save(ms, ImageFormat.Png)
                        qrBytes = ms.ToArray()
                    End Using
                End Using
            End If

            ' --------------------------------------------------------

            Dim date_de_naissance As String = date_naiss_El_Ins.Value.ToString("dd/MM/yyyy")

            ' The class chosen by its text is resolved to an ID for this school, and both branches
            ' below use it.
            Dim idprom As String = ChargerForm.chercherIdpromotion(coPromotion_E_ins.Text, lab_IdEcole.Text)
            ' Id_admis is used only by the new-inscription branch.
            Dim Id_admis As String = cc.create_ID("AD", "admission", 5, lab_IdEcole.Text)

            ' The labels are cleared first, so they remain empty in update mode and are filled
            ' only for a new inscription before FrmFiche_Admission can be opened.
            Me.Lab_IdEleve.Text = ""
            Me.Lab_IdAdmission.Text = ""
            Me.Lab_Idpromotion.Text = ""
            Dim nomEleve As String = txtnom_E_Ins.Text & " " & txtpostnom_E_Ins.Text & " " & txtprenom_E_Ins.Text

            If BtnEnregistrer_ins.Text = "Enregistrer" Then

                Me.Lab_IdEleve.Text = txtid_E_Ins.Text
                Me.Lab_IdAdmission.Text = Id_admis
                Me.Lab_Idpromotion.Text = idprom

                ' The birth date is sent as dd/MM/yyyy text, so 5 March 2010 becomes "05/03/2010".
                ' The trace that follows dates its entry as yyyy-MM-dd.
                cc.Save_Inscription_Eleve(Id_admis, txtid_E_Ins.Text, txtnom_E_Ins.Text, txtpostnom_E_Ins.Text, txtprenom_E_Ins.Text, cosexe_E_Ins.Text, txtLieuNaiss_E_Ins.Text, date_de_naissance, txtnationalité_E_Ins.Text, txtNomPere_E_ins.Text, txtNomMere_E_Ins.Text, Me.id_parent_temp, txtAdresse_E_Ins.Text, txtE_mail_E_iNs.Text, txttelephone1_E_Ins.Text, txttelephone2_E_Ins.Text, idprom, txtDossier_E_Ins.Text, photoBytes, Me.lab_IdEcole.Text, Now.ToShortDateString(), Lab_annee.Text, Me.Lab_idUtilisateur.Text, qrBytes)
                cc.trace(Me.Lab_idUtilisateur.Text, Me.Lab_nom_user.Text, "inscription de l'Elève " & nomEleve & " en " & coPromotion_E_ins.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), Me.lab_IdEcole.Text, Me.Lab_Cycle.Text)

                Dim val_msg As MsgBoxResult = MsgBox("Voulez-vous Imprimer la lettre d'admission", MsgBoxStyle.YesNo + vbQuestion, "Confirmation")
                If val_msg = MsgBoxResult.Yes Then
                    ' Openchildreform is not awaited, so the reset below runs while the admission
                    ' form is still loading.
                    Me.Openchildreform(New FrmFiche_Admission())

                End If
            Else
                cc.Update_Inscription_Eleve(txtid_E_Ins.Text, txtnom_E_Ins.Text, txtpostnom_E_Ins.Text, txtprenom_E_Ins.Text, cosexe_E_Ins.Text, txtLieuNaiss_E_Ins.Text, date_de_naissance, txtnationalité_E_Ins.Text, txtNomPere_E_ins.Text, txtNomMere_E_Ins.Text, Me.id_parent_temp, txtAdresse_E_Ins.Text, txtE_mail_E_iNs.Text, txttelephone1_E_Ins.Text, txttelephone2_E_Ins.Text, idprom, txtDossier_E_Ins.Text, photoBytes, Me.lab_IdEcole.Text, Now.ToShortDateString(), Lab_annee.Text, Me.Lab_idUtilisateur.Text, qrBytes)
                cc.trace(Me.Lab_idUtilisateur.Text, Me.Lab_nom_user.Text, "Modification des informations de l'Elève " & nomEleve, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), Me.lab_IdEcole.Text, Me.Lab_Cycle.Text)
                ' Restoring the caption puts the button back into insert mode for the next
                ' student.
                BtnEnregistrer_ins.Text = "Enregistrer"
            End If

            ' Clearing the file name means a later save with check_photo_ ticked finds no file and
            ' falls back to the image shown.
            OpenFileDialog1.FileName = Nothing
            'Reinitialiser la partie de scan empreinte des élèves
            Me.EnrollmentControl1.EnrolledFingerMask = 0
            Me.Panel_emprint.Enabled = False
            cc.annuler(Guna2GroupBox1)
            cc.Annuler_checked(Me)
            photo.Image = My.Resources.Resources.image__2_
            Pic_QR_E.Image = Nothing
            Me.id_parent_temp = ""
            ' The parent link ends here, so the names it locked can be typed again.
            txtNomPere_E_ins.ReadOnly = False : txtNomMere_E_Ins.ReadOnly = False
            ' The identity panel is locked again while the ID box is re-enabled, so the next entry
            ' starts from choosing an ID.
            cc.Enabled_false(Panel_identité_E_Ins)
            txtid_E_Ins.Enabled = True
            btnAdd_Finger_E.Checked = False
            '-----------------------------------------------------


            SyncManager.SyncManuelle_instantane()
            Try
                ' Désactivation du curseur pour signaler que le traitement est en cours
                Me.Cursor = Cursors.WaitCursor

                ' Exécuter le traitement d'enregistrement dans un thread séparé
                Await Task.Run(Sub()

                               End Sub)

                ' Mise à jour de l'interface utilisateur via un appel asynchrone sur le thread principal
                If Me.InvokeRequired Then
                    ' After the Await, execution resumes on the UI thread captured by the WinForms
                    ' synchronization context, so the direct call is the branch normally taken.
                    Me.Invoke(Sub()
                                  ExecuterRemplissageVisuel()
                              End Sub)
                Else
                    ExecuterRemplissageVisuel()
                End If

                ' Réactiver le curseur
                Me.Cursor = Cursors.Default

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
            End Try

            ' The button is disabled even when the inner Try reported an error, because that Try
            ' handles its exception itself.
            BtnEnregistrer_ins.Enabled = False
        Catch ex As Exception
            ' Errors from validation, lookups or the save itself end up here, after which the form
            ' is not reset.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try


    End Sub

    ''' <summary>
    ''' Admits an already registered student to a class using the admission ID typed in
    ''' txtIdAdmission, instead of creating one as the inscription path does.
    ''' </summary>
    Private Async Sub BtnEnregistrerE_Ad_Click(sender As Object, e As EventArgs) Handles BtnEnregistrerE_Ad.Click
        Try
            ' Or evaluates both sides, and either empty field stops the operation.
            If txtidE_Ad.Text = "" Or txtIdAdmission.Text = "" Then
                MsgBox("Aucun ID Elève ou Admission fourni pour effectuer cette operation", MsgBoxStyle.Critical, "Averitssent")
                Exit Sub
            End If


            Dim nomEleve As String = txtnomE_Ad.Text & " " & txtPostnom_Ad.Text & " " & txtPrenomE_Ad.Text

            Dim idprom As String = ChargerForm.chercherIdpromotion(coPromotionE_Ad.Text, lab_IdEcole.Text)

            ' The duplicate check uses only the student ID, so a student who already has an
            ' admission is refused whichever class is chosen.
            If ChargerForm.TrouverAdmission(txtidE_Ad.Text) Then
                MsgBox("Impossible d'effectuer l'operation, car vous tenter d'Admettre Un meme élève 2 fois", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            Me.Lab_IdEleve.Text = txtidE_Ad.Text
            Me.Lab_IdAdmission.Text = txtIdAdmission.Text
            Me.Lab_Idpromotion.Text = idprom

            ' Unlike the inscription path, no photo, QR or parent data is passed here, only IDs,
            ' dates, the user and the selected sex.
            cc.Save_Admission_Eleve(Me.txtIdAdmission.Text, txtidE_Ad.Text, idprom, Me.lab_IdEcole.Text, Now.ToShortDateString(), Me.Lab_annee.Text, Me.Lab_idUtilisateur.Text, coSexeE_Ad.Text)
            cc.trace(Me.Lab_idUtilisateur.Text, Me.Lab_nom_user.Text, "Admission de l'Elève " & nomEleve & " en " & coPromotionE_Ad.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), Me.lab_IdEcole.Text, Me.Lab_Cycle.Text)

            Dim val_msg As MsgBoxResult = MsgBox("Voulez-vous Imprimer la lettre d'admission", MsgBoxStyle.YesNo + vbQuestion, "Confirmation")
            If val_msg = MsgBoxResult.Yes Then
                ' As in the inscription path, the admission form loads without being awaited while
                ' the sync and refresh below go ahead.
                Me.Openchildreform(New FrmFiche_Admission())
            End If
            SyncManager.SyncManuelle_instantane()
            Try
                ' Désactivation du curseur pour signaler que le traitement est en cours
                Me.Cursor = Cursors.WaitCursor

                ' Exécuter le traitement d'enregistrement dans un thread séparé
                Await Task.Run(Sub()
                               End Sub)

                ' Mise à jour de l'interface utilisateur via un appel asynchrone sur le thread principal
                If Me.InvokeRequired Then
                    Me.Invoke(Sub()
                                  ExecuterRemplissageVisuel()
                              End Sub)
                Else
                    ExecuterRemplissageVisuel()
                End If

                ' Réactiver le curseur
                Me.Cursor = Cursors.Default

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
            End Try

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try

    End Sub
End Class
