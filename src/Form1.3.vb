Imports System.Data.SQLite
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
Imports Guna.UI2.WinForms
Imports System.Drawing.Printing


Partial Public Class Form1
    Inherits Form

    Private Sub Guna2DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgv_procl.CellContentClick

    End Sub


    'click deliberation de classe
    Private Sub Guna2GradientButton13_Click(sender As Object, e As EventArgs) Handles btnDeliberer_Secondaire.Click

        ' Deliberates every pupil row of dtgv_procl for the chosen period. For each row it builds
        ' a French appreciation sentence from one score column, puts the pupil's identity and that
        ' sentence into a QR image, and passes both to cc.deliberation. An exception at any row
        ' ends the loop and is shown in one message box; calls already made for earlier rows are
        ' not undone here.
        Try
            ' Validation
            If String.IsNullOrEmpty(coperiode_procl.Text) Then
                ' An empty period would fall into Case Else and produce a sentence with no period
                ' name, so the method stops before any row is read.
                MessageBox.Show("Veuillez Choisir une periode Pour deliberer", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            End If
            ' With no rows, nothing would be saved and the success message would never appear, so
            ' the user is warned instead.
            If dtgv_procl.Rows.Count <= 0 Then
                MessageBox.Show("Votre liste ne possède aucune ligne", "Echec", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The promotion id is looked up once, from the class name and school id, and reused
            ' for every row's deliberation and ranking call.
            Dim ID_prom = ChargerForm.chercherIdpromotion(copromotion_procl.Text, lab_IdEcole.Text)
            Dim Index = 0
            ' Boucle
            Dim periode As String = coperiode_procl.Text.Trim()

            For Each row As DataGridViewRow In dtgv_procl.Rows
                If Not row.IsNewRow Then
                    ' Index counts only real rows. It is compared with Rows.Count to detect the
                    ' last row, where the success message and the trace entry are issued.
                    Index += 1
                    Dim appreciation As String = ""
                    Dim ValueP As Double = 0.0
                    ' Each period name selects one fixed grid column: Période 1 → 2, Période 2 →
                    ' 3, 1er Semestre → 5, Période 3 → 6, Période 4 → 7, 2è Semestre → 9, and
                    ' Moyenne annuelle or any other text → 10. The match is exact on the trimmed
                    ' text, so any other spelling goes to Case Else.
                    Select Case periode
                        Case "Période 1"
                            If row.Cells(2).Value IsNot Nothing Then
                                ' A null cell or unparsable text leaves ValueP at 0.0, so the
                                ' sentence then reports 0.0%. TryParse uses the current culture,
                                ' so "62,5" reads as 62.5 on a French-culture machine.
                                Double.TryParse(row.Cells(2).Value.ToString(), ValueP)
                            End If
                            ' The "0.0" format keeps one decimal, so 67.24 is written as 67.2,
                            ' using the current culture's decimal separator.
                            appreciation = $"A obtenu {ValueP.ToString("0.0")}% à la 1ère Période"

                        Case "Période 2"
                            If row.Cells(3).Value IsNot Nothing Then
                                Double.TryParse(row.Cells(3).Value.ToString(), ValueP)
                            End If
                            appreciation = $"A obtenu {ValueP.ToString("0.0")}% à la 2è Période"

                        Case "1er Semestre"
                            If row.Cells(5).Value IsNot Nothing Then
                                Double.TryParse(row.Cells(5).Value.ToString(), ValueP)
                            End If
                            appreciation = $"A achevé le 1er Semestre avec {ValueP.ToString("0.0")}%"

                        Case "Période 3"
                            If row.Cells(6).Value IsNot Nothing Then
                                Double.TryParse(row.Cells(6).Value.ToString(), ValueP)
                            End If
                            appreciation = $"A obtenu {ValueP.ToString("0.0")}% à la 3è Période"

                        Case "Période 4"
                            If row.Cells(7).Value IsNot Nothing Then
                                Double.TryParse(row.Cells(7).Value.ToString(), ValueP)
                            End If
                            appreciation = $"A obtenu {ValueP.ToString("0.0")}% à la 4è Période"

                        Case "2è Semestre"
                            If row.Cells(9).Value IsNot Nothing Then
                                Double.TryParse(row.Cells(9).Value.ToString(), ValueP)
                            End If
                            appreciation = $"A achevé le 2è Semestre avec {ValueP.ToString("0.0")}%"

                        Case "Moyenne annuelle"
                            If row.Cells(10).Value IsNot Nothing Then
                                Double.TryParse(row.Cells(10).Value.ToString(), ValueP)
                            End If
                            ' Only the annual case judges pass or fail. A score of 50 or more
                            ' (e.g. 50.0) gives "Réussite annuelle"; 49.9 gives "Echec annuel".
                            If ValueP >= 50 Then
                                appreciation = $"Réussite annuelle avec {ValueP.ToString("0.0")}%"
                            Else
                                appreciation = $"Echec annuel avec {ValueP.ToString("0.0")}%"
                            End If

                        Case Else
                            ' Any unlisted period text reads the annual column 10 and inserts the
                            ' raw period text into the sentence.
                            If row.Cells(10).Value IsNot Nothing Then
                                Double.TryParse(row.Cells(10).Value.ToString(), ValueP)
                            End If

                            appreciation = $"A obtenu {ValueP.ToString("0.0")}% à la {periode}"

                    End Select


                    ' QR Code
                    cc.GenererQRCode("Id : " & row.Cells(0).Value.ToString() & vbCrLf & row.Cells(1).Value.ToString() & vbCrLf & "Classe : " & copromotion_procl.Text & vbCrLf & appreciation, Pic_QR_E)

                    ' Image
                    Dim imageE() As Byte
                    ' The QR code is drawn into Pic_QR_E by GenererQRCode and read back here as
                    ' PNG bytes, so the picture box must hold an image at this point.
                    Using ms As New MemoryStream()
                        Pic_QR_E.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                        ' ToArray copies the encoded bytes out before the Using block disposes the
                        ' stream.
                        imageE = ms.ToArray()
                    End Using

                    ' Sauvegarde BDD
                    cc.deliberation(row.Cells(0).Value.ToString(), Now.ToShortDateString(), Lab_annee.Text, lab_IdEcole.Text, ID_prom, appreciation, imageE)
                    ' The ranking call receives the same school, promotion, year and period
                    ' arguments on every row.
                    ChargerForm.EnregistrerClassement(lab_IdEcole.Text, ID_prom, Lab_annee.Text, periode, Lab_idUtilisateur.Text)

                    ' Fin
                    If Index = dtgv_procl.Rows.Count Then
                        ' This is reached only on the row whose position equals the grid's row
                        ' count, so the success message appears once per run.
                        MessageBox.Show("Opération réussie !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Formatting Now as yyyy-MM-dd and converting it back with CDate gives
                        ' today's date at midnight, without the time part.
                        cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Deliberation pour de la " + copromotion_procl.Text & " Pour " & periode, Now.ToShortTimeString(), CDate(Now.ToString("yyyy-MM-dd")), lab_IdEcole.Text, Lab_Cycle.Text)
                    End If

                End If
            Next

            ' Synchronisation runs once, after the loop, and only when no exception escaped it.
            SyncManager.SyncManuelle_instantane()

            ' Disabling the button after a complete run prevents the same deliberation from being
            ' launched twice in a row.
            btnDeliberer_Secondaire.Enabled = False
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try


    End Sub


    'BULLETIN POUR UNE CLASSE
    Private Sub Guna2GradientButton11_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton11.Click

        Try
            ' The class id comes from copromotion_p, not from the deliberation combo box.
            Dim idCalss = ChargerForm.chercherIdpromotion(copromotion_p.Text, lab_IdEcole.Text)

            ' Both spellings, "Secondaire" and "Sécondaire", select the secondary report. Any
            ' cycle text other than these and "Primaire" loads no report and leaves
            ' Guna2GradientButton22 unchanged.
            If Lab_Cycle.Text = "Secondaire" Or Lab_Cycle.Text = "Sécondaire" Then
                'bulletin secondaire
                ChargerForm.RapportBulletin_par_classe(lab_IdEcole.Text, idCalss, Lab_annee.Text, ReportViewer1)
                ' Guna2GradientButton22 is enabled only once a report has been loaded into
                ' ReportViewer1.
                Guna2GradientButton22.Enabled = True
            ElseIf Lab_Cycle.Text = "Primaire" Then
                'bulletin primaire
                ChargerForm.RapportBulletin_Primaire_par_classe(lab_IdEcole.Text, idCalss, Lab_annee.Text, ReportViewer1)
                Guna2GradientButton22.Enabled = True
            End If

        Catch ex As Exception
            ' Any failure in the id lookup or report loading ends here, with nothing enabled.
            MessageBox.Show("Une erreur inconnue est survenue : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    'click UE deliberation de classe
    Private Sub Guna2GradientButton12_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton12.Click
        ' Deliberates the pupils listed in dtgv_delib with one cc.Deliberer_elever call per row.
        Try

            ' An empty grid is refused before the promotion lookup.
            If dtgv_delib.Rows.Count <= 0 Then
                MessageBox.Show("Votre liste ne possède aucune ligne", "Echec", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim ID_prom = ChargerForm.chercherIdpromotion(copromotion_Delibe.Text, lab_IdEcole.Text)

            ' Index counts every row the loop visits. When it reaches RowCount, the success
            ' message and trace entry are issued.
            Dim Index = 0
            ' Boucle
            For Each row As DataGridViewRow In dtgv_delib.Rows

                Index += 1


                ' The six numeric cells are passed in the order 2, 3, 5, 6, 4, 7, not in grid
                ' order, so column 5 goes third and column 4 goes fifth. SafeToDouble converts
                ' each cell value to a Double. Cells 0 and 1 are passed as text.
                cc.Deliberer_elever(row.Cells(0).Value.ToString(), row.Cells(1).Value.ToString(), ID_prom, lab_IdEcole.Text, Lab_annee.Text, Lab_idUtilisateur.Text, ChargerForm.SafeToDouble(row.Cells(2).Value), ChargerForm.SafeToDouble(row.Cells(3).Value), ChargerForm.SafeToDouble(row.Cells(5).Value), ChargerForm.SafeToDouble(row.Cells(6).Value), ChargerForm.SafeToDouble(row.Cells(4).Value), ChargerForm.SafeToDouble(row.Cells(7).Value))

                ' Fin
                If Index = dtgv_delib.RowCount Then
                        MessageBox.Show("Opération réussie !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The trace text names the pupil using the search box txtRecher_El_delib,
                        ' not a grid cell.
                        cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Deliberation de l'élève  " + txtRecher_El_delib.Text, Now.ToShortTimeString, CDate(Now.ToString("yyyy-MM-dd")), lab_IdEcole.Text, Lab_Cycle.Text)
                End If


            Next
            ' Synchronisation follows the loop only when every row's call succeeded.
            SyncManager.SyncManuelle_instantane()

            ' The button stays disabled after a successful run.
            Guna2GradientButton12.Enabled = False

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try


    End Sub

    Private Sub coCours_cot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCours_cot.SelectedIndexChanged

        Try
            ' The weighting lookup uses whichever class is currently shown in coPromotionCotation,
            ' together with the newly selected course, and writes the result into
            ' txtponderation_cours.
            Dim idCalss = ChargerForm.chercherIdpromotion(coPromotionCotation.Text, lab_IdEcole.Text)
            ChargerForm.chargerPonderation_param(lab_IdEcole.Text, idCalss, coCours_cot.Text, txtponderation_cours)
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Afficher la date et l'heure actuelles
        lab_date.Text = DateTime.Now.ToLongDateString()
        ' Each tick rewrites both labels using the long date and time formats of the current
        ' culture.
        lab_Heure.Text = DateTime.Now.ToLongTimeString()
    End Sub


    Public Sub serializeByte_User(p As PictureBox)
        ' Fills imgs_user at quality 70. When check_photo_user is ticked and a file name exists,
        ' the file in OpenFileDialog2 is the source; otherwise the picture box image is used; with
        ' neither, imgs_user becomes Nothing. On an exception, imgs_user keeps its previous value.
        Try
            If check_photo_user.Checked AndAlso Not String.IsNullOrEmpty(OpenFileDialog2.FileName) Then
                ' Charger l'image depuis le fichier et la compresser
                Using originalImage = Image.FromFile(OpenFileDialog2.FileName)
                    ' Image.FromFile keeps the file locked while the image lives, so the Using
                    ' block releases it right after compression.
                    imgs_user = CompressImageToBytes(originalImage, 70)
                End Using
            Else
                ' Compresser l'image de la PictureBox si elle existe
                If p.Image IsNot Nothing Then
                    imgs_user = CompressImageToBytes(p.Image, 70) ' Ajuster la qualité si nécessaire
                Else
                    imgs_user = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox("Erreur lors de la compression de la photo utilisateur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Private Sub btnValider_user_Click(sender As Object, e As EventArgs) Handles btnValider_user.Click

        Try
            ' The checks run in order: ID, then required fields, then password confirmation. The
            ' first one that fails shows its message and returns. Sex and contact are not
            ' required.
            If txtid_user.Text = "" Then
                MsgBox("Aucun ID pour l'utilisateur, Veuillez en ajouter", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub

            ElseIf txtLogin_user.Text = "" Or txtpasswod_user.Text = "" Or txtNom_user.Text = "" Or txtPrenom_user.Text = "" Or coProfil_User.Text = "" Then
                MsgBox("Veuillez remplir le champ vide", vbCritical, "Warning")
                Exit Sub

            ElseIf txtpasswod_user.Text <> txtconfirmPW_user.Text Then
                MsgBox("Mot de passe non conforme", vbCritical, "Warning")
                Exit Sub


            End If
            ' Convertir l'image en tableau de bytes compressé
            Dim imgUser As Byte() = Nothing
            ' Without a photo, Nothing is passed to Save_User. Otherwise the displayed image is
            ' compressed at quality 70.
            If Photo_user.Image IsNot Nothing Then
                imgUser = CompressImageToBytes(Photo_user.Image, 70)
            End If

            ' Appeler la méthode Save_User avec les données compressées
            cc.Save_User(txtid_user.Text, txtPrenom_user.Text, txtNom_user.Text, coSexe_user.Text, txtContact_user.Text, txtLogin_user.Text, txtpasswod_user.Text, coProfil_User.Text, imgUser, lab_IdEcole.Text, Now.ToShortDateString, "actif", Lab_Cycle.Text)

            ' Recharger les données d'utilisateur et les afficher
            ChargerForm.afficher_User_listview(lab_IdEcole.Text, Lab_Cycle.Text, ListView1)

            ' The trace message is built from the name boxes here, before cc.annuler is called on
            ' the form.
            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Création de l'utilisateur " & txtNom_user.Text & " " & txtPrenom_user.Text, Now.ToShortTimeString(), CDate(Now.ToString("yyyy-MM-dd")), lab_IdEcole.Text, Lab_Cycle.Text)

            ' Réinitialiser l'image de la PictureBox
            Photo_user.Image = My.Resources.Resources.image__2_

            cc.annuler(Me)

            ' Synchronisation happens after saving and tracing, before the user grid is reloaded.
            SyncManager.SyncManuelle_instantane()

            ChargerForm.afficher_User(lab_IdEcole.Text, Lab_Cycle.Text, dtgv_User)

            ' After a save, the button stays disabled until btnNew_user or a grid selection
            ' enables it again.
            btnValider_user.Enabled = False

        Catch ex As Exception

            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try

    End Sub

    Private Sub Photo_user_Click(sender As Object, e As EventArgs) Handles Photo_user.Click
        'openFille dialog
        OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog2.Title = "Choisir une image"

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            ' The image is cleared and the path is given to ImageLocation. check_photo_user
            ' records that a file was chosen, so serializeByte_User reads from that file rather
            ' than from the picture box. Cancelling unticks it.
            Photo_user.Image = Nothing
            Photo_user.ImageLocation = OpenFileDialog2.FileName
            check_photo_user.Checked = True

        Else
            check_photo_user.Checked = False

        End If
    End Sub

    Private Sub btnNew_user_Click(sender As Object, e As EventArgs) Handles btnNew_user.Click
        cc.annuler(Me)
        ' cc.Id_ is reset before cc.create_ID builds a new user id from prefix "U" and table
        ' Utilisateur.
        cc.Id_ = ""
        txtid_user.Text = cc.create_ID("U", "Utilisateur", 5, lab_IdEcole.Text)
        Photo_user.Image = My.Resources.Resources.image__2_
        btnValider_user.Enabled = True
    End Sub

    Private Sub txtrech_user_TextChanged(sender As Object, e As EventArgs) Handles txtrech_user.TextChanged
        ' Clearing the search text empties the grid instead of listing every user;
        ' Guna2ImageButton1 reloads the full list.
        If txtrech_user.Text = "" Then
            dtgv_User.Rows.Clear()
        Else
            ChargerForm.rechercher_User(lab_IdEcole.Text, Lab_annee.Text, txtrech_user.Text, dtgv_User)
        End If
    End Sub

    Private Sub Guna2ImageButton1_Click_1(sender As Object, e As EventArgs) Handles Guna2ImageButton1.Click
        ' Reloads all users of the current school and cycle into dtgv_User.
        ChargerForm.afficher_User(lab_IdEcole.Text, Lab_Cycle.Text, dtgv_User)

    End Sub

    Private Sub dtgv_User_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_User.CellMouseClick

        Try
            ' cc.Connect is called before the shared connection CommandClass_.con is used by the
            ' command below.
            cc.Connect()
            Photo_user.Image = Nothing

            ' Only users of this school whose is_deleted flag is 0 are read. Both values are
            ' passed as parameters.
            Using cmd As New SQLiteCommand("SELECT * FROM Utilisateur  where IdEcole =@IdEcole and idutilisateur=@idutilisateur and is_deleted=0", CommandClass_.con)
                cmd.Connection = CommandClass_.con
                cmd.Parameters.AddWithValue("@IdEcole", lab_IdEcole.Text)
                ' Convert.ToString turns a null cell into an empty string, so no row matches and
                ' only the photo is cleared.
                cmd.Parameters.AddWithValue("@idutilisateur", Convert.ToString(dtgv_User.CurrentRow.Cells(0).Value))
                Using reader As SQLiteDataReader = cmd.ExecuteReader

                    ' If several rows matched, the last one read would fill the form.
                    While (reader.Read())

                        ' Each column is converted to text implicitly, so a DBNull in any of these
                        ' columns throws and ends in the Catch below.
                        txtid_user.Text = reader("idutilisateur")
                        txtPrenom_user.Text = reader("prenom")
                        txtNom_user.Text = reader("Nom")
                        coSexe_user.Text = reader("sexe")
                        txtContact_user.Text = reader("contact")
                        txtLogin_user.Text = reader("login_")
                        txtpasswod_user.Text = reader("password_")
                        txtconfirmPW_user.Text = reader("password_")
                        coProfil_User.Text = reader("profil")

                        Dim ImgBytes As Byte() = Nothing
                        Dim stm As MemoryStream
                        ' A null photo shows the default resource image. Both branches enable the
                        ' validate button so the loaded user can be saved again.
                        If IsDBNull(reader("photo")) Then
                            Photo_user.Image = My.Resources.image__2_
                            btnValider_user.Enabled = True
                        Else

                            Photo_user.Image = Nothing
                            ImgBytes = reader("photo")
                            ' Image.FromStream needs its stream to stay open for the whole life of
                            ' the image, so stm is not disposed while Photo_user shows it.
                            stm = New MemoryStream(ImgBytes)
                            Photo_user.Image = Image.FromStream(stm)
                            btnValider_user.Enabled = True
                        End If

                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

    End Sub

    Private Sub Guna2GroupBox1_Click(sender As Object, e As EventArgs) Handles Guna2GroupBox1.Click

    End Sub

    Private Sub btnPalmaresE_ad_Click(sender As Object, e As EventArgs) Handles btnPalmaresE_ad.Click
        Try
            ' An empty pupil id stops the search before the history form is created.
            If txtidE_Ad.Text = "" Then
                MsgBox("Aucune recherche n'est possible car vous n'avez fourni aucune information de l'élève", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            Else

                Dim FrmEl As New FrmPacoursEleve()
                ' The history grid is filled, and the name label is built from surname, post-name
                ' and first name separated by spaces, before the form is opened.
                ChargerForm.ParcourEleve(txtidE_Ad.Text, FrmEl.dtgv_eleve)
                FrmEl.lab_nom.Text = txtnomE_Ad.Text & " " & txtPostnom_Ad.Text & " " & txtPrenomE_Ad.Text

                'Determiner l'unique instance
                Openchildreform(FrmEl)

            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Private Sub Guna2ImageButton6_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton6.Click
        Try
            ' Reloads the user list into ListView1; any error is shown in a message box.
            ChargerForm.afficher_User_listview(lab_IdEcole.Text, Lab_Cycle.Text, ListView1)

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try

    End Sub

    Private Sub check_Produit_CheckedChanged(sender As Object, e As EventArgs) Handles check_administration.CheckedChanged
        ' The administration group box is enabled exactly when check_administration is ticked.
        If check_administration.Checked = False Then
            GB_Admin.Enabled = False
        Else
            GB_Admin.Enabled = True

        End If
    End Sub


    Private Sub txtponderationCours_param_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtponderationCours_param.KeyPress

        ' Autoriser seulement les chiffres, la virgule ou le point
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ","c AndAlso e.KeyChar <> "."c Then
            e.Handled = True
        End If

        ' Empêcher d'avoir plus d'une virgule ou un point dans le TextBox
        If (e.KeyChar = ","c OrElse e.KeyChar = "."c) AndAlso CType(sender, TextBox).Text.Contains(",") Then
            e.Handled = True
        End If

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        ' Both labels are cleared first, so a deselection leaves them empty. Setting Lab_idUt then
        ' raises its TextChanged handler, which loads the selected user.
        Lab_idUt.Text = ""
        Lab_id_user_acces.Text = ""

        ' Vérifiez si un élément est sélectionné
        If ListView1.SelectedItems.Count > 0 Then

            'Recupere la ligne selectionner dans listview
            Dim selectedItem As ListViewItem = ListView1.SelectedItems(0)

            ' Récupère l'ID pour utilisateur
            Lab_idUt.Text = selectedItem.SubItems(0).Text

        Else

        End If

    End Sub

    Private Sub Lab_idUt_TextChanged(sender As Object, e As EventArgs) Handles Lab_idUt.TextChanged
        Try
            ' Only the label's default text "Lab_idUt" is skipped. Any other value, including the
            ' empty text set on deselection, is passed to select_User.
            If Lab_idUt.Text = "Lab_idUt" Then
            Else
                select_User(Lab_idUt.Text)

            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub


    Private Sub Lab_id_user_acces_TextChanged(sender As Object, e As EventArgs) Handles Lab_id_user_acces.TextChanged
        ' Follows the same pattern: the default text "Lab_id_user_acces" is skipped, and any other
        ' value, including empty, triggers seache_Acces_user.
        If Lab_id_user_acces.Text = "Lab_id_user_acces" Then
        Else
            seache_Acces_user()

        End If
    End Sub
End Class
