' Handles several tabs of the main form: fingerprint identification of a pupil, forced move of a
' pupil's admission to another class, saving of user privileges, filtering of the user audit log,
' timed and manual synchronisation, bulk messages by e-mail and push notification, parent lookup
' with a fade effect, and RFID card registration. Most handlers read the current school id, school
' year, cycle and user id from the form's labels, pass them to queries and to the trace log, and
' so depend on those labels being filled. The reorientation handlers need a pupil loaded, by
' fingerprint or by search, before a target class can be chosen and saved. The parent lookup runs
' as a small state machine on Timer6, driven by the fadingOut and fadingIn flags.
Imports System.Net.Mail
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window

Imports Newtonsoft.Json
Imports DPFP.Gui.Verification
Imports DPFP
Imports DPFP.Gui
Imports DPFP.Verification
Imports DPFP.Capture
Imports System.Net.Http
Imports System.Threading
Imports System.Threading.Tasks

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Identifies a pupil by comparing the captured feature set with every stored template in turn.
    ''' GetAllTemplates1 yields pairs whose Item1 is the pupil id and Item2 the template. The ByRef
    ''' EventHandlerStatus reports the outcome back to the verification control.
    ''' </summary>
    Private Sub VerificationControl4_OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As EventHandlerStatus) Handles VerificationControl4.OnComplete
        Try
            cc.annuler(Me)

            ' One Verification object and one Result are reused for the whole scan. Each Verify
            ' call overwrites myResult, so reading Verified right after the call reflects only the
            ' template just tried.
            Dim myFeatureVer As New DPFP.Verification.Verification
            Dim myResult As New DPFP.Verification.Verification.Result

            Dim myFinger = GetAllTemplates1()
            Dim MatchedId As String = Nothing

            ' 🔍 Recherche de l'empreinte
            For Each bd In myFinger
                myFeatureVer.Verify(FeatureSet, bd.Item2, myResult)
                If myResult.Verified Then
                    MatchedId = bd.Item1
                    ' The scan stops at the first match, so if two records accept the same finger,
                    ' the one listed first wins. Without a match the scan runs over all templates,
                    ' and its cost grows with the number of enrolled pupils.
                    Exit For
                End If
            Next

            If MatchedId IsNot Nothing Then
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
                VerificationControl4.BackColor = Color.LightGreen
                ' resetTimer1 is started on all three outcomes (match, no match, error), each time
                ' right after the control's colour is set.
                resetTimer1.Start()
                ' ✅ Empreinte reconnue → Charger les infos
                Me.myToolTip1.Hide(VerificationControl4)

                ' Requête SQL paramétrée
                Dim query As String = "SELECT e.idEleve,e.Nom, e.Postnom, e.Prenom, e.Sexe, e.photo, p.Sigle FROM eleve e, promotion p, Admission a 
                                        WHERE e.IdEleve=@IdEleve
                                                   AND  a.IdEleve=e.IdEleve 
                                                    AND   a.IdPromotion=p.IdPromotion
                                                      AND a.Annee_scolaire=@An_sc
                                                      AND a.IdEcole=@IdEcole"

                ' The query only returns a row when the matched pupil has an admission in the
                ' current school and school year, both read from the labels. With no such row the
                ' fields keep their previous values, while the control stays green and the status
                ' stays Success.
                Using cmd As New SQLite.SQLiteCommand(query, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@IdEleve", MatchedId)
                    cmd.Parameters.AddWithValue("@IdEcole", lab_IdEcole.Text)
                    cmd.Parameters.AddWithValue("@An_sc", Lab_annee.Text)

                    Using reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                        ' Only the first row is read; any further admissions that match the same
                        ' filters are ignored.
                        If reader.Read() Then
                            txtidEleve_Ad_reor.Text = reader("IdEleve").ToString()
                            txtNom_Ad_Reor.Text = reader("Nom").ToString()
                            txtPostnom_Ad_Reor.Text = reader("postnom").ToString()
                            txtPrenom_Ad_Reor.Text = reader("prenom").ToString()
                            txtPromotion_Ad_Reor.Text = reader("Sigle").ToString()
                            coSexe_Ad_Reor.Text = reader("Sexe").ToString()

                            ' Photo
                            If Not IsDBNull(reader("Photo")) Then
                                ' The photo is stored as a byte array. GDI+ needs the source
                                ' stream open for as long as an image made by Image.FromStream
                                ' lives, so a new Bitmap copy is assigned, which lets both the
                                ' stream and the decoded image be disposed here.
                                Dim imgData As Byte() = DirectCast(reader("Photo"), Byte())
                                Using ms As New System.IO.MemoryStream(imgData)
                                    Using img As Image = Image.FromStream(ms)
                                        Photo_E_Reor.Image = New Bitmap(img)
                                    End Using
                                End Using
                            End If
                            ' ✅ Affichage du ToolTip lié à VerificationControl4
                            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
                            ' The tooltip text is built from the reader's own values and stays
                            ' shown for 3000 ms.
                            myToolTip1.Show("✅ " & reader("Nom") & " " & reader("Prenom") & " reconnu",
VerificationControl4, 0, VerificationControl2.Height + 5, 3000)

                        End If
                    End Using
                End Using

            Else
                ' No template matched: coral background, Failure status and a 3000 ms tooltip.
                VerificationControl4.BackColor = Color.LightCoral
                resetTimer1.Start()
                ' ❌ Empreinte non reconnue
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
                myToolTip1.Show("❌ Empreinte non reconnue", VerificationControl4, 0,
VerificationControl4.Height + 5, 3000)
            End If

        Catch ex As Exception
            ' Any exception while loading templates, querying the database or decoding the photo
            ' ends here. It sets Failure and a darker red, and shows the message for 4000 ms.
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            VerificationControl4.BackColor = Color.IndianRed
            resetTimer1.Start()
            myToolTip1.Show("⚠ Erreur : " & ex.Message, VerificationControl4,
0, VerificationControl4.Height + 5, 4000)

        End Try
    End Sub

    ''' <summary>
    ''' Enter runs the search. SuppressKeyPress keeps the key from being passed on to the text box
    ''' after it is handled.
    ''' </summary>
    Private Sub txtRchercher_E_Ad_Reor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRchercher_E_Ad_Reor.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' The search text and the target controls are passed in, so the search routine fills
            ' the same fields that the fingerprint match fills.
            Rechercher_Eleve_Dans_Reorientation(txtRchercher_E_Ad_Reor.Text, txtidEleve_Ad_reor, txtNom_Ad_Reor, txtPostnom_Ad_Reor, txtPrenom_Ad_Reor, txtPromotion_Ad_Reor, coSexe_Ad_Reor)
        End If
    End Sub

    Private Sub Guna2ImageButton21_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton21.Click
        cc.annuler(TabPage19)
        chargement()

    End Sub

    Private Sub Guna2GradientButton45_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton45.Click
        cc.annuler(Me)
    End Sub

    ''' <summary>
    ''' An empty current class field means no pupil has been loaded yet. Otherwise the save button
    ''' is enabled only while a target class is selected.
    ''' </summary>
    Private Sub CoPromotion_Ad_Reor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoPromotion_Ad_Reor.SelectedIndexChanged
        If txtPromotion_Ad_Reor.Text = "" Then
            MsgBox("Aucune information de l'élève n'a été fournie, veuillez rechercher un élève", vbCritical, "Avertissement")
            Return
        Else
            If CoPromotion_Ad_Reor.Text = "" Then
                Guna2GradientButton57.Enabled = False
            Else
                Guna2GradientButton57.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the loaded pupil's admission from the current class to the chosen one. Both class
    ''' sigles are turned into promotion ids for the current school before the move.
    ''' </summary>
    Private Sub Guna2GradientButton57_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton57.Click
        If txtPromotion_Ad_Reor.Text = "" Then
            MsgBox("Aucune information de l'élève n'a été fournie, veuillez rechercher un élève", vbCritical, "Avertissement")
            Return
        Else
            Dim idPromotion_actuelle = chercherIdpromotion(CoPromotion_Ad_Reor.Text, lab_IdEcole.Text)
            Dim idPromotion_former = chercherIdpromotion(txtPromotion_Ad_Reor.Text, lab_IdEcole.Text)

            ' The pupil's admission of this year and cycle is the one moved.
            Dim admission = cc.ChercherAdmissionActive(txtidEleve_Ad_reor.Text, Lab_annee.Text, Lab_Cycle.Text)
            ' When no active admission comes back for the pupil, year and cycle, an empty string
            ' is passed on as the admission id.
            Dim idAdmission As String = If(admission.Rows.Count > 0, admission.Rows(0)("IdAdmission").ToString(), "")
            ' Dates are passed as yyyy-MM-dd text, the same format used for the trace date below.
            cc.forcer_Admission_Eleve(idAdmission, txtidEleve_Ad_reor.Text, idPromotion_actuelle, idPromotion_former, lab_IdEcole.Text, Now.ToString("yyyy-MM-dd"), Lab_annee.Text, Lab_idUtilisateur.Text, coSexe_Ad_Reor.Text)

            ' The trace entry names the search text, the old class sigle and the new class sigle.
            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Forcement de l'admission de l'eleve " & txtRchercher_E_Ad_Reor.Text & " pour la classe  " & txtPromotion_Ad_Reor.Text & " vers la classe " & CoPromotion_Ad_Reor.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
            cc.annuler(Me)
            cc.Annuler_checked(Me)
            ' After the move, the placeholder photo is restored, an immediate sync is requested
            ' and the data is reloaded.
            Photo_E_Reor.Image = My.Resources.graduating_student
            SyncManager.SyncManuelle_instantane()
            chargement()

            ' The button is disabled again, so the next move needs a new class selection first.
            Guna2GradientButton57.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Resets the reorientation inputs and restores the placeholder photo. It also disables the
    ''' option name and section inputs of the programme tab.
    ''' </summary>
    Private Sub Guna2GradientButton47_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton47.Click
        cc.annuler(Me)
        cc.Annuler_checked(Me)
        Photo_E_Reor.Image = My.Resources.graduating_student
        txtDenom_Option_Program.Enabled = False
        CoSection_progr.Enabled = False
    End Sub

    Private Sub Guna2GradientButton53_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton53.Click

    End Sub

    Private Sub Photo_profil_user_Click(sender As Object, e As EventArgs) Handles Photo_profil_user.Click
        Openchildreform(FrmModifier_PassWord)
    End Sub

    Private Sub Guna2ImageButton19_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton19.Click
        ' Fills the course list box from the Cours column of the Cours_Global table.
        charger_Option_Section("Cours_Global", "Cours", ListBox_cours_prog)
    End Sub

    Private Sub Guna2ImageButton15_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton15.Click
        afficher_trace_users_beltarix(dtgv_users_beltarix)
    End Sub

    Private Sub Guna2TextBox4_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox4.TextChanged
        ' An empty box leaves the grid as it is. Any other text reruns the name filter on every
        ' keystroke.
        If Guna2TextBox4.Text = "" Then Exit Sub
        afficher_trace_users_beltarix_byname(Guna2TextBox4.Text, dtgv_users_beltarix)
    End Sub

    ''' <summary>
    ''' Daily mode passes the picked date as yyyy-MM-dd text, while monthly mode passes the Date
    ''' itself. With neither radio button checked, nothing is queried.
    ''' </summary>
    Private Sub Guna2ImageButton4_Click_1(sender As Object, e As EventArgs) Handles Guna2ImageButton4.Click
        Try
            If RB_Journaliers_User_Beltarix_treace.Checked Then
                afficher_trace_users_beltarix_By_date(Date_trace_beltarix.Value.ToString("yyyy-MM-dd"), dtgv_users_beltarix)
            ElseIf RB_Mensuel_U_beltarix_Trace.Checked Then
                afficher_trace_users_beltarix_By_Month(Date_trace_beltarix.Value, dtgv_users_beltarix)
            Else
                MsgBox("Aucun critère n'a été choisi", vbInformation, "Echec")
                Exit Sub

            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub ListBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox4.SelectedIndexChanged
        ' Appel de la procedure pour charger les informations dans les textbox 
        Try
            ' Loads the selected class sigle's details for this school and cycle into the
            ' promotion fields. The validate button is enabled only after that call returns
            ' without an exception.
            Select_in_listbox_classe(lab_IdEcole.Text, ListBox4.SelectedItem, Lab_Cycle.Text, txtidPromotion_, txtDenom_prom, txtSigle_prom, coSection, coOption_)
            btnValiderpromotion.Enabled = True
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

    End Sub

    Private Sub Guna2ImageButton20_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton20.Click
        ' Appel de la procedure pour charger la listeBox enfin 

        Try
            ' Fills ListBox4 with the Sigle column of the Promotion table.
            charger_classe_dans_listbox("Promotion", "Sigle", ListBox4)
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Saves the access checkboxes for the user in Lab_id_user_acces_beltarix: inserts a row when none
    ''' with is_deleted=0 exists, updates it otherwise. Does nothing when txtNom_user_p_beltarix is
    ''' empty. Checkbox states are bound as booleans.
    ''' </summary>
    Public Sub valider_Acces_user_beltarix()
        Try
            If Not txtNom_user_p_beltarix.Text = "" Then

                Dim pre_ As New Previlege
                Dim idUser As String = Lab_id_user_acces_beltarix.Text

                cc.Connect()

                Dim query As String
                ' Counting only rows with is_deleted=0 decides between INSERT and UPDATE, so a
                ' soft-deleted row never blocks a new insert.
                Using checkCmd As New SQLite.SQLiteCommand("SELECT COUNT(*) FROM previlege_user WHERE idUser=@IdUser  AND is_deleted=0", CommandClass_.con)
                    With checkCmd.Parameters
                        .Clear()
                        .AddWithValue("@IdUser", idUser)
                    End With

                    ' COUNT(*) comes back as a 64-bit integer object, hence the conversion before
                    ' the comparison.
                    Dim exist As Integer = Convert.ToInt32(checkCmd.ExecuteScalar())

                    If exist = 0 Then
                        query = "INSERT INTO previlege_user(IdUser, Recensement, F_User, Reabonnement, Reglage, Utilisateur,
                                 Acces, Historique, Programme,updated_at,is_deleted) 

                                 VALUES (@IdUser, @Recensement, @F_User, @Reabonnement, @Reglage, @Utilisateur,
                                 @Acces, @Historique, @Programme, CURRENT_TIMESTAMP, 0)"
                    Else
                        ' The update also sets synced=0, which flags the changed row as not yet
                        ' synchronised.
                        query = "UPDATE previlege_user SET Recensement=@Recensement, F_User=@F_User,
                                    Reabonnement=@Reabonnement, Reglage=@Reglage, Utilisateur=@Utilisateur,
                                 Acces=@Acces, Historique=@Historique, Programme=@Programme,
                               updated_at=CURRENT_TIMESTAMP, synced=0 WHERE IdUser=@IdUser AND is_deleted=0"
                    End If
                    ' Parameters are bound by name, so the same set serves both statements;
                    ' @IdUser is used by the INSERT values and by the UPDATE filter.
                    Using cmd As New SQLite.SQLiteCommand(query, CommandClass_.con)
                        With cmd.Parameters
                            .AddWithValue("@Recensement", check_Recensement.Checked)
                            .AddWithValue("@F_User", check_F_user.Checked)
                            .AddWithValue("@Reabonnement", Check_Reab.Checked)
                            .AddWithValue("@Reglage", check_Reglage.Checked)
                            .AddWithValue("@Utilisateur", Check_Utilisateur.Checked)
                            .AddWithValue("@Acces", Check_Acces.Checked)
                            .AddWithValue("@Historique", Check_Historique.Checked)
                            .AddWithValue("@Programme", Check_Programme.Checked)
                            .AddWithValue("@IdUser", idUser)
                        End With
                        cmd.ExecuteNonQuery()
                    End Using

                    MsgBox("Operation effectuée", vbInformation, "Saving")
                    ' The checkboxes are cleared only after a successful save, so the next user
                    ' edited starts from a blank set.
                    check_Recensement.Checked = False
                    check_F_user.Checked = False
                    Check_Reab.Checked = False
                    check_Reglage.Checked = False
                    Check_Utilisateur.Checked = False
                    Check_Acces.Checked = False
                    Check_Historique.Checked = False
                    Check_Programme.Checked = False
                End Using
            End If
        Catch ex As Exception
            MsgBox("erreur : " & ex.Message)
        End Try
    End Sub


    Public Sub InitSyncTimer()
        ' The timer raises Tick every 300000 ms, which is five minutes.
        syncTimer.Interval = 300000 ' 300000 ms = 5 minutes
        syncTimer.Start()
    End Sub

    Private Sub syncTimer_Tick(sender As Object, e As EventArgs) Handles syncTimer.Tick
        ' Ticks that find no connection are skipped; the next attempt comes one interval later.
        If CheckInternet_() Then
            SynchroniserSilencieusement()
        Else
        End If
    End Sub


    Public Sub SynchroniserSilencieusement()
        ' The syncEnCours flag is set before the background task starts and cleared in its Finally
        ' block, so an exception inside the task still releases it for the next tick.
        If syncEnCours Then Exit Sub ' Par sécurité : ne pas lancer 2 sync en même temps
        syncEnCours = True

        Task.Run(Sub()
                     Try
                         ' Log dans un fichier texte (en arrière-plan)
                         Try
                             ' The work runs on a thread-pool thread and touches no controls. The
                             ' relative file name resolves against the process's current
                             ' directory.
                             System.IO.File.AppendAllText("sync_log.txt", DateTime.Now.ToString() & " - Synchronisation réussie" & Environment.NewLine)
                         Catch ex As Exception
                             ' When the first append throws, the catch writes the error to the
                             ' same file. An exception from that second write faults the task, but
                             ' the Finally still clears the flag.
                             System.IO.File.AppendAllText("sync_log.txt", DateTime.Now.ToString() & " - Erreur : " & ex.Message & Environment.NewLine)
                         End Try

                     Finally
                         syncEnCours = False
                     End Try
                 End Sub)
    End Sub

    Private Sub BtnSync_manager_Click(sender As Object, e As EventArgs) Handles BtnSync_manager.Click
        Try
            ' Manual sync runs only when online. Any exception from it is caught and replaced by a
            ' generic warning that does not show the underlying message.
            If CheckInternet_() = True Then


                SyncManager.SyncManuelle()
            Else
                MessageBox.Show("il n'y a pas d’internet pour effectuer cette operation " + vbCrLf +
                                "Veuillez vous connecter et réessayer plus tard",
                                "Echec", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show("Impossible de demarrer la synchronisation pour l'instant" + vbCrLf +
                            "Veuillez  réessayer plus tard", "Echec", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnenvoyer_msg_Click(sender As Object, e As EventArgs) Handles btnenvoyer_msg.Click
        Try

            ' Sending needs both message text and a connection; Communiquer is called only when
            ' both checks pass.
            If txtMessage.Text = "" Then
                MsgBox("Impossible d'envoyer un message sans texte", vbCritical, "Avertissement")
                Exit Sub
            Else
                If CheckInternet_() Then
                    Communiquer()

                Else
                    MsgBox("Impossible d'envoyer un message, vous n'étès pas connecté à Internet " & vbNewLine & "Veuillez ressayer plus tard", vbCritical, "Avertissement")
                    Exit Sub
                End If

            End If


        Catch ex As Exception
            MsgBox("Une erreur est survenue : " & ex.Message, vbCritical, "Erreur")
        End Try

    End Sub
    ''' <summary>
    ''' Sends the message to each grid row, then pushes notifications according to the target mode,
    ''' then writes a trace entry. Cell 1 holds the recipient name, cell 5 the e-mail address, cell
    ''' 2 the class sigle and cell 0 the pupil id.
    ''' </summary>
    Private Sub Communiquer()
        Try
            Dim compteur As Integer = 0

            Guna2ProgressBar2.Visible = True    'Afficher la ProgressBar
            Guna2ProgressBar2.Value = 0
            ' Maximum counts every grid row, including the new-row placeholder, which the loop
            ' skips without counting.
            Guna2ProgressBar2.Maximum = dtgv_comm.Rows.Count

            ' Timer5 also advances the same progress bar on its own ticks while the loop runs.
            Timer5.Enabled = True               'Activer le Timer
            Dim Message_content As String = txtMessage.Text
            For Each R As DataGridViewRow In dtgv_comm.Rows
                If R.IsNewRow Then
                    Continue For
                Else

                    ' Avant l'envoi, afficher le destinataire
                    Lab_repoort_mail.Text = $"--- Envoi pour {R.Cells(1).Value} ---"

                    If Check_notification.Checked Then
                        'Envoie de notification

                    End If
                    If Check_Email.Checked = True Then

                        ' The subject joins the school name with the recipient name from cell 1,
                        ' and the body is the text captured before the loop.
                        EnvoyerEmail(R.Cells(5).Value, "Communication " & lab_nom_Ecole.Text & " Pour le responsable de l'élève : " & R.Cells(1).Value, Message_content)

                    End If

                    ' Nettoyer après l'envoi
                    Lab_repoort_mail.Text = ""

                    compteur += 1
                    Guna2ProgressBar2.Value = compteur
                    ' The loop runs on the UI thread. DoEvents lets the label and the bar repaint
                    ' between recipients, and it also lets other queued events, such as Timer5
                    ' ticks, run mid-loop.
                    Application.DoEvents()
                End If
            Next
            Dim Idprom As String
            ' A counter of zero means the grid held no real rows, so no notification and no trace
            ' entry are produced.
            If compteur > 0 Then

                If Check_Email.Checked Then
                    MessageBox.Show("E-mail envoyé avec succès !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


                If RB_classe.Checked Then
                    If Check_notification.Checked Then
                        ' code de l'envoie de notification et enregistrement de message à la boite de reception 
                        For Each Sigle In dtgv_comm.Rows.Cast(Of DataGridViewRow).Select(Function(R2) R2.Cells(2).Value.ToString()).Distinct()

                            ' One notice per class listed, however many of its pupils the grid holds.
                            Idprom = chercherIdpromotion(Sigle, lab_IdEcole.Text)
                            ' The target depends on which arguments are filled. Class mode passes
                            ' the promotion id with an empty pupil id, pupil mode passes the pupil
                            ' id with an empty promotion id, and all mode leaves both empty.
                            PushNotificationDirect(lab_IdEcole.Text, "", Idprom, txt_Objet_message.Text, Message_content, Lab_repoort_mail)


                        Next
                    End If
                ElseIf RB_Eleve.Checked Then
                    If Check_notification.Checked Then
                        ' code de l'envoie de notification et enregistrement de message à la boite de reception 
                        For Each R2 As DataGridViewRow In dtgv_comm.Rows
                            ' One notification per grid row, keyed on the pupil id in cell 0.
                            PushNotificationDirect(lab_IdEcole.Text, R2.Cells(0).Value.ToString(), "", txt_Objet_message.Text, Message_content, Lab_repoort_mail)
                        Next
                    End If
                ElseIf RB_Tous.Checked Then
                    If Check_notification.Checked Then
                        ' code de l'envoie de notification et enregistrement de message à la boite de reception 

                        PushNotificationDirect(lab_IdEcole.Text, "", "", txt_Objet_message.Text, Message_content, Lab_repoort_mail)

                    End If
                End If

                ' Tracage 
                cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Envoie de communiquer ", Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
                ' The bar is reset and hidden only after a run that sent something; in the zero
                ' case it is left as it was.
                Guna2ProgressBar2.Value = 0
                Guna2ProgressBar2.Visible = False

            Else
                MsgBox("Aucun message n'a été envoyé.", vbExclamation, "Information")
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

    End Sub

    ''' <summary>
    ''' Advances the bar one step per tick until it reaches Maximum, then disables itself. For
    ''' example, with Maximum 3 and Value 1, two ticks bring it to 3 and the third tick stops the
    ''' timer.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        ' Arrêter le Timer lorsque la ProgressBar est pleine
        If Guna2ProgressBar2.Value < Guna2ProgressBar2.Maximum Then
            Guna2ProgressBar2.Value += 1
        Else
            Timer5.Enabled = False
        End If
    End Sub

    Private Sub copromotion_p_SelectedIndexChanged(sender As Object, e As EventArgs) Handles copromotion_p.SelectedIndexChanged
        Dim idprom As String
        ' Resolves the chosen class to its id for this school and refreshes the pupil-name
        ' autocomplete for that class and school year.
        idprom = chercherIdpromotion(copromotion_p.Text, lab_IdEcole.Text)
        autocompleteNom_eleve_delibe(Lab_annee.Text, lab_IdEcole.Text, idprom, txtrechercher_p)
    End Sub

    Private Sub Check_Whatsapp_CheckedChanged(sender As Object, e As EventArgs) Handles Check_notification.CheckedChanged

    End Sub

    ''' <summary>
    ''' Empties the recipient grid and locks the message panel, greying it to show it is disabled.
    ''' </summary>
    Private Sub Guna2GradientButton28_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton28.Click
        ' Code pour effacé le messages saisie 
        dtgv_comm.Rows.Clear()
        panel_txtmessage.Enabled = False
        panel_txtmessage.FillColor = Color.WhiteSmoke
        cc.annuler(T_communication)
        cc.Annuler_checked(T_communication)
    End Sub

    Private Sub ChkTiteur_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTiteur.CheckedChanged
        ' The parent search button is shown only while the tutor checkbox is checked.
        If ChkTiteur.Checked Then
            BtnRetrouverParent.Visible = True
        Else
            BtnRetrouverParent.Visible = False
        End If
    End Sub

    Private Sub BtnRetrouverParent_Click(sender As Object, e As EventArgs) Handles BtnRetrouverParent.Click
        ' Starts the fade-out; Timer6 then takes over every 50 ms.
        fadingOut = True
        Timer6.Interval = 50
        Timer6.Start()
    End Sub

    ''' <summary>
    ''' Loads one non-deleted parent row by id into the enrolment fields. The father and mother
    ''' names become read-only, while the address and contact stay editable. When no row is found,
    ''' the fields are left untouched.
    ''' </summary>
    Private Sub ChargerInfosParentUnique(idp As String)
        Try
            cc.Connect()
            Dim Query As String = "SELECT pere, mere,  contact, adresse FROM parent WHERE idparent = @id AND is_deleted = 0"

            Using cmd As New SQLite.SQLiteCommand(Query, CommandClass_.con)
                cmd.Parameters.AddWithValue("@id", idp)

                Using reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        txtNomPere_E_ins.Text = reader("pere").ToString
                        txtNomMere_E_Ins.Text = reader("mere").ToString
                        txtAdresse_E_Ins.Text = reader("adresse").ToString
                        txttelephone1_E_Ins.Text = reader("contact").ToString

                        ' 🔒 Désactiver les champs
                        txtNomPere_E_ins.ReadOnly = True
                        txtNomMere_E_Ins.ReadOnly = True

                        ' 🎨 (optionnel) préciser que c’est bloqué visuellement
                        txtNomPere_E_ins.FillColor = Color.FromArgb(230, 255, 230)
                    End If
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur lors du chargement des infos parent : " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Fade-out lowers opacity by 0.05 per tick from 1 down to 0.5, about ten ticks or half a
    ''' second at 50 ms. It then stops the timer, opens the parent search dialog modally, and
    ''' switches to fade-in, which raises opacity by 0.05 per tick back to 1.
    ''' </summary>
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Try

            If fadingOut Then
                If Me.Opacity > 0.5 Then
                    Me.Opacity -= 0.05
                Else
                    ' Quand assez effacé → ouvrir la fenêtre modale
                    Timer6.Stop()
                    fadingOut = False

                    Dim form As New FrmRechercheParent()

                    ' Charger les parents correspondant au nom estimé
                    Dim estimatedName As String
                    ' The post-name is preferred as the search key, and the name is used only when
                    ' the post-name is empty.
                    If txtpostnom_E_Ins.Text <> "" Then
                        estimatedName = txtpostnom_E_Ins.Text
                    Else
                        estimatedName = txtnom_E_Ins.Text
                    End If


                    form.ChargerParentsParDefaut(estimatedName, "")


                    ' Only an OK result with a non-empty id loads the parent. The chosen id is
                    ' also kept in id_parent_temp.
                    If form.ShowDialog() = DialogResult.OK Then
                        id_parent_temp = form.SelectedParentID
                        If Not String.IsNullOrEmpty(id_parent_temp) Then
                            ChargerInfosParentUnique(id_parent_temp)
                        End If
                    End If

                    ' Réapparition
                    fadingIn = True
                    ' Fade-in starts whatever the dialog returned, so the form always becomes
                    ' fully visible again.
                    Timer6.Start()
                End If

            ElseIf fadingIn Then
                If Me.Opacity < 1 Then
                    Me.Opacity += 0.05
                Else
                    ' Opacity is set to exactly 1 once the steps reach or pass it.
                    Me.Opacity = 1
                    Timer6.Stop()
                    fadingIn = False
                End If
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the RFID number for the current admission, then builds the card preview. If saving
    ''' throws, the preview is not generated.
    ''' </summary>
    Private Sub BtnGenererCarte_Click(sender As Object, e As EventArgs) Handles BtnGenererCarte.Click
        Try
            ' Enregistrer RFID
            EnregistrerNouvelleCarteRFID(EleveEncours.idadmission, txtRFID.Text)

            ' Générer carte
            ChargerApercuCarteEleve(EleveEncours)

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub


End Class
