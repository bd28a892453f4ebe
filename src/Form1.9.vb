Imports System.IO
Imports System.Data.SQLite
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Net.Http
Imports Guna.UI2.WinForms
Imports System.Net.Mail
Imports Guna.UI2.WinForms.Suite
Imports System.Data.Common
Imports System.Security.Cryptography
Imports DPFP
Imports DPFP.Verification

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "ACCES UTILISATEUR"
    ''' <summary>
    ''' Refreshes the school-scoped privilege check boxes for the user whose id is in
    ''' Lab_id_user_acces, reading one row of Previlege filtered by that user, the school in
    ''' lab_IdEcole and is_deleted=0.
    ''' </summary>
    Public Sub seache_Acces_user()
        Try
            ' Every box is cleared before the lookup, so an empty id, a missing row or a failed
            ' query leaves all privileges shown as unchecked rather than keeping the previous
            ' user's rights.
            check_administration.Checked = False
            Check_communication.Checked = False
            check_cotation.Checked = False
            check_finance.Checked = False
            check_rapport.Checked = False
            Check_delib.Checked = False
            check_parametres.Checked = False
            check_palmares.Checked = False
            check_admission.Checked = False
            check_stat.Checked = False
            check_Inscrip.Checked = False
            check_disc.Checked = False
            Check_Carte.Checked = False
            Check_Liste_presence.Checked = False

            Dim id As String = Lab_id_user_acces.Text.Trim()
            ' With no id the method returns before enabling btnValider_Acces, so that button keeps
            ' whatever state it had.
            If id = "" Then Exit Sub

            ' cc.Connect is expected to open the shared CommandClass_.con connection that the
            ' command below uses.
            cc.Connect()
            Dim sql As String
            sql = "SELECT
                                   Administration, Finance, Communication, Cotation, Deliberation,
                                 parametres, Rapport, Inscription, Admission, Stat, Palmares,
                                 Discipline, Carte_E, Liste_P 
                                FROM Previlege
                              WHERE IdUser=@IdUser AND IdEcole=@IdEcole AND is_deleted=0"

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@IdUser", id)
                    ' The school id narrows the match, so the same user can hold different
                    ' privileges in each school.
                    .AddWithValue("@IdEcole", lab_IdEcole.Text.Trim())
                End With

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' Only the first matching row is read; if none matches, the boxes stay cleared
                    ' but the validate button is still enabled below.
                    If reader.Read() Then
                        ' A NULL column is treated as 0, and only the exact value 1 checks a box:
                        ' 1 gives True, while 0, 2 or NULL all give False.
                        check_administration.Checked = (Convert.ToInt32(If(IsDBNull(reader("Administration")), 0, reader("Administration"))) = 1)
                        Check_communication.Checked = (Convert.ToInt32(If(IsDBNull(reader("Communication")), 0, reader("Communication"))) = 1)
                        check_cotation.Checked = (Convert.ToInt32(If(IsDBNull(reader("Cotation")), 0, reader("Cotation"))) = 1)
                        check_finance.Checked = (Convert.ToInt32(If(IsDBNull(reader("Finance")), 0, reader("Finance"))) = 1)
                        check_rapport.Checked = (Convert.ToInt32(If(IsDBNull(reader("Rapport")), 0, reader("Rapport"))) = 1)
                        Check_delib.Checked = (Convert.ToInt32(If(IsDBNull(reader("Deliberation")), 0, reader("Deliberation"))) = 1)
                        check_parametres.Checked = (Convert.ToInt32(If(IsDBNull(reader("Parametres")), 0, reader("Parametres"))) = 1)
                        check_palmares.Checked = (Convert.ToInt32(If(IsDBNull(reader("Palmares")), 0, reader("Palmares"))) = 1)
                        check_admission.Checked = (Convert.ToInt32(If(IsDBNull(reader("Admission")), 0, reader("Admission"))) = 1)
                        check_stat.Checked = (Convert.ToInt32(If(IsDBNull(reader("Stat")), 0, reader("Stat"))) = 1)
                        check_Inscrip.Checked = (Convert.ToInt32(If(IsDBNull(reader("Inscription")), 0, reader("Inscription"))) = 1)
                        check_disc.Checked = (Convert.ToInt32(If(IsDBNull(reader("Discipline")), 0, reader("Discipline"))) = 1)
                        Check_Carte.Checked = (Convert.ToInt32(If(IsDBNull(reader("Carte_E")), 0, reader("Carte_E"))) = 1)
                        Check_Liste_presence.Checked = (Convert.ToInt32(If(IsDBNull(reader("Liste_P")), 0, reader("Liste_P"))) = 1)
                    End If
                End Using
            End Using

            ' Reached only when the query succeeded; any exception skips this and shows the
            ' warning instead.
            btnValider_Acces.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Erreur : " & ex.Message, "Avertissement",
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the global privileges whenever the id label changes, but not when it is empty or
    ''' still shows the literal text "Lab_id_user_acces".
    ''' </summary>
    Private Sub Lab_id_user_acces_beltarix_TextChanged(sender As Object, e As EventArgs) Handles Lab_id_user_acces_beltarix.TextChanged
        If Lab_id_user_acces_beltarix.Text <> "" Then
            If Lab_id_user_acces_beltarix.Text <> "Lab_id_user_acces" Then
            seache_Acces_user_beltarix()
        End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps the Gb_reglage group usable only while its box is checked, so clearing or loading
    ''' check_Reglage in seache_Acces_user_beltarix also toggles the group.
    ''' </summary>
    Private Sub check_Reglage_CheckedChanged(sender As Object, e As EventArgs) Handles check_Reglage.CheckedChanged
        If check_Reglage.Checked = True Then
            Gb_reglage.Enabled = True
        Else
            Gb_reglage.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Saves the global roles first, then writes a history entry with the current short time and a
    ''' yyyy-MM-dd date, then pushes the change through an immediate sync.
    ''' </summary>
    Private Sub btnValider_Acces_beltarix_Click(sender As Object, e As EventArgs) Handles btnValider_Acces_beltarix.Click
        valider_Acces_user_beltarix()
        cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "Attribution des roles à l'utilisateur " & txtNom_user_beltarix.Text & " " & txtprenon_user_beltarix.Text, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"))
        SyncManager.SyncManuelle_instantane()
    End Sub
    ''' <summary>
    ''' Same pattern as seache_Acces_user but for the application-wide privileges in previlege_user,
    ''' filtered only by user id and is_deleted=0, with no school scope.
    ''' </summary>
    Public Sub seache_Acces_user_beltarix()
        ' 1. Réinitialisation des cases à cocher
        check_Recensement.Checked = False
        ' Clearing check_Reglage here also disables Gb_reglage through its CheckedChanged handler.
        check_F_user.Checked = False
        Check_Reab.Checked = False
        check_Reglage.Checked = False
        Check_Utilisateur.Checked = False
        Check_Acces.Checked = False
        Check_Historique.Checked = False
        Check_Programme.Checked = False

        ' 2. Récupération de l'ID utilisateur
        Dim idUtilisateur As String = Lab_id_user_acces_beltarix.Text
        ' An empty id returns after the reset, leaving every box cleared.
        If idUtilisateur = "" Then Exit Sub

        Try
            ' 3. Connexion à la base de données
            cc.Connect()

            ' Vérifier que la connexion est ouverte
            If CommandClass_.con.State <> ConnectionState.Open Then
                ' Shown when cc.Connect left the shared connection closed; the method then stops
                ' without running the query.
                MessageBox.Show("Problème de connexion.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' 4. Requête SQL manuelle pour récupérer les priviléges
            Dim sql As String = "
            SELECT Recensement, F_User, Reabonnement, Reglage, Utilisateur,
                   Acces, Historique, Programme
            FROM previlege_user
            WHERE IdUser=@IdUser AND is_deleted=0;
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                ' Ajout du paramètre pour l'ID utilisateur
                cmd.Parameters.AddWithValue("@IdUser", idUtilisateur)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' Vérifier si une ligne est retournée
                    If Not reader.HasRows Then
                        ' Leaving here disposes the reader and command through the Using blocks,
                        ' and btnValider_Acces_beltarix is not enabled when the user has no
                        ' privilege row.
                        Exit Sub
                    End If

                    If reader.Read() Then
                        ' As in the school-level method, NULL counts as 0 and only a stored 1
                        ' checks a box.
                        check_Recensement.Checked = Convert.ToInt32(If(IsDBNull(reader("Recensement")), 0, reader("Recensement"))) = 1
                        check_F_user.Checked = Convert.ToInt32(If(IsDBNull(reader("F_User")), 0, reader("F_User"))) = 1
                        Check_Reab.Checked = Convert.ToInt32(If(IsDBNull(reader("Reabonnement")), 0, reader("Reabonnement"))) = 1
                        ' Checking this box also enables Gb_reglage through
                        ' check_Reglage_CheckedChanged.
                        check_Reglage.Checked = Convert.ToInt32(If(IsDBNull(reader("Reglage")), 0, reader("Reglage"))) = 1
                        Check_Utilisateur.Checked = Convert.ToInt32(If(IsDBNull(reader("Utilisateur")), 0, reader("Utilisateur"))) = 1
                        Check_Acces.Checked = Convert.ToInt32(If(IsDBNull(reader("Acces")), 0, reader("Acces"))) = 1
                        Check_Historique.Checked = Convert.ToInt32(If(IsDBNull(reader("Historique")), 0, reader("Historique"))) = 1
                        Check_Programme.Checked = Convert.ToInt32(If(IsDBNull(reader("Programme")), 0, reader("Programme"))) = 1
                    End If
                End Using
            End Using

            ' The validate button is enabled only after a successful lookup that found a row.
            btnValider_Acces_beltarix.Enabled = True

        Catch ex As Exception
            MessageBox.Show("Erreur : " & ex.Message, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the selected user's status, choosing the new value from the button's own caption,
    ''' which Lab_Etat_user_beltarix_TextChanged keeps in step with the current status.
    ''' </summary>
    Private Sub BtnBloquer_user_beltarix_Click(sender As Object, e As EventArgs) Handles BtnBloquer_user_beltarix.Click
        Try
            ' The guard looks at the name box, while the status change uses the id in
            ' Lab_id_user_acces_beltarix.
            If txtNom_user_p_beltarix.Text = "" Then
                MsgBox("Aucun utilisateur selectionné", MsgBoxStyle.Critical, "Avertissement")
            Else
                ' "Bloquer" sets the user to inactif and "Débloquer" sets them back to actif; any
                ' other caption changes nothing, though a sync still runs.
                If BtnBloquer_user_beltarix.Text = "Bloquer" Then
                    cc.Change_statut_user_ino(Lab_id_user_acces_beltarix.Text, "inactif")
                ElseIf BtnBloquer_user_beltarix.Text = "Débloquer" Then
                    cc.Change_statut_user_ino(Lab_id_user_acces_beltarix.Text, "actif")
                End If
                SyncManager.SyncManuelle_instantane()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Maps the displayed status to the button caption: actif offers blocking, inactif offers
    ''' unblocking; any other text leaves the button's caption and enabled state unchanged.
    ''' </summary>
    Private Sub Lab_Etat_user_beltarix_TextChanged(sender As Object, e As EventArgs) Handles Lab_Etat_user_beltarix.TextChanged
        If Lab_Etat_user_beltarix.Text = "actif" Then
            BtnBloquer_user_beltarix.Text = "Bloquer"
            BtnBloquer_user_beltarix.Enabled = True
        ElseIf Lab_Etat_user_beltarix.Text = "inactif" Then
            BtnBloquer_user_beltarix.Text = "Débloquer"
            BtnBloquer_user_beltarix.Enabled = True
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Loads the user whose IdUser sits in the first cell of the current grid row into the edit
    ''' boxes and photo box, then enables saving and fingerprint enrolment.
    ''' </summary>
    Private Sub dtgv_user_beltarix_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_user_beltarix.CellMouseClick
        cc.Connect()
        Try
            ' An empty grid or no current row stops here with a warning.
            If dtgv_user_beltarix.Rows.Count < 1 OrElse dtgv_user_beltarix.CurrentRow Is Nothing Then
                MsgBox("Aucune ligne n'est sélectionnée ", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            Photo_user.Image = Nothing
            Using cmd As New SQLiteCommand("SELECT * FROM Users  where IdUser=@IdUser AND is_deleted=0", CommandClass_.con)
                With cmd.Parameters
                    .AddWithValue("@IdUser", dtgv_user_beltarix.CurrentRow.Cells(0).Value)
                End With
                cmd.Connection = CommandClass_.con

                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    ' Every matching row is written to the same boxes, so if several rows matched,
                    ' the last one read would be the one shown.
                    While dr.Read
                        ' A NULL in any of these text columns makes the assignment throw, and the
                        ' Catch below reports it.
                        txtId_user_beltarix.Text = dr("IdUser")
                        txtprenon_user_beltarix.Text = dr("prenom")
                        txtNom_user_beltarix.Text = dr("Nom")
                        coSexe_user_beltarix.Text = dr("sexe")
                        txtcontact_user_beltarix.Text = dr("contact")
                        txtlogin_user_beltarix.Text = dr("login_")
                        txtpw_user_beltarix.Text = dr("password_")
                        ' The stored password fills both the password and confirmation boxes so
                        ' they match until the user edits one.
                        txtconfirPw_user_beltarix.Text = dr("password_")
                        coprofil_user_beltarix.Text = dr("profil")
                        Dim imageBytes As Byte() = Nothing

                        If IsDBNull(dr("photo")) Then
                            ' A user without a stored photo gets the default resource image.
                            photo_user_beltarix.Image = My.Resources.image__2_
                        Else
                            photo_user_beltarix.Image = Nothing
                            imageBytes = CType(dr("photo"), Byte())
                            ' The MemoryStream stays open because Image.FromStream needs its
                            ' source stream for as long as the image is in use.
                            Dim MS As New MemoryStream(imageBytes)
                            photo_user_beltarix.Image = Image.FromStream(MS)
                        End If
                    End While
                    ' These buttons are enabled even when no row matched and the boxes were not
                    ' filled.
                    btnValider_user_beltarix.Enabled = True
                    btnAjouter_fp_user_beltarix.Enabled = True
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    Private Sub Guna2ImageButton23_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton23.Click
        cc.annuler(Guna2GroupBox17)
        txtidSection_.Text = "" ' a new section, not the one picked in the list
        txtdenom_section_program.Enabled = True
    End Sub

    Private Sub btnValider_Section_Click(sender As Object, e As EventArgs) Handles btnValider_Section.Click
        Try
            ' Saves the section, logs it, reloads both the section list and the section combo used
            ' for options, clears the form with cc.annuler(Me), syncs, and only then disables the
            ' validate button.
            cc.Save_Section_(txtidSection_.Text, txtdenom_section_program.Text)
            cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "Création d'une section " & txtdenom_section_program.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))
            ChargerForm.charger_Option_Section("Section", "Section", ListBox_Section_prog)
            ChargerForm.charger_Option_Section_param("Section", "Section", CoSection_progr)
            cc.annuler(Me)
            SyncManager.SyncManuelle_instantane()
            btnValider_Section.Enabled = False
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' The validate button stays enabled only while the name box holds text; a space alone counts
    ''' as text.
    ''' </summary>
    Private Sub txtdenom_section_program_TextChanged(sender As Object, e As EventArgs) Handles txtdenom_section_program.TextChanged
        If txtdenom_section_program.Text <> "" Then
            btnValider_Section.Enabled = True
        Else
            btnValider_Section.Enabled = False
        End If
    End Sub

    Private Sub txtDenom_Option_Program_TextChanged(sender As Object, e As EventArgs) Handles txtDenom_Option_Program.TextChanged
        If txtDenom_Option_Program.Text <> "" Then
            BtnValider_option_prog.Enabled = True
        Else
            BtnValider_option_prog.Enabled = False
        End If
    End Sub

    Private Sub Guna2ImageButton22_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton22.Click
        cc.annuler(Guna2GroupBox16)
        txtidoption_.Text = "" ' a new option, not the one picked in the list
        CoSection_progr.Enabled = True
    End Sub

    ''' <summary>
    ''' An option's name can be typed only once a section is chosen in the combo.
    ''' </summary>
    Private Sub CoSection_progr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoSection_progr.SelectedIndexChanged
        If CoSection_progr.Text = "" Then
            txtDenom_Option_Program.Enabled = False
        Else
            txtDenom_Option_Program.Enabled = True
        End If
    End Sub

    Private Sub BtnValider_option_prog_Click(sender As Object, e As EventArgs) Handles BtnValider_option_prog.Click
        Try
            ' The option is saved under the section currently shown in CoSection_progr, which is
            ' then disabled until Guna2ImageButton22 enables it again.
            cc.Save_Option_(txtidoption_.Text, txtDenom_Option_Program.Text, CoSection_progr.Text)
            ChargerForm.charger_Option_Section("Option_", "Option_", ListBox_Option_prog)
            cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "Création de l'option " & txtDenom_Option_Program.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))
            cc.annuler(Me)
            CoSection_progr.Enabled = False
            SyncManager.SyncManuelle_instantane()
            BtnValider_option_prog.Enabled = False
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub


    Private Sub Guna2ImageButton24_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton24.Click
        ' A new course id is the first 14 characters of a GUID in "N" format (32 hex digits, no
        ' hyphens), uppercased; for example 3f2504e04f8941d39a0c0305e82c3301 becomes
        ' 3F2504E04F8941.
        txtIdCours_prog.Text = Guid.NewGuid().ToString("N").Substring(0, 14).ToUpper()
        txtCours_prog.Enabled = True
    End Sub

    Private Sub Guna2GradientButton49_Click(sender As Object, e As EventArgs) Handles btnAjouter_cours_prog.Click
        Try
            ' Checked again even though txtCours_prog_TextChanged already disables the button when
            ' the box is empty.
            If txtCours_prog.Text = "" Then
                MsgBox("Veuillez remplir le champ vide ", MsgBoxStyle.Information, "Avertissement")
            Else
                cc.Save_Cours_Global(txtIdCours_prog.Text, txtCours_prog.Text)
                cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "Création du cours de  " & txtCours_prog.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))
                ChargerForm.charger_Option_Section("Cours_Global", "Cours", ListBox_cours_prog)
                cc.annuler(Me)
                SyncManager.SyncManuelle_instantane()
                ' The name box is locked again until a new id is generated or a course is picked
                ' in the list.
                txtCours_prog.Enabled = False
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Private Sub txtCours_prog_TextChanged(sender As Object, e As EventArgs) Handles txtCours_prog.TextChanged
        If txtCours_prog.Text = "" Then
            btnAjouter_cours_prog.Enabled = False
        Else
            btnAjouter_cours_prog.Enabled = True
        End If
    End Sub

    Private Sub Guna2GradientButton50_Click(sender As Object, e As EventArgs) Handles btnSupprimer_cours_prog.Click
        Dim SUPPRIMER As String
        ' The reply is kept in a String and compared with vbYes, so only a Yes answer deletes; No
        ' leaves the list untouched.
        SUPPRIMER = MsgBox("Voulez-vous supprimer ce cours", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Suppression")
        If SUPPRIMER = vbYes Then
            ' The course is identified by the list's selected item, and the list is reloaded
            ' afterwards so the deleted entry disappears.
            cc.Supprimer_cours_global(ListBox_cours_prog.SelectedItem)
            ChargerForm.charger_Option_Section("Cours_Global", "Cours", ListBox_cours_prog)
        End If
    End Sub

    Private Sub ListBox_cours_prog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_cours_prog.SelectedIndexChanged
        ' After the lookup, the name box and both action buttons are enabled so the picked course
        ' can be renamed or deleted.
        ChargerForm.Select_in_listbox("Cours_global", "IdCours", "Cours", "Cours", ListBox_cours_prog.SelectedItem, txtIdCours_prog, txtCours_prog)
        txtCours_prog.Enabled = True
        btnAjouter_cours_prog.Enabled = True
        btnSupprimer_cours_prog.Enabled = True
    End Sub
    Private Sub ListBox_Section_prog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_Section_prog.SelectedIndexChanged
        ' Fills txtidSection_ with the picked section, so a later validate passes that id to
        ' Save_Section_ instead of an empty one.
        ChargerForm.Select_in_listbox("Section", "IdSection", "Section", "Section", ListBox_Section_prog.SelectedItem, txtidSection_, txtdenom_section_program)
        txtdenom_section_program.Enabled = True
        btnValider_Section.Enabled = True
    End Sub
    Private Sub ListBox_Option_prog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_Option_prog.SelectedIndexChanged
        ChargerForm.Select_in_listbox("Option_", "IdOption", "Option_", "Option_", ListBox_Option_prog.SelectedItem, txtidoption_, txtDenom_Option_Program)
        ' The option's section shows too, so that a rename keeps it.
        cc.Connect()
        ' The query reads txtidoption_, so it relies on Select_in_listbox above having filled that
        ' box; with no matching row or a NULL section, Convert.ToString yields an empty string.
        Using cmd As New SQLiteCommand("SELECT Section FROM Option_ WHERE IdOption=@IdOption", CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdOption", txtidoption_.Text)
            CoSection_progr.Text = Convert.ToString(cmd.ExecuteScalar())
        End Using
        txtDenom_Option_Program.Enabled = True
        BtnValider_option_prog.Enabled = True
    End Sub
    Private Sub Lab_idUt_beltarix_Validated(sender As Object, e As EventArgs) Handles Lab_idUt_beltarix.Validated
    End Sub

    ''' <summary>
    ''' Makes VerificationControl4 the only active fingerprint verifier when Check_fp3 is checked;
    ''' unchecking it does nothing here.
    ''' </summary>
    Private Sub Check_fp3_CheckedChanged(sender As Object, e As EventArgs) Handles Check_fp3.CheckedChanged
        Try
            If Check_fp3.Checked = True Then
                ' The other fingerprint boxes are cleared so that only one selection stays checked
                ' at a time.
                Check_fp1.Checked = False
                Check_fp2.Checked = False
                Check_fp.Checked = False
                Check_f4.Checked = False

                ' Désabonner d'abord pour éviter les multiples abonnements
                RemoveHandler VerificationControl5.OnComplete, AddressOf VerificationControl5_OnComplete
                ' Detaching the other controls' handlers keeps their OnComplete events from
                ' reaching the form while control 4 is in use.
                RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
                RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
                RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
                ' S'abonner au VerificationControl
                RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete ' also wired by Handles: attach once
                ' Removing before adding keeps the handler attached once, however many times this
                ' box is checked.
                AddHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
                ' The other reset timer is stopped, and resetTimer is set to a 2000 ms interval
                ' with ResetControlBackColor attached once, using the same remove-then-add step.
                resetTimer1.Stop()
                resetTimer.Interval = 2000
                RemoveHandler resetTimer.Tick, AddressOf ResetControlBackColor
                AddHandler resetTimer.Tick, AddressOf ResetControlBackColor

                VerificationControl2.Active = False

                VerificationControl3.Active = False


                ' Exactly one of the five verification controls is left active, so only control 4
                ' handles the next fingerprint capture.
                VerificationControl4.Active = True
                VerificationControl5.Active = False
                VerificationControl1.Active = False

            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
End Class
