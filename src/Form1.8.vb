Imports System.Data.SQLite

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "PARAMETRAGE USER"

    ''' <summary>
    ''' Runs when btnValider_User_conf is clicked. If every required field is filled and both
    ''' password boxes match, it saves the user, passes the user and school ids to
    ''' Definir_parametre, logs the creation, resets the form and starts an immediate sync.
    ''' </summary>
    Private Sub Guna2GradientButton39_Click(sender As Object, e As EventArgs) Handles btnValider_User_conf.Click
        Try
            ' Because Or is used rather than OrElse, every Text is read. Any one empty value among
            ' login, password, last name, first name, profile or school search text blocks the
            ' save. Contact, sex, user id, school id and cycle are not checked here.
            If txtLogin_Config.Text = "" Or txtPw_user_conf.Text = "" Or txtNom_User_conf.Text = "" Or txtPrenom_user_conf.Text = "" Or coProfil_User_config.Text = "" Or txtRechercehe_ecole_User_conf.Text = "" Then
                MsgBox("Veuillez remplir le champ vide", MsgBoxStyle.Critical, "Warning")
            Else
                ' This check runs only after the required fields pass. A mismatch stops the
                ' handler before anything is written or logged.
                If txtPw_user_conf.Text <> txtconfirmPW_user_conf.Text Then
                    MsgBox("Mot de passe non conforme", MsgBoxStyle.Critical, "Warning")
                Else
                    ' This is called with the user picture box before Save_User, which receives
                    ' imgs_user as its photo argument.
                    serializeByte_User(photo_user_conf)
                    ' The creation date is sent as text with a four-digit year, then month and
                    ' day, joined by hyphens. A user created here always gets the state "actif",
                    ' and the cycle is taken from CoCycle's text.
                    cc.Save_User(txtIdUser_conf.Text, txtPrenom_user_conf.Text, txtNom_User_conf.Text, coSexe_user_config.Text, txtContact_user_conf.Text, txtLogin_Config.Text, txtPw_user_conf.Text, coProfil_User_config.Text, imgs_user, txtIdEcole_User_conf.Text, Now.ToString("yyyy-MM-dd"), "actif", CoCycle.Text)
                    ' Receives the same user id and school id that were just passed to Save_User.
                    cc.Definir_parametre(txtIdUser_conf.Text, txtIdEcole_User_conf.Text)
                    ' The logged-in user shown in the two _beltarix labels is recorded as the
                    ' actor. The message names the new user and the school search text, and time
                    ' and date are stored as separate strings.
                    cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "Création d'un First User " & txtNom_User_conf.Text & " " & txtPrenom_user_conf.Text & " Pour l'école " & txtRechercehe_ecole_User_conf.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))
                    ' Restores the default picture and unchecks check_photo_user so that the next
                    ' entry starts without a chosen photo.
                    photo_user_conf.Image = My.Resources.image__2_
                    check_photo_user.Checked = False
                    ' The user grid is reloaded first. Then annuler is applied to the whole form,
                    ' and after that the school list bound to txtnomEcole is reloaded.
                    ChargerForm.afficher_Userconfig(dtgv_User_conf)
                    cc.annuler(Me)
                    ChargerForm.Afficher_les_Ecoles(txtnomEcole)


                    SyncManager.SyncManuelle_instantane()

                    ' The button is disabled after a successful save. It is enabled again by
                    ' generating a new id or by clicking a row of dtgv_User_conf.
                    btnValider_User_conf.Enabled = False

                End If
            End If


        Catch ex As Exception

            ' Every exception from the save path ends up here. Steps that finished before the
            ' failure, such as the save or the trace, are not undone.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try

    End Sub

    Private Sub Guna2TextBox18_TextChanged(sender As Object, e As EventArgs) Handles txtPrenom_user_conf.TextChanged

    End Sub

    Private Sub txtRechercehe_ecole_User_conf_TextChanged(sender As Object, e As EventArgs) Handles txtRechercehe_ecole_User_conf.TextChanged

    End Sub

    ''' <summary>
    ''' Only Enter triggers the lookup. It resolves the typed school name into txtIdEcole_User_conf,
    ''' and that change in turn fires txtIdEcole_User_conf_TextChanged.
    ''' </summary>
    Private Sub txtRechercehe_ecole_User_conf_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRechercehe_ecole_User_conf.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' Empêche le "bip" sonore de Windows

            ChargerForm.Retourner_nom_IdEcole(txtIdEcole_User_conf, txtRechercehe_ecole_User_conf.Text)
        End If
    End Sub

    ''' <summary>
    ''' An empty search box clears the grid instead of reloading every user. Any other text runs a
    ''' search filtered by that text.
    ''' </summary>
    Private Sub Guna2TextBox19_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox19.TextChanged
        If Guna2TextBox19.Text = "" Then
            dtgv_User_conf.Rows.Clear()
        Else
            ChargerForm.rechecher_Userconfig(Guna2TextBox19.Text, dtgv_User_conf)
        End If

    End Sub


    ''' <summary>
    ''' Fills the edit fields from the clicked user. cc.Connect() is called before the Try, so a
    ''' failure there is not handled by this method's Catch.
    ''' </summary>
    Private Sub dtgv_User_conf_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_User_conf.CellMouseClick
        cc.Connect()
        Try
            ' The picture is cleared up front. If no row matches, the box stays empty while the
            ' other fields keep their previous values.
            photo_user_conf.Image = Nothing

            ' is_deleted=0 excludes soft-deleted users. The id comes from the first cell of
            ' CurrentRow, not from e.RowIndex.
            Using ussercmd As New SQLiteCommand("SELECT * FROM Utilisateur  where idutilisateur=@idutilisateur and is_deleted=0", CommandClass_.con)
                ussercmd.Connection = CommandClass_.con
                ' Convert.ToString turns a cell holding Nothing into an empty string. The query
                ' then returns no rows and the loop body never runs.
                ussercmd.Parameters.AddWithValue("@idutilisateur", Convert.ToString(dtgv_User_conf.CurrentRow.Cells(0).Value))
                Using rder As SQLiteDataReader = ussercmd.ExecuteReader
                    While rder.Read()
                        ' Each column is assigned straight to a Text property. A DBNull in any of
                        ' these columns throws, leaving the fields filled up to that point, and
                        ' the Catch shows the message.
                        txtIdUser_conf.Text = rder("idutilisateur")
                        txtPrenom_user_conf.Text = rder("prenom")
                        txtNom_User_conf.Text = rder("Nom")
                        coSexe_user_config.Text = rder("sexe")
                        txtContact_user_conf.Text = rder("contact")
                        txtLogin_Config.Text = rder("login_")
                        ' The stored password goes into both password boxes, so the match check in
                        ' the save handler passes unless one of them is edited.
                        txtPw_user_conf.Text = rder("password_")
                        txtconfirmPW_user_conf.Text = rder("password_")
                        coProfil_User_config.Text = rder("profil")
                        txtIdEcole_User_conf.Text = rder("IdEcole")


                        '-----------TRAITEMENT PHOTO-----------------------
                        Dim ookk_p As Byte() = Nothing
                        ' A NULL photo column shows the bundled default image.
                        If IsDBNull(rder("photo")) Then
                            photo_user_conf.Image = My.Resources.image__2_
                        Else
                            photo_user_conf.Image = Nothing

                            ' The bytes are wrapped in a MemoryStream and decoded by
                            ' Bitmap.FromStream. Bytes that are not a valid image throw and are
                            ' reported by the Catch.
                            ookk_p = rder("photo") 'récupère photo de la DB
                            Dim mssp As New System.IO.MemoryStream(ookk_p) 'Changement de photo en IMAGE

                            photo_user_conf.Image = Bitmap.FromStream(mssp) ''Affichage de l'image dans la picturebox

                        End If
                        '---------------------------------------------

                        btnValider_User_conf.Enabled = True

                    End While
                End Using
            End Using
        Catch ex As Exception

            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")


        End Try

    End Sub

    ''' <summary>
    ''' A non-empty id writes the matching school name into the search box. That box's TextChanged
    ''' handler is empty, so no lookup loop back to the id occurs.
    ''' </summary>
    Private Sub txtIdEcole_User_conf_TextChanged(sender As Object, e As EventArgs) Handles txtIdEcole_User_conf.TextChanged
        If txtIdEcole_User_conf.Text = "" Then

        Else
            ChargerForm.Retourner_nom_Ecole(txtRechercehe_ecole_User_conf, txtIdEcole_User_conf.Text)
        End If
    End Sub

    ''' <summary>
    ''' Choosing a file shows the picture zoomed and checks check_photo_user. Cancelling unchecks it
    ''' but keeps whatever image is already displayed.
    ''' </summary>
    Private Sub photo_user_conf_Click(sender As Object, e As EventArgs) Handles photo_user_conf.Click
        Try

            ' Configuration du dialogue pour sélectionner une image
            OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog2.Title = "Choisir une image"

            ' Afficher le dialogue et vérifier si l'utilisateur a choisi un fichier
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                Try
                    ' Charger l'image dans le PictureBox
                    photo_user_conf.Image = Image.FromFile(OpenFileDialog2.FileName)
                    photo_user_conf.SizeMode = PictureBoxSizeMode.Zoom
                    check_photo_user.Checked = True
                Catch ex As Exception
                    MessageBox.Show("Impossible de charger l'image : " & ex.Message)
                End Try
            Else

                check_photo_user.Checked = False
            End If
        Catch ex As Exception

            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Gives the form a new GUID as the user id and enables saving, so a new user can be entered
    ''' without picking a grid row.
    ''' </summary>
    Private Sub Guna2GradientButton38_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton38.Click
        txtIdUser_conf.Text = Guid.NewGuid.ToString
        btnValider_User_conf.Enabled = True
    End Sub

    ''' <summary>
    ''' An empty school search clears the grid. Any other text fills it with matching schools.
    ''' </summary>
    Private Sub txtrecherche_Shop_TextChanged(sender As Object, e As EventArgs) Handles txtrecherche_Shop.TextChanged
        If txtrecherche_Shop.Text = "" Then
            dtgv_Ecole_.Rows.Clear()

        Else
            ChargerForm.Rechercher_Ecole_configure(txtrecherche_Shop.Text, dtgv_Ecole_)
        End If

    End Sub


#End Region

    ''' <summary>
    ''' CheckBox1 marks that the admin form has been opened. While it is checked the menu item does
    ''' nothing, and the logout link clears it again.
    ''' </summary>
    Private Sub SeConnecterEntantQuAdminSeniorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeConnecterEntantQuAdminSeniorToolStripMenuItem.Click
        If CheckBox1.Checked = True Then Exit Sub
        Openchildreform(FrmConnexion_Admin)
        CheckBox1.Checked = True
    End Sub


    ''' <summary>
    ''' On Yes, the logout is traced for the current user before the school-choice form opens.
    ''' Hiding the name label and the link and unchecking CheckBox1 re-enable the admin menu item.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Dim ree As String
            ree = MsgBox("Voulez-vous vous déconnecter", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Logout")
            If ree = MsgBoxResult.Yes Then
                cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "DECONNEXION AU SYSTEME ", Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))
                Openchildreform(FrmChoix_Ecole)
                Lab_nom_user_beltarix.Visible = False
                CheckBox1.Checked = False
                LinkLabel1.Visible = False
            End If

        Catch ex As Exception

            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try


    End Sub


    Private Sub txtrechercherE_P_TextChanged(sender As Object, e As EventArgs) Handles txtrechercherE_P.TextChanged

    End Sub

    Private Sub cocours_suivi_cote_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cocours_suivi_cote.SelectedIndexChanged

    End Sub

    Private Sub txtnomUser_P_TextChanged(sender As Object, e As EventArgs) Handles txtnomUser_P.TextChanged

    End Sub

    ''' <summary>
    ''' Only the exact texts "actif" and "inactif" change the button. Any other label text leaves
    ''' its caption and enabled state as they were.
    ''' </summary>
    Private Sub Lab_Etat__TextChanged(sender As Object, e As EventArgs) Handles Lab_Etat_.TextChanged
        If Lab_Etat_.Text = "actif" Then
            btnBloquer_Acces.Text = "Bloquer"
            btnBloquer_Acces.Enabled = True
        ElseIf Lab_Etat_.Text = "inactif" Then
            btnBloquer_Acces.Text = "Débloquer"
            btnBloquer_Acces.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The button caption chooses the new state. Change_statut_user receives the column "Etat", the
    ''' new value, the key column "idutilisateur", the user id, the school and the cycle.
    ''' </summary>
    Private Sub btnBloquer_Acces_Click(sender As Object, e As EventArgs) Handles btnBloquer_Acces.Click
        Try
            If btnBloquer_Acces.Text = "Bloquer" Then

                cc.Change_statut_user("Etat", "inactif", "idutilisateur", Lab_id_user_acces.Text, lab_IdEcole.Text, Lab_Cycle.Text)

            ElseIf btnBloquer_Acces.Text = "Débloquer" Then
                cc.Change_statut_user("Etat", "actif", "idutilisateur", Lab_id_user_acces.Text, lab_IdEcole.Text, Lab_Cycle.Text)

            End If
            ' The sync sits outside the If, so it runs even when the caption matched neither
            ' "Bloquer" nor "Débloquer".
            SyncManager.SyncManuelle_instantane()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try

    End Sub

    Private Sub txtid_user_TextChanged(sender As Object, e As EventArgs) Handles txtid_user.TextChanged

    End Sub


    ''' <summary>
    ''' Reloads both the school list in the user-configuration search box and the school grid.
    ''' </summary>
    Private Sub Guna2ImageButton25_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton25.Click

        ChargerForm.Afficher_les_Ecoles(txtRechercehe_ecole_User_conf)
        ChargerForm.afficher_Ecole_configure(dtgv_Ecole_)

    End Sub

    ''' <summary>
    ''' Loads the clicked school into the school fields. Unlike the user handler, each column goes
    ''' through ToString, so NULL values become empty strings instead of throwing.
    ''' </summary>
    Private Sub dtgv_Ecole__CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_Ecole_.CellMouseClick
        cc.Connect()
        Try

            ' With an empty grid nothing is queried. A CurrentRow whose first cell is Nothing
            ' makes ToString throw, and the Catch reports it.
            If dtgv_Ecole_.Rows.Count > 0 Then

                Using cmdEcole As New SQLiteCommand("SELECT * FROM Ecole WHERE IdEcole=@IdEcole   AND is_deleted=0", CommandClass_.con)
                    cmdEcole.Parameters.Clear()
                    cmdEcole.Parameters.AddWithValue("@IdEcole", dtgv_Ecole_.CurrentRow.Cells(0).Value.ToString)

                    Using readerEcole As SQLiteDataReader = cmdEcole.ExecuteReader()

                        While readerEcole.Read()
                            txtid_Ecole.Text = readerEcole("IdEcole").ToString
                            txtnomEcole.Text = readerEcole("Nom_Ecole").ToString
                            txtnomGeran_Ecole.Text = readerEcole("Gerant").ToString
                            txtcontact_Ecole.Text = readerEcole("Contact").ToString
                            txtemail_Ecole.Text = readerEcole("Email").ToString

                            txtRCCM.Text = readerEcole("RCCM").ToString
                            txtIDNAT.Text = readerEcole("IDNAT").ToString

                            txtVille_Ecole.Text = readerEcole("Ville").ToString
                            txtProvince_Ecole.Text = readerEcole("Province").ToString
                            txtCommune_Ecole.Text = readerEcole("Commune").ToString
                            txtcode_P_Ecole.Text = readerEcole("Code").ToString
                            txtNum_Perm_Ecole.Text = readerEcole("Num_perm").ToString
                            TxtAgrement_Ecole.Text = readerEcole("Agrement").ToString
                            txtadresse_shop.Text = readerEcole("Adresse").ToString


                            '-----------TRAITEMENT PHOTO-----------------------
                            Dim bb As Byte() = Nothing 'Déclaration de Byte
                            ' A NULL logo shows the bundled signature image. Otherwise the stored
                            ' bytes are decoded the same way as user photos.
                            If IsDBNull(readerEcole("Logo")) Then
                                logo.Image = My.Resources.sign__1_
                            Else
                                logo.Image = Nothing

                                bb = readerEcole("Logo") 'récupère photo de la DB
                                Dim ms As New System.IO.MemoryStream(bb) 'Changement de photo en IMAGE

                                logo.Image = Bitmap.FromStream(ms) ''Affichage de l'image dans la picturebox

                            End If

                            btnValide_shop.Enabled = True

                        End While
                    End Using
                End Using
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")


        End Try


    End Sub

    ''' <summary>
    ''' Gives the Galrotia user a new GUID and enables the fingerprint button, which the save flow
    ''' expects to be used before saving.
    ''' </summary>
    Private Sub Guna2GradientButton43_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton43.Click
        txtId_user_beltarix.Text = Guid.NewGuid.ToString
        btnAjouter_fp_user_beltarix.Enabled = True
    End Sub

    Private Sub BtnModifier_user_conf_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Resets the school form, restores the default logo and also clears the shared
    ''' check_photo_user flag.
    ''' </summary>
    Private Sub Guna2GradientButton39_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton39.Click
        cc.annuler(Me)
        cc.Annuler_checked(Me)


        logo.Image = My.Resources.sign__1_
        check_photo_user.Checked = False
    End Sub

    ''' <summary>
    ''' Resets the user-configuration form and its photo to the defaults.
    ''' </summary>
    Private Sub Guna2GradientButton42_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton42.Click

        cc.annuler(Me)
        cc.Annuler_checked(Me)


        photo_user_conf.Image = My.Resources.image__2_
        check_photo_user.Checked = False
    End Sub

    Private Sub btnModifier_user_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Resets the form and restores Photo_user to the default picture.
    ''' </summary>
    Private Sub Guna2GradientButton44_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton44.Click
        cc.annuler(Me)
        cc.Annuler_checked(Me)


        Photo_user.Image = My.Resources.image__2_
        check_photo_user.Checked = False
    End Sub

    Private Sub Guna2ImageButton26_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton26.Click
        ChargerForm.afficher_Userconfig(dtgv_User_conf)
    End Sub

    ''' <summary>
    ''' The trace grid is always filtered by the school and cycle shown in lab_IdEcole and
    ''' Lab_Cycle.
    ''' </summary>
    Private Sub Guna2ImageButton7_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton7.Click

        ChargerForm.afficher_tracer(lab_IdEcole.Text, Lab_Cycle.Text, dtgv_trace)

    End Sub

    ''' <summary>
    ''' An empty filter clears the trace grid. Any other text filters the traces by name within the
    ''' current school and cycle.
    ''' </summary>
    Private Sub Guna2TextBox8_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox8.TextChanged
        If Guna2TextBox8.Text = "" Then
            dtgv_trace.Rows.Clear()

        Else
            ChargerForm.afficher_trace_Par_nom(lab_IdEcole.Text, Lab_Cycle.Text, Guna2TextBox8.Text, dtgv_trace)

        End If

    End Sub

    ''' <summary>
    ''' If neither radio button is checked, nothing is loaded.
    ''' </summary>
    Private Sub Guna2ImageButton18_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton18.Click

        If RB_Journalier_tr.Checked = True Then

            ' Formatting the picker value and parsing it back with CDate keeps the date but drops
            ' the time of day.
            ChargerForm.afficher_trace_Par_date(lab_IdEcole.Text, Lab_Cycle.Text, CDate(date_trace.Value.ToString("yyyy-MM-dd")), dtgv_trace)
        ElseIf RB_Mensuel_tr.Checked = True Then

            ChargerForm.afficher_trace_Par_Mois(lab_IdEcole.Text, Lab_Cycle.Text, CDate(date_trace.Value.ToString("yyyy-MM-dd")), dtgv_trace)

        End If

    End Sub

    ''' <summary>
    ''' Saves a Galrotia user. The id is checked separately and first, with its own message. No
    ''' school id or cycle is passed, unlike the user-configuration save.
    ''' </summary>
    Private Sub btnValiderConfig_user_Click(sender As Object, e As EventArgs) Handles btnValider_user_beltarix.Click
        Try

            If txtId_user_beltarix.Text = "" Then
                MsgBox("Aucun ID pour l'utilisateur, Veuillez en ajouter", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If
            ' As in the other save, Or evaluates every field. Contact and sex are optional.
            If txtlogin_user_beltarix.Text = "" Or txtpw_user_beltarix.Text = "" Or txtNom_user_beltarix.Text = "" Or txtprenon_user_beltarix.Text = "" Or coprofil_user_beltarix.Text = "" Then
                MsgBox("Veuillez remplir le champ vide", MsgBoxStyle.Critical, "Warning")
            Else
                If txtpw_user_beltarix.Text <> txtconfirPw_user_beltarix.Text Then
                    MsgBox("Mot de passe non conforme", MsgBoxStyle.Critical, "Warning")
                Else
                    ' The Galrotia picture box is passed here, and imgs_user then goes to
                    ' Save_User_galrotia as the photo argument.
                    serializeByte_User(photo_user_beltarix)
                    cc.Save_User_galrotia(txtId_user_beltarix.Text, txtprenon_user_beltarix.Text, txtNom_user_beltarix.Text, coSexe_user_beltarix.Text, txtcontact_user_beltarix.Text, txtlogin_user_beltarix.Text, txtpw_user_beltarix.Text, coprofil_user_beltarix.Text, imgs_user, Now.ToString("yyyy-MM-dd"), "actif")
                    cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "Création d'un utilisateur Galrotia " & txtNom_user_beltarix.Text & " " & txtprenon_user_beltarix.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))

                    ' Both the grid and ListView2 are refreshed so that the new user appears in
                    ' each view.
                    ChargerForm.afficher_User_beltarix(dtgv_user_beltarix)
                    ChargerForm.afficher_User_beltarix_listview(ListView2)
                    cc.annuler(Me)
                    photo_user_beltarix.Image = My.Resources.image__2_
                    check_photo_user.Checked = False

                    SyncManager.SyncManuelle_instantane()

                    ' Disabled after saving. It is enabled again only after the fingerprint step
                    ' runs.
                    btnValider_user_beltarix.Enabled = False
                End If
            End If
        Catch ex As Exception

            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen file through ImageLocation rather than Image.FromFile. Cancelling unchecks
    ''' check_photo_user and leaves the current picture in place.
    ''' </summary>
    Private Sub photo_user_beltarix_Click(sender As Object, e As EventArgs) Handles photo_user_beltarix.Click
        Try
            ' Configuration du dialogue pour sélectionner une image
            OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog2.Title = "Choisir une image"

            ' Afficher le dialogue et vérifier si l'utilisateur a choisi un fichier
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then

                photo_user_beltarix.Image = Nothing

                ' Charger l'image dans le PictureBox
                photo_user_beltarix.ImageLocation = OpenFileDialog2.FileName

                check_photo_user.Checked = True
            Else

                check_photo_user.Checked = False
            End If
        Catch ex As Exception

            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Requires an id before opening the fingerprint form. After Openchildreform returns, saving is
    ''' enabled and this button is disabled until the profile changes or a new id is generated.
    ''' </summary>
    Private Sub btnAjouter_fp_user_beltarix_Click(sender As Object, e As EventArgs) Handles btnAjouter_fp_user_beltarix.Click
        Try
            If txtId_user_beltarix.Text = "" Then
                MsgBox("Veuillze Activer un ID Utilisateur", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub

            End If

            btnAjouter_fp_user_beltarix.Checked = True
            Openchildreform(FrmFp_User)

            btnAjouter_fp_user_beltarix.Checked = False
            btnValider_user_beltarix.Enabled = True
            btnAjouter_fp_user_beltarix.Enabled = False

        Catch ex As Exception

            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Changing the profile re-enables the fingerprint step.
    ''' </summary>
    Private Sub coprofil_user_beltarix_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coprofil_user_beltarix.SelectedIndexChanged

        btnAjouter_fp_user_beltarix.Enabled = True
    End Sub

    Private Sub TabPage25_Click(sender As Object, e As EventArgs) Handles T_Acces_beltarix.Click


    End Sub


    Private Sub Guna2ImageButton3_Click_1(sender As Object, e As EventArgs) Handles Guna2ImageButton3.Click
        ChargerForm.afficher_User_beltarix(dtgv_user_beltarix)
    End Sub

    Private Sub Guna2TextBox26_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox26.TextChanged
        If Guna2TextBox26.Text = "" Then
            dtgv_user_beltarix.Rows.Clear()

        Else
            ChargerForm.rechercher_User_beltarix(Guna2TextBox26.Text, dtgv_user_beltarix)

        End If


    End Sub

    ''' <summary>
    ''' Resets the Galrotia form and disables both save and fingerprint, so a new id or a profile
    ''' change is needed to start again.
    ''' </summary>
    Private Sub Guna2GradientButton35_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton35.Click
        cc.annuler(Me)
        photo_user_beltarix.Image = My.Resources.image__2_
        check_photo_user.Checked = False

        btnValider_user_beltarix.Enabled = False
        btnAjouter_fp_user_beltarix.Enabled = False
    End Sub

    ''' <summary>
    ''' Refreshes the access list and then calls SyncManuelle, not the instant variant used after
    ''' saves.
    ''' </summary>
    Private Sub Guna2ImageButton12_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton12.Click

        ChargerForm.afficher_User_beltarix_listview(ListView2)

        SyncManager.SyncManuelle()


    End Sub

    ''' <summary>
    ''' An empty filter leaves ListView2 showing its current items rather than clearing them.
    ''' </summary>
    Private Sub Guna2TextBox28_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox28.TextChanged
        If Guna2TextBox28.Text = "" Then

        Else
            ChargerForm.afficher_User_beltarix_listview_Par_nom(Guna2TextBox28.Text, ListView2)
        End If

    End Sub



    ''' <summary>
    ''' Clearing Lab_idUt_beltarix first makes its TextChanged fire even when the same user is
    ''' selected again. That clearing itself also fires the handler once with an empty id.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView2.SelectedIndexChanged

        Lab_idUt_beltarix.Text = ""
        Lab_id_user_acces_beltarix.Text = ""

        ' Vérifier si un élément est sélectionné
        If ListView2.SelectedItems.Count > 0 Then

            ' Récupérer l'élément sélectionné
            Dim selectedItem As ListViewItem = ListView2.SelectedItems(0)

            ' Afficher les informations de l'élément sélectionné
            Lab_idUt_beltarix.Text = selectedItem.SubItems(0).Text

            ' The block button stays enabled after the selection is cleared, because the Else
            ' branch does nothing.
            BtnBloquer_user_beltarix.Enabled = True

        Else

        End If
    End Sub


    ''' <summary>
    ''' Only the literal text "Lab_idUt" is skipped. Any other value, including the empty string set
    ''' on each selection change, is passed to select_User_beltarix.
    ''' </summary>
    Private Sub Lab_idUt_beltarix_TextChanged(sender As Object, e As EventArgs) Handles Lab_idUt_beltarix.TextChanged
        If Lab_idUt_beltarix.Text = "Lab_idUt" Then

        Else
            select_User_beltarix(Lab_idUt_beltarix.Text)
        End If
    End Sub


End Class
