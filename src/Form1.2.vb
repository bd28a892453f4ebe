' Drives several tabs of the main school form: a live student search with a borderless popup list,
' filling the admission fields from the chosen student, creating classes, attaching weighted
' courses to a class, entering grades per period, and loading grade, deliberation and proclamation
' grids. The popup lives in the shared field frmListe; it is created on demand, filtered through
' FiltrerListe, and answers through its EleveSelectionne event, which lands in EleveChoisi.
' Several handlers hide it when focus, activation or the tab changes. Most handlers turn a class
' name into its id with chercherIdpromotion and the school id in lab_IdEcole before calling a
' loader or a cc method. Buttons are enabled step by step by earlier selections, and each class,
' course or grade change is followed by SyncManager.SyncManuelle_instantane.
Imports System.IO
Imports Guna.UI2.WinForms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every keystroke in the search box. It positions the popup list under the box,
    ''' refilters it and shows it when it has matches.
    ''' </summary>
    Private Sub txtRechercherEleve_Ad_TextChanged(sender As Object, e As EventArgs) Handles txtRechercherEleve_Ad.TextChanged
        Try


            ' An empty text leaves at once without hiding the popup, so only whitespace-only text
            ' reaches the hide branch below.
            If txtRechercherEleve_Ad.Text = "" Then Exit Sub


            If String.IsNullOrWhiteSpace(txtRechercherEleve_Ad.Text) Then
                If frmListe IsNot Nothing Then frmListe.Hide()
                Exit Sub
            End If

            ' 1. Créer la fenêtre s’elle n’existe pas
            If frmListe Is Nothing OrElse frmListe.IsDisposed Then

                ' A disposed popup is rebuilt with its EleveSelectionne handler, so the handler is
                ' attached once per instance and never twice to the same form.
                frmListe = New FrmShowListeEleve()
                frmListe.Owner = Me
                AddHandler frmListe.EleveSelectionne, AddressOf EleveChoisi
                frmListe.TopMost = True
                frmListe.FormBorderStyle = FormBorderStyle.None
                frmListe.StartPosition = FormStartPosition.Manual
                frmListe.ShowInTaskbar = False
                frmListe.Owner = Me
            End If

            ' 2. Calculer position juste sous le TextBox
            Dim posElcran As Point = txtRechercherEleve_Ad.PointToScreen(New Point(0, txtRechercherEleve_Ad.Height))
            ' PointToScreen of (0, Height) gives the screen point of the box's bottom-left corner.
            ' For example, a box at screen (100, 200) with height 36 puts the popup at (100, 236).
            frmListe.Location = posElcran

            ' 3. Filtrer
            frmListe.FiltrerListe(txtRechercherEleve_Ad.Text)

            ' 4. Afficher sans focus

            If Not frmListe.Visible AndAlso frmListe.lvEleves.Items.Count > 0 Then
                ' The popup is shown only if it is hidden and the filter left at least one item. A
                ' popup that is already visible stays up even when the new filter empties it.
                frmListe.Show() ' Ne ferme plus

            End If
            ' Showing the popup can take focus, so focus is handed back to the box and typing
            ' continues.
            txtRechercherEleve_Ad.Focus()

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh label on each call, so repeated calls stack separate labels. Each one removes
    ''' and disposes itself after 5 seconds.
    ''' </summary>
    Public Sub AfficherMessageSousTextBox(txt As Guna2TextBox, message As String)
        Try


            Dim lbl As New Label With {
            .Text = message,
            .AutoSize = True,
            .BackColor = Color.LightYellow,
            .ForeColor = Color.DarkRed,
            .Font = New Font("Segoe UI", 9, FontStyle.Bold),
            .Padding = New Padding(6),
            .BorderStyle = BorderStyle.FixedSingle
        }

            Dim parentForm As Form = txt.FindForm()
            parentForm.Controls.Add(lbl)

            ' Going through screen coordinates maps the box into the form's client area even when
            ' the box sits inside nested containers. For example, a box at client (40, 120) with
            ' height 36 puts the label at (40, 161).
            Dim screenPos As Point = txt.PointToScreen(Point.Empty)
            Dim formPos As Point = parentForm.PointToClient(screenPos)
            lbl.Location = New Point(formPos.X, formPos.Y + txt.Height + 5)

            lbl.BringToFront()
            lbl.Visible = True

            ' This Timer has Tick and Interval, so it is the WinForms timer, and its Tick runs on
            ' the UI thread where touching controls is allowed.
            Dim t As New Timer With {.Interval = 5000}
            AddHandler t.Tick, Sub()
                                   t.Stop() ' Arrête le timer pour éviter de se redéclencher

                                   ' The check keeps the handler from failing if the label was
                                   ' already removed from the form by other code.
                                   If parentForm.Controls.Contains(lbl) Then
                                       ' Si contrôle est toujours présent
                                       parentForm.Controls.Remove(lbl)
                                       lbl.Dispose()
                                   End If
                               End Sub
            t.Start()

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' The designer label lblMessage is shown 5 px under the box for 2.5 s and then hidden, so it
    ''' can be shown again on a later call.
    ''' </summary>
    Public Sub AfficherMessageAucunResultat(textbox As Guna2TextBox, message As String)
        Try


            Dim msgTimer As Timer

            ' Initialisation de l'affichage
            lblMessage.Text = message
            Dim position As Point = textbox.PointToScreen(New Point(0, textbox.Height + 5))
            ' The position is converted into Form1's client coordinates, which fits lblMessage
            ' only when the form itself is its parent.
            lblMessage.Location = Me.PointToClient(position)
            lblMessage.Visible = True
            lblMessage.BringToFront()

            ' Création et démarrage du timer
            msgTimer = New Timer With {
                .Interval = 2500
            }

            AddHandler msgTimer.Tick, Sub()
                                          ' Stopping first keeps the timer from ticking again
                                          ' before it is disposed below.
                                          msgTimer.Stop()

                                          ' Nettoyage du handler
                                          RemoveHandler msgTimer.Tick, Nothing

                                          ' Nettoyage du contrôle
                                          If Me.Controls.Contains(lblMessage) Then
                                              ' Controls.Contains looks only at direct children of
                                              ' the form, so the label is hidden only when it sits
                                              ' directly on the form.
                                              lblMessage.Visible = False
                                          End If

                                          ' Nettoyage du timer
                                          msgTimer.Dispose()
                                      End Sub

            msgTimer.Start()

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Handler for the popup's EleveSelectionne event. It copies every field of the chosen student
    ''' into the admission controls and loads the photo and dossier.
    ''' </summary>
    Private Sub EleveChoisi(eleve As Eleve)
        Try


            ' Setting Text raises TextChanged synchronously, which refilters and may reshow the
            ' popup. That is why the popup is hidden at the end of this method, after this line.
            txtRechercherEleve_Ad.Text = $"{eleve.Nom}"

            txtidE_Ad.Text = eleve.IdEleve
            txtnomE_Ad.Text = eleve.Nom
            txtPostnom_Ad.Text = eleve.Postnom
            txtPrenomE_Ad.Text = eleve.Prenom
            coSexeE_Ad.Text = eleve.Sexe
            txtLieunaissE_Ad.Text = eleve.Lieu_nais
            date_naisE_Ad.Text = eleve.Date_Nais.ToShortDateString()
            txtNationaliteE_Ad.Text = eleve.Nationalite
            txtPereE_Ad.Text = eleve.Pere
            txtMereE_Ad.Text = eleve.Mere
            txtEmailE_ad.Text = eleve.Email
            txtContact1E_ad.Text = eleve.Contact1
            txtContact2E_Ad.Text = eleve.Contact2


            ' Affichage de la photo
            If eleve.photo IsNot Nothing AndAlso eleve.photo.Length > 0 Then
                ' Image.FromStream needs its stream for the image's lifetime, so a new Bitmap copy
                ' is kept and both the stream and the source image are disposed.
                Using ms As New MemoryStream(eleve.photo)
                    Using img As Image = Image.FromStream(ms)
                        PhotoE_Ad.Image = New Bitmap(img)
                    End Using
                End Using
            Else
                ' A missing or zero-length photo falls back to the built-in resource image.
                PhotoE_Ad.Image = My.Resources.image__2_
            End If

            ' Any previous stream is disposed before being replaced, so only the last chosen
            ' student's dossier is held in memory.
            If eleve.Dossier IsNot Nothing AndAlso eleve.Dossier.Length > 0 Then
                ' Fermer ancien stream s’il existe
                If pdfTempStream IsNot Nothing Then pdfTempStream.Dispose()

                ' Créer un nouveau stream
                pdfTempStream = New MemoryStream(eleve.Dossier)

                ' Écrire dans un fichier temporaire (optionnel mais utile si tu veux afficher ou ouvrir)
                Dim tempPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "tempDossier.pdf")
                ' The file name is fixed, so each selection overwrites the previous student's
                ' temporary PDF.
                IO.File.WriteAllBytes(tempPath, eleve.Dossier)

                ' Afficher le chemin du fichier dans la textbox
                txtDossierE_Ad.Text = tempPath
            Else
                ' Aucun dossier disponible
                txtDossierE_Ad.Text = String.Empty
                ' With no dossier, the path box is cleared and the stream reference is dropped.
                pdfTempStream = Nothing
            End If


            txtRechercherEleve_Ad.Focus()


            'cacher le formulaire de recherche
            If frmListe IsNot Nothing Then frmListe.Hide()

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")

        End Try
    End Sub


    Private Sub txtRechercherEleve_Ad_LostFocus(sender As Object, e As EventArgs) Handles txtRechercherEleve_Ad.LostFocus

    End Sub
    ''' <summary>
    ''' Reads the dossier column for the id in txtidE_Ad, which is filled by EleveChoisi. It writes
    ''' each returned row to the temp file dossier.pdf and opens it.
    ''' </summary>
    Private Sub btnOuvrirE_Ad_Click(sender As Object, e As EventArgs) Handles btnOuvrirE_Ad.Click

        ' Called before the Try, so an exception here is not turned into the warning message
        ' below.
        cc.Connect()
        Try
            Using cmd As SQLite.SQLiteCommand = New SQLite.SQLiteCommand("SELECT dossier FROM eleve where ideleve=@ideleve", CommandClass_.con)
                cmd.Parameters.AddWithValue("@ideleve", txtidE_Ad.Text)
                Dim dt As DataTable = New DataTable()
                Dim da As New SQLite.SQLiteDataAdapter(cmd)
                da.Fill(dt)
                ' An unknown id returns no rows, so nothing opens and no message appears.
                For Each col As DataRow In dt.Rows
                    ' A NULL dossier comes back as DBNull, the cast throws, and the Catch shows
                    ' the no-dossier warning.
                    Dim bytes() As Byte = CType(col("dossier"), Byte())
                    Dim pdfFilePathFin = Path.Combine(Path.GetTempPath(), "dossier.pdf") ' path
                    File.WriteAllBytes(pdfFilePathFin, bytes)
                    ' Opens the temporary pf.
                    Dim pinfo As ProcessStartInfo = New ProcessStartInfo(pdfFilePathFin) With {
                .UseShellExecute = True
            }
                    ' UseShellExecute = True lets the system's default PDF handler open the file
                    ' instead of trying to run it as a program.
                    System.Diagnostics.Process.Start(pinfo)
                Next
            End Using
        Catch ex As Exception
            ' Every exception in the block, not only a missing dossier, ends with this same
            ' warning.
            MsgBox("Aucun Dossier n'a été enregistrer en Annex pour cet élève ", vbInformation, "Avertissement")
        End Try

    End Sub


    ''' <summary>
    ''' Switching tabs hides the popup so it does not float over another tab.
    ''' </summary>
    Private Sub Guna2TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Menu_S.SelectedIndexChanged
        If frmListe IsNot Nothing AndAlso Not frmListe.IsDisposed Then
            frmListe.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The popup is TopMost, so it is hidden when this form loses activation, which keeps it from
    ''' staying over other windows.
    ''' </summary>
    Private Sub Me_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        If frmListe IsNot Nothing AndAlso Not frmListe.IsDisposed Then
            frmListe.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Hides the popup when focus moves to another control of this form.
    ''' </summary>
    Private Sub txtRechercherEleve_Ad_Leave(sender As Object, e As EventArgs) Handles txtRechercherEleve_Ad.Leave
        If frmListe IsNot Nothing AndAlso Not frmListe.IsDisposed Then
            frmListe.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Generates an admission id with the prefix "AD" and unlocks the class combo. Picking a class
    ''' then enables the save button, so a new admission runs in the order new, choose class, save.
    ''' </summary>
    Private Sub Guna2ImageButton5_Click(sender As Object, e As EventArgs) Handles btnNew_admission.Click

        txtIdAdmission.Text = cc.create_ID("AD", "admission", 5, lab_IdEcole.Text)
        coPromotionE_Ad.Enabled = True
    End Sub

    Private Sub coPromotionE_Ad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coPromotionE_Ad.SelectedIndexChanged

        ' Clearing the selection (index -1) disables saving again.
        If coPromotionE_Ad.SelectedIndex >= 0 Then
            BtnEnregistrerE_Ad.Enabled = True
        Else
            BtnEnregistrerE_Ad.Enabled = False

        End If
    End Sub
    Private Sub Guna2ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coPromotionCotation.SelectedIndexChanged
        Try


            ' The maximum label, the weight and the period are reset before reloading, so values
            ' from the previous class do not carry over to the new grid and course list.
            Lab_Pon_Ex.Text = ""
            If coPromotionCotation.Text = "" Then
                Exit Sub
            End If

            txtponderation_cours.Text = ""
            coperiode_cotation.Text = Nothing
            Dim IdClasse = chercherIdpromotion(coPromotionCotation.Text, lab_IdEcole.Text)
            lister_Eleves_A_coter(dtgv_cotation, lab_IdEcole.Text, IdClasse, Lab_annee.Text)
            chargerCours_a_Coter(lab_IdEcole.Text, IdClasse, coCours_cot)

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")

        End Try


    End Sub

    Private Sub Guna2ImageButton13_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton13.Click

        Try


            ' The id made here is required by btnValiderpromotion, which refuses to save while
            ' txtidPromotion_ is empty.
            txtidPromotion_.Text = cc.create_ID("C", "promotion", 4, lab_IdEcole.Text)

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try


    End Sub
    ''' <summary>
    ''' Saves a new class with the section, option, cycle and year taken from the form's current
    ''' selections. It then logs the action, resets the form through cc.annuler, syncs and reloads
    ''' the lists with chargement.
    ''' </summary>
    Private Sub Guna2GradientButton7_Click(sender As Object, e As EventArgs) Handles btnValiderpromotion.Click
        Try


            If txtidPromotion_.Text = "" Then
                MsgBox("Aucun ID pour la promotion, Veuillez en ajouter", vbCritical, "Averitssent")
                Exit Sub
            End If

            Dim sauvPromotion As New Promotion

            sauvPromotion.Idpromotion = txtidPromotion_.Text
            sauvPromotion.Denommination = txtDenom_prom.Text
            sauvPromotion.Sigle = txtSigle_prom.Text
            ' The creation date is a short date string, so its format follows the current culture,
            ' while the trace below uses the fixed yyyy-MM-dd format.
            sauvPromotion.Date_ = Now.ToShortDateString()
            sauvPromotion.IdEcole = lab_IdEcole.Text

            cc.Save_promotion(sauvPromotion.Idpromotion, sauvPromotion.Denommination, sauvPromotion.Sigle, sauvPromotion.Date_, sauvPromotion.IdEcole, coSection.Text, coOption_.Text, Lab_Cycle.Text, Lab_annee.Text)

            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "création de la classe " & txtDenom_prom.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)

            cc.annuler(Me)

            SyncManager.SyncManuelle_instantane()
            chargement()


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub txtSigle_prom_TextChanged(sender As Object, e As EventArgs) Handles txtSigle_prom.TextChanged
        ' Typing a sigle is enough to enable saving; the only check at save time is that an id
        ' exists.
        btnValiderpromotion.Enabled = True
    End Sub

    Private Sub coPromotion_E_ins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coPromotion_E_ins.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Saves one grade line per valid grid row for the chosen course, class, year and period. The
    ''' button is enabled only by a period choice with a valid weight, and it is disabled again
    ''' after a successful save.
    ''' </summary>
    Private Sub Guna2GradientButton3_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton3.Click
        Lab_Pon_Ex.Text = ""
        Dim IdPromo = chercherIdpromotion(coPromotionCotation.Text, lab_IdEcole.Text)
        Dim compteur As Integer = 0

        Dim ponCours As Double
        ' The comma is turned into a dot and the text parsed with the invariant culture, so "2,5"
        ' and "2.5" both give 2.5. A thousands separator such as "1,000.5" becomes "1.000.5" and
        ' is rejected.
        If Not Double.TryParse(txtponderation_cours.Text.Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, ponCours) Then
            MsgBox("Veuillez definir une pondération valide dans le champs correspondant", vbExclamation, "Information")
            Exit Sub
        End If

        For Each row As DataGridViewRow In dtgv_cotation.Rows


            If row.IsNewRow Then Continue For

            ' A row is saved and counted only when cells 2 and 3 are both numeric; rows with a
            ' blank or text value are skipped silently. For example, three rows with one blank
            ' cell give compteur = 2 and a success message.
            If IsNumeric(row.Cells(2).Value) AndAlso IsNumeric(row.Cells(3).Value) Then
                ' The weight parsed before the loop is used for every row.
                cc.Cotation(row.Cells(0).Value.ToString(), coCours_cot.Text, IdPromo, lab_IdEcole.Text, Lab_annee.Text, Lab_idUtilisateur.Text, SafeToDouble(row.Cells(2).Value), SafeToDouble(row.Cells(3).Value), ponCours, coperiode_cotation.Text)
                compteur += 1
            End If
        Next


        ' When at least one row was saved, the grid and every selection are cleared and the button
        ' is disabled, so the next batch needs a new class, course and period.
        If compteur > 0 Then
            MsgBox("Cotation effectuée", vbInformation, "Réussite")
            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Enregistrement des cotes pour la classe de " & coPromotionCotation.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
            dtgv_cotation.Rows.Clear()
            coPromotionCotation.Text = Nothing
            coCours_cot.Text = Nothing
            txtponderation_cours.Text = ""
            coperiode_cotation.Text = Nothing
            SyncManager.SyncManuelle_instantane()
            Guna2GradientButton3.Enabled = False
        Else
            MsgBox("Aucune ligne valide n’a été trouvée.", vbExclamation, "Information")
        End If
    End Sub

    Private Sub Guna2TextBox2_TextChanged(sender As Object, e As EventArgs) Handles txtponderationCours_param.TextChanged
        ' The add-course button follows the weight box: any non-empty text enables it, even text
        ' that is not a number.
        If txtponderationCours_param.Text = "" Then
            btnAjoutercours.Enabled = False
        Else
            btnAjoutercours.Enabled = True
        End If
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Choosing a course in ListBox1 unlocks the weight box, which in turn enables the add
        ' button. The order is course, weight, add.
        txtponderationCours_param.Enabled = True

    End Sub

    Private Sub btnAjoutercours_Click(sender As Object, e As EventArgs) Handles btnAjoutercours.Click
        Try


            If coclassparam.Text = "" Then
                MsgBox("Veuillez choisir une Classe dans le champs correxpondant", vbCritical, "Avertissement")
                Exit Sub
            End If
            If txtponderationCours_param.Text = "" Then
                MsgBox("Veuillez definir une pondération dans le champs correspondant", vbCritical, "Avertissement")
                Exit Sub
            End If
            Dim Idpromo = chercherIdpromotion(coclassparam.Text, lab_IdEcole.Text)
            Dim categorie As String = ""

            ' An empty category is passed as is; any other category is stored in upper case.
            If coCategorie_cours.Text = "" Then
                categorie = coCategorie_cours.Text

            Else
                categorie = coCategorie_cours.Text.ToUpper()
            End If

            ' CDbl parses with the current culture, unlike the grade weight, which is normalised
            ' to a dot. A value that will not parse throws and ends in the Catch, so no course is
            ' added.
            cc.Ajouter_cours(ListBox1.SelectedItem, Idpromo, CDbl(txtponderationCours_param.Text), lab_IdEcole.Text, Lab_idUtilisateur.Text, categorie)
            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Ajout du cours de " & ListBox1.SelectedItem, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
            chargerCours_param(lab_IdEcole.Text, Idpromo, ListBox2)

            chargement()
            txtponderationCours_param.Clear()

            SyncManager.SyncManuelle_instantane()
            btnAjoutercours.Enabled = False

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

    End Sub

    Private Sub Guna2ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub coCoursParam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coclassparam.SelectedIndexChanged
        Try


            ' An empty class clears the list of attached courses instead of querying for them.
            If coclassparam.Text = "" Then
                ListBox2.Items.Clear()
                Exit Sub

            End If

            Dim Idpromo = chercherIdpromotion(coclassparam.Text, lab_IdEcole.Text)
            chargerCours_param(lab_IdEcole.Text, Idpromo, ListBox2)
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try


    End Sub


    Private Sub Guna2ImageButton4_Click(sender As Object, e As EventArgs) Handles btnWebcam.Click
        Try


            FrmWebcam.ShowDialog()
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

    End Sub


    Private Sub Guna2GradientButton8_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton8.Click
        Try


            'effacer le cours 
            Dim Idpromo = chercherIdpromotion(coclassparam.Text, lab_IdEcole.Text)
            ' Removes the course selected in ListBox2 from the class named in coclassparam, then
            ' reloads ListBox2. The delete button is disabled until another course is selected.
            cc.Supprimer_cours(ListBox2.SelectedItem, Idpromo, lab_IdEcole.Text)
            ' ce cours
            chargerCours_param(lab_IdEcole.Text, Idpromo, ListBox2)
            SyncManager.SyncManuelle_instantane()
            Guna2GradientButton8.Enabled = False

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try


    End Sub


    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Selecting an attached course is what enables the delete button.
        Guna2GradientButton8.Enabled = True
    End Sub


    ''' <summary>
    ''' Recomputes the period's maximum score from the typed weight and enables grade saving only
    ''' when the weight parses.
    ''' </summary>
    Private Sub Guna2ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coperiode_cotation.SelectedIndexChanged
        Try


            Lab_Pon_Ex.Text = ""

            Dim pon As Double = 0 ' on teste si la pondération est bien saisie avec la virgule ou avec le point
            ' Turning "," into "." and parsing with the invariant culture lets "2,5" and "2.5" both parse.
            ' If parsing fails, the maximum label stays blank and the save button is unchanged.
            If Double.TryParse(txtponderation_cours.Text.Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, pon) Then
                ' For a weight of 10, the period "Examen 1" shows 20 and "Période 1" shows 10.
                CalculerMaxPeriode(coperiode_cotation.Text, pon, Lab_Pon_Ex)
                Guna2GradientButton3.Enabled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the maximum score for a period and optionally writes it into a control. The score is
    ''' twice the weight when the lower-cased period name contains "examen" or "repêchage", and the
    ''' weight itself otherwise. A null or empty period keeps the plain weight.
    ''' </summary>
    Public Function CalculerMaxPeriode(periode As String, ponderation As Double, controleAffichage As Control) As Double
        '' Applique la logique : Examen & Repêchage = ponderation * 2
        '' Les autres périodes gardent la même ponderation

        Dim maxScore As Double = ponderation ' Valeur par défaut

        Try
            If Not String.IsNullOrEmpty(periode) Then
                Dim p = periode.ToLower()
                If p.Contains("examen") OrElse p.Contains("repêchage") Then
                    maxScore = ponderation * 2
                End If
            End If

            ' Affichage optionnel
            If controleAffichage IsNot Nothing Then
                ' The "0.#" format drops a zero fraction: 20 shows as "20" and 12.5 as "12.5".
                controleAffichage.Text = maxScore.ToString("0.#")
            End If
        Catch ex As Exception
            ' Facultatif : log ou message d'erreur
        End Try

        Return maxScore
    End Function


    Private Sub Guna2GradientButton6_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton6.Click
        Dim Idpromo = chercherIdpromotion(copromotion_cote.Text, lab_IdEcole.Text)
        ' Loads the saved grades for the chosen class, course and current year into dtgv_cote.
        chargerCotes_(lab_IdEcole.Text, Idpromo, cocours_suivi_cote.Text, Lab_annee.Text, dtgv_cote)
    End Sub


    Private Sub combopromotion_cote_SelectedIndexChanged(sender As Object, e As EventArgs) Handles copromotion_cote.SelectedIndexChanged
        If copromotion_cote.Text = "" Then
            Exit Sub
        End If

        Dim Idpromo = chercherIdpromotion(copromotion_cote.Text, lab_IdEcole.Text)
        ' Changing the class refills the course combo used by the grade viewer above; an empty
        ' class changes nothing.
        chargerCours_a_Coter(lab_IdEcole.Text, Idpromo, cocours_suivi_cote)
    End Sub

    Private Sub Guna2CustomGradientPanel1_Paint(sender As Object, e As PaintEventArgs) Handles Guna2CustomGradientPanel1.Paint

    End Sub

    Private Sub Guna2GradientButton7_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton7.Click
        Try


            ' Deliberation loads one student's grades by the typed name into two grids and then
            ' enables the next step button.
            If txtRecher_El_delib.Text = "" Then
                MsgBox("Veuillez Saisir un nom d'eleve dans le champ correspondant", vbCritical, "Averitssent")
                Exit Sub
            End If
            Dim Idpromo = chercherIdpromotion(copromotion_Delibe.Text, lab_IdEcole.Text)
            chargerCotes_deliber(lab_IdEcole.Text, Idpromo, txtRecher_El_delib.Text, Lab_annee.Text, dtgv_delib, dtgv_pourcent_delib)
            Guna2GradientButton12.Enabled = True

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub


    Private Sub copromotion_Delibe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles copromotion_Delibe.SelectedIndexChanged
        Try


            Dim Idpromo = chercherIdpromotion(copromotion_Delibe.Text, lab_IdEcole.Text)
            ' Changing the class refreshes the name autocomplete of the search box, so names are
            ' suggested only from that class and year.
            autocompleteNom_eleve_delibe(Lab_annee.Text, lab_IdEcole.Text, Idpromo, txtRecher_El_delib)
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")

        End Try

    End Sub

    Private Sub Guna2ComboBox1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles copromotion_procl.SelectedIndexChanged
        Try


            ' An empty class clears the proclamation grid instead of loading it.
            If copromotion_procl.Text = "" Then
                dtgv_procl.Rows.Clear()
                Exit Sub
            End If

            Dim Id_promo = chercherIdpromotion(copromotion_procl.Text, lab_IdEcole.Text)
            chargerClasseDeliberSQL(lab_IdEcole.Text, Id_promo, Lab_annee.Text, dtgv_procl)
            btnDeliberer_Secondaire.Enabled = True

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try


    End Sub

    ''' <summary>
    ''' A period choice reloads the proclamation grid with the period filter, using the class
    ''' currently in copromotion_procl. An empty period clears the grid.
    ''' </summary>
    Private Sub Guna2ComboBox2_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles coperiode_procl.SelectedIndexChanged
        Try


            If coperiode_procl.Text = "" Then
                dtgv_procl.Rows.Clear()

                Exit Sub

            End If

            Dim Id_promo = chercherIdpromotion(copromotion_procl.Text, lab_IdEcole.Text)
            chargerClasseDeliberSQL_Tri(lab_IdEcole.Text, Id_promo, Lab_annee.Text, dtgv_procl, coperiode_procl.Text)
            btnDeliberer_Secondaire.Enabled = True

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")

        End Try


    End Sub
End Class
