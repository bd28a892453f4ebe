' Handles several screens of the main form: finding a user and granting access rights, logging
' out, identifying a student by fingerprint and filling the admission fields, toggling the
' sidebar, defining fees and fee tranches, and preparing a payment. Every query runs on the shared
' CommandClass_.con after cc.Connect(). The session labels lab_IdEcole, Lab_Cycle and Lab_annee
' scope the queries and the saves. Most write actions call cc.trace and then
' SyncManager.SyncManuelle_instantane. Some steps must come first: a user lookup fills
' Lab_id_user_acces before access is granted, and a GUID button fills the reference before its
' save button is enabled.
Imports System.Net.NetworkInformation
Imports Guna.UI2.WinForms
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Windows.Forms
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports QRCoder
Imports Newtonsoft.Json
Imports System.Data.SQLite
Imports System.Drawing.Imaging
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Gui
Imports DPFP.Verification
Imports System.Media
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "modification privilege user"
    ''' <summary>
    ''' Finds one user of the current school by matching the typed text against "IdUtilisateur
    ''' Prenom Nom". It scans every non-deleted row and stops at the first match. For example, " 7
    ''' Paul Lenga " is trimmed and lowercased to "7 paul lenga", which matches IdUtilisateur 7,
    ''' Prenom "Paul", Nom "Lenga". On a match it fills the name, id and state labels and enables
    ''' the grant button. With no match, the controls keep their earlier values.
    ''' </summary>
    Public Sub select_User(id_ut As String)
        Dim nom_ As String = ""
        Dim idUt As String = ""
        Dim etat As String = ""
        Try
            cc.Connect()

            ' cc.Connect() is expected to open the shared connection. If it is still not open, the
            ' lookup stops after a message instead of throwing inside the reader.
            If CommandClass_.con.State <> ConnectionState.Open Then
                MsgBox("La connexion à la base de données a échoué.", MsgBoxStyle.Critical, "Erreur de connexion")
                Exit Sub
            End If

            Dim query As String = "
            SELECT IdUtilisateur, Prenom, Nom, Etat
            FROM utilisateur
            WHERE IdEcole = @IdEcole
              AND is_deleted = 0
        "
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.AddWithValue("@IdEcole", lab_IdEcole.Text.Trim())

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    Dim saisie As String = id_ut.Trim().ToLower()

                    While reader.Read()
                        ' The whole string is trimmed, so an empty Nom gives "7 paul" rather than
                        ' "7 paul ". Inner spaces are kept, so an empty Prenom still needs two
                        ' spaces, as in "7  lenga".
                        Dim correspondance As String = String.Format("{0} {1} {2}", reader("IdUtilisateur"), reader("Prenom"), reader("Nom")).Trim().ToLower()

                        ' Both sides are already lowercased. The ordinal case-insensitive
                        ' comparison therefore matches exact characters only, with no culture
                        ' rules.
                        If correspondance.Equals(saisie, StringComparison.OrdinalIgnoreCase) Then
                            ' The label gets "Prenom Nom" without the id. valider_Acces_user later
                            ' tests this text for emptiness and writes it into the trace message.
                            nom_ = String.Format("{0} {1}", reader("Prenom"), reader("Nom"))
                            idUt = reader("IdUtilisateur").ToString()
                            etat = reader("Etat").ToString()
                            Exit While
                        End If
                    End While
                End Using
            End Using

            If idUt <> "" Then
                txtnomUser_P.Text = nom_
                Lab_id_user_acces.Text = idUt
                Lab_Etat_.Text = etat
                btnValider_Acces.Enabled = True
            Else
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur lors de la recherche utilisateur")
        End Try
    End Sub


    ''' <summary>
    ''' Works like select_User against the Users table. It has no school filter, so the first match
    ''' across all schools wins. It fills the beltarix controls and does not check the connection
    ''' state first.
    ''' </summary>
    Public Sub select_User_beltarix(id_ut As String)
        Dim nom_ As String = ""
        Dim idUt As String = ""
        Dim etat As String = ""
        Try
            Dim saisie As String = id_ut.Trim().ToLower()

            cc.Connect()

            Dim query As String = "
            SELECT IdUser, Prenom, Nom, Etat 
            FROM Users 
            WHERE is_deleted = 0
        "

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim correspondance As String = String.Format("{0} {1} {2}", reader("IdUser"), reader("Prenom"), reader("Nom")).Trim().ToLower()

                        ' The input is matched as "IdUser Prenom Nom" in lowercase. For example,
                        ' "3 ana tshala" matches IdUser 3, Prenom "Ana", Nom "Tshala".
                        If correspondance.Equals(saisie, StringComparison.OrdinalIgnoreCase) Then
                            nom_ = String.Format("{0} {1}", reader("Prenom"), reader("Nom"))
                            idUt = reader("IdUser").ToString()
                            etat = reader("Etat").ToString()
                            Exit While
                        End If
                    End While
                End Using
            End Using


            If idUt <> "" Then
                txtNom_user_p_beltarix.Text = nom_
                Lab_id_user_acces_beltarix.Text = idUt
                Lab_Etat_user_beltarix.Text = etat
                btnValider_Acces_beltarix.Enabled = True
            Else
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Grants rights to the user chosen by select_User. It runs only when txtnomUser_P holds a
    ''' name. It reads fourteen check boxes, passes them with the user id and school to
    ''' Previlege.previleger, logs the action, and then unticks every box.
    ''' </summary>
    Public Sub valider_Acces_user()
        Try
            If txtnomUser_P.Text <> "" Then
                Dim priv As New Previlege
                Dim id_user As String = Lab_id_user_acces.Text
                Dim _Administration As Boolean = check_administration.Checked
                Dim _Finances As Boolean = check_finance.Checked
                Dim _Comm As Boolean = Check_communication.Checked
                Dim _Cotation As Boolean = check_cotation.Checked
                Dim _Deliberation As Boolean = Check_delib.Checked
                Dim _Parametres As Boolean = check_parametres.Checked
                Dim _Rapport As Boolean = check_rapport.Checked
                Dim _Inscription As Boolean = check_Inscrip.Checked
                Dim _Admission As Boolean = check_admission.Checked
                Dim _Palmares As Boolean = check_stat.Checked
                ' Each Boolean is passed to previleger by position. The check box behind each
                ' variable is the one on its own line, so renaming or reordering them changes
                ' which right each box controls.
                Dim _Bourse As Boolean = check_palmares.Checked

                Dim _Discipline As Boolean = check_disc.Checked


                Dim _liste_presence As Boolean = Check_Liste_presence.Checked
                Dim _carte_ As Boolean = Check_Carte.Checked

                ' The last two flags go in the order carte, then liste_presence, which differs
                ' from the order the variables are declared in.
                priv.previleger(id_user, _Administration, _Finances, _Comm, _Cotation, _Deliberation, _Parametres,
                                _Rapport, _Inscription, _Admission, _Palmares, _Bourse, _Discipline, _carte_, _liste_presence, lab_IdEcole.Text)

                ' The trace stores the time as a short time string and the date as yyyy-MM-dd,
                ' together with the acting user, school and cycle.
                cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "attribution des droit d'accès à l'utilisateur " & txtnomUser_P.Text & " " & txtPrenom_user.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)

                ' Clearing all fourteen boxes means the next user selected starts with no rights
                ' ticked, not with the previous user's set.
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
                Check_Liste_presence.Checked = False
                Check_Carte.Checked = False

            End If
        Catch ex As Exception
            MsgBox("erreur : " & ex.Message)
        End Try
    End Sub
#End Region

    Private Sub btnValider_Acces_Click(sender As Object, e As EventArgs) Handles btnValider_Acces.Click
        ' valider_Acces_user catches its own errors, so the instant sync runs even when no rights
        ' were saved.
        valider_Acces_user()
        SyncManager.SyncManuelle_instantane()
    End Sub

    ''' <summary>
    ''' Searches on every keystroke. An empty box clears the list instead of running a search with
    ''' an empty filter.
    ''' </summary>
    Private Sub Guna2TextBox1_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox1.TextChanged
        If Guna2TextBox1.Text = "" Then
            ListView1.Items.Clear()
            Exit Sub
        End If

        ChargerForm.rechercher_User_listview(lab_IdEcole.Text, Lab_Cycle.Text, Guna2TextBox1.Text, ListView1)
    End Sub

    Private Sub check_parametres_CheckedChanged(sender As Object, e As EventArgs) Handles check_parametres.CheckedChanged, Check_Liste_presence.CheckedChanged

    End Sub

    Private Sub Lab_id_user_acces_Click(sender As Object, e As EventArgs) Handles Lab_id_user_acces.Click

    End Sub


    ''' <summary>
    ''' Asks for confirmation, then shows the school choice form, resets the login form and logs the
    ''' disconnection.
    ''' </summary>
    Private Sub Guna2GradientButton14_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton14.Click
        Try
            Dim resul As String = MsgBox("Voulez-vous Fermer votre session", MsgBoxStyle.Question + vbYesNo, "Closing")
            If resul = vbYes Then
                Openchildreform(New FrmChoix_Ecole())
                My.Forms.FrmConnexion.unitialiser_form()
                ' The trace is written before the session labels are cleared, because it reads the
                ' user id, name, school and cycle from those labels.
                cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "DECONNEXION AU SYSTEME ", Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
                ' Emptying these labels removes the session context that the other handlers on
                ' this form use for their queries.
                Lab_nom_user.Text = ""
                Lab_profile.Text = ""
                Lab_idUtilisateur.Text = ""
                lab_IdEcole.Text = ""
            End If


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

#Region "empreinte digital "

    ''' <summary>
    ''' Loads every active student fingerprint template, from all schools, as (IdEleve, template)
    ''' pairs. A row whose FTemp is NULL or unreadable is left out; if the query fails, the message
    ''' is shown and the rows read before it are still returned.
    ''' </summary>
    Public Function GetAllTemplates() As List(Of Tuple(Of String, Template))
        Dim templates As New List(Of Tuple(Of String, Template))()

        Try
            cc.Connect()

            Dim query As String = "SELECT IdEleve, FTemp FROM fp_eleve WHERE is_deleted=0"
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim studentId As String = reader("IdEleve").ToString()
                        Dim blobBytes As Byte() = TryCast(reader("FTemp"), Byte())

                        Dim fpTemplate As New Template()
                        Try
                            fpTemplate.DeSerialize(blobBytes)
                        Catch
                            Continue While ' an unreadable print leaves only its own owner out
                        End Try

                        templates.Add(New Tuple(Of String, Template)(studentId, fpTemplate))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur récupération templates : " & ex.Message)
        End Try

        Return templates
    End Function
    ''' <summary>
    ''' Reads the same student templates as GetAllTemplates, with the same skipping of unreadable
    ''' rows and the same error handling.
    ''' </summary>
    Public Function GetAllTemplates1() As List(Of Tuple(Of String, Template))
        Dim templates As New List(Of Tuple(Of String, Template))()

        Try
            cc.Connect()

            Dim query As String = "SELECT IdEleve, FTemp FROM fp_eleve WHERE is_deleted=0"
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim studentId As String = reader("IdEleve").ToString()
                        Dim blobBytes As Byte() = TryCast(reader("FTemp"), Byte())

                        Dim fpTemplate As New Template()
                        Try
                            fpTemplate.DeSerialize(blobBytes)
                        Catch
                            Continue While ' an unreadable print leaves only its own owner out
                        End Try

                        templates.Add(New Tuple(Of String, Template)(studentId, fpTemplate))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur récupération templates : " & ex.Message)
        End Try

        Return templates
    End Function
    ''' <summary>
    ''' Loads fingerprint templates for agents. Unlike the student loaders, it keeps only the
    ''' current school's rows, keyed by IdAgent. An unreadable template is skipped, and a query
    ''' error returns the rows read so far.
    ''' </summary>
    Public Function GetAllTemplates2() As List(Of Tuple(Of String, Template))
        Dim templates As New List(Of Tuple(Of String, Template))()

        Try
            cc.Connect()

            Dim query As String = "SELECT IdAgent, FTemp FROM fp_agent WHERE is_deleted=0 AND IdEcole=@IdEcole"
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.AddWithValue("@IdEcole", lab_IdEcole.Text)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim AgentId As String = reader("IdAgent").ToString()
                        Dim blobBytes As Byte() = TryCast(reader("FTemp"), Byte())

                        Dim fpTemplate As New Template()
                        Try
                            fpTemplate.DeSerialize(blobBytes)
                        Catch
                            Continue While ' an unreadable print leaves only its own owner out
                        End Try
                        templates.Add(New Tuple(Of String, Template)(AgentId, fpTemplate))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur récupération templates :  " & ex.Message)
        End Try

        Return templates
    End Function
    ''' <summary>
    ''' Puts the reader's back colour back to the system default and stops resetTimer. The
    ''' verification handler starts that timer after each colour change.
    ''' </summary>
    Private Sub ResetControlBackColor(sender As Object, e As EventArgs)
        Me.VerificationControl1.BackColor = SystemColors.Control
        resetTimer.Stop()
    End Sub
    ''' <summary>
    ''' Runs when the fingerprint control finishes a capture. It clears the admission fields,
    ''' compares the captured features with every student template, and loads the first matching
    ''' student into the form. Green means a match, light coral means no match and indian red means
    ''' an error. Each colour is followed by resetTimer and a tooltip.
    ''' </summary>
    Private Sub VerificationControl1_OnComplete(ByVal Control As Object, ByVal FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl1.OnComplete

        Try
            PhotoE_Ad.Image = My.Resources.graduating_student
            ' Clearing the whole form first means a failed or unmatched scan never leaves the
            ' previous student's details on screen.
            cc.annuler(Me)
            date_naisE_Ad.Value = Now.Date

            coSexeE_Ad.Text = Nothing
            ' One Result object is reused for all comparisons. Each Verify call overwrites it, so
            ' result.Verified always reflects the template just compared.
            Dim Verifictor As New DPFP.Verification.Verification
            Dim result As New DPFP.Verification.Verification.Result


            Dim allTemplates = GetAllTemplates()
            Dim matchedStudentId As String = Nothing

            ' The search is linear over all templates, and the first verified template wins. The
            ' time grows with the number of enrolled students, and a later closer match is never
            ' looked at.
            For Each entry In allTemplates
                Verifictor.Verify(FeatureSet, entry.Item2, result)
                If result.Verified Then
                    matchedStudentId = entry.Item1
                    Exit For
                End If
            Next

            If matchedStudentId IsNot Nothing Then
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
                Me.VerificationControl1.BackColor = Color.LightGreen
                resetTimer.Start()
                myToolTip.Hide(Me.VerificationControl1)
                ' Only the matched IdEleve is queried, through a parameter. If the eleve row is
                ' missing, the fields stay cleared but the status is still Success.
                Dim query As String = "SELECT e.* FROM eleve e WHERE e.IdEleve=@IdEleve"
                Using cmd As New SQLiteCommand(query, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@IdEleve", matchedStudentId)

                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            txtidE_Ad.Text = reader("IdEleve").ToString()
                            txtnomE_Ad.Text = reader("nom").ToString()
                            txtPostnom_Ad.Text = reader("Postnom").ToString()
                            txtPrenomE_Ad.Text = reader("prenom").ToString()
                            coSexeE_Ad.Text = reader("Sexe").ToString()
                            txtLieunaissE_Ad.Text = reader("lieu_nais").ToString()

                            ' Gestion robuste de la date
                            If Not IsDBNull(reader("Date_nais")) Then
                                Dim dateValue As String = reader("Date_nais").ToString()

                                ' Essayer différents formats
                                Dim dateResult As DateTime
                                ' Exact formats are tried with the invariant culture. The
                                ' registration saves "dd/MM/yyyy", so it comes first and
                                ' "03/04/2010" is read as 3 April 2010.
                                Dim formats As String() = {"dd/MM/yyyy", "M/d/yyyy", "MM/dd/yyyy", "M/dd/yyyy", "MM/d/yyyy", "yyyy-MM-dd", "MM-dd-yyyy", "yyyy/MM/dd"}

                                ' Exact parsing needs the digit counts to fit. "4/3/2010" fails
                                ' "dd/MM/yyyy" and then matches "M/d/yyyy", giving month 4, day 3.
                                ' The first format that fits the string is used.
                                If DateTime.TryParseExact(dateValue, formats, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, dateResult) Then
                                    date_naisE_Ad.Value = dateResult
                                Else
                                    ' Essayer avec la culture en-US
                                    If DateTime.TryParse(dateValue, New System.Globalization.CultureInfo("en-US"), System.Globalization.DateTimeStyles.None, dateResult) Then
                                        date_naisE_Ad.Value = dateResult
                                    Else
                                        ' Essai de parsing simple en dernier recours
                                        If DateTime.TryParse(dateValue, dateResult) Then
                                            date_naisE_Ad.Value = dateResult
                                        Else
                                            ' Date par défaut si tout échoue
                                            date_naisE_Ad.Value = New DateTime(2000, 1, 1)
                                        End If
                                    End If
                                End If
                            Else
                                date_naisE_Ad.Value = New DateTime(2000, 1, 1)
                            End If

                            ' Autres champs
                            txtNationaliteE_Ad.Text = reader("Nationalite").ToString()
                            txtPereE_Ad.Text = reader("pere").ToString()
                            txtMereE_Ad.Text = reader("mere").ToString()
                            txtEmailE_ad.Text = reader("email").ToString()
                            txtContact1E_ad.Text = reader("contact1").ToString()
                            txtContact2E_Ad.Text = reader("contact2").ToString()

                            ' Image de l'élève
                            If Not IsDBNull(reader("Photo")) Then
                                Dim imgBytes As Byte() = TryCast(reader("Photo"), Byte())

                                If imgBytes IsNot Nothing AndAlso imgBytes.Length > 0 Then
                                    ' Image.FromStream needs its stream for the image's lifetime.
                                    ' Copying into a new Bitmap lets both Using blocks close the
                                    ' stream and the decoded image safely.
                                    Using ms As New MemoryStream(imgBytes)
                                        Using img As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                                            PhotoE_Ad.Image = New System.Drawing.Bitmap(img)
                                        End Using
                                    End Using
                                Else
                                    ' An empty or non-byte Photo value shows the default picture
                                    ' instead of keeping the placeholder set at the start.
                                    PhotoE_Ad.Image = My.Resources.image__2_
                                End If
                            Else
                                PhotoE_Ad.Image = My.Resources.image__2_
                            End If


                            ' Gestion du Dossier (BLOB PDF)
                            If Not IsDBNull(reader("Dossier")) Then
                                Dim pdfBytes As Byte() = TryCast(reader("Dossier"), Byte())

                                If pdfBytes IsNot Nothing AndAlso pdfBytes.Length > 0 Then
                                    ' The previous stream held in pdfTempStream is disposed before
                                    ' the field is replaced, so only one dossier stream is kept at
                                    ' a time.
                                    If pdfTempStream IsNot Nothing Then
                                        pdfTempStream.Dispose()
                                    End If

                                    pdfTempStream = New MemoryStream(pdfBytes)
                                    ' The dossier is written to one fixed name in the temp folder.
                                    ' Each recognised student overwrites the previous file, and
                                    ' the text box receives the file's path.
                                    Dim pdfTempPath As String = Path.Combine(Path.GetTempPath(), "tempDossier.pdf")
                                    IO.File.WriteAllBytes(pdfTempPath, pdfBytes)
                                    txtDossierE_Ad.Text = pdfTempPath
                                Else
                                    txtDossierE_Ad.Text = String.Empty
                                End If
                            Else
                                txtDossierE_Ad.Text = String.Empty
                            End If


                            ' The tooltip appears just below the reader control and hides after
                            ' 3000 ms. The error tooltip further down stays for 4000 ms.
                            myToolTip.Show("✅ " & reader("Nom") & " " & reader("Prenom") & " reconnu",
                                           Me.VerificationControl1, 0, Me.VerificationControl1.Height + 5, 3000)
                        End If
                    End Using

                End Using
            Else
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
                Me.VerificationControl1.BackColor = Color.LightCoral
                resetTimer.Start()
                myToolTip.Show("❌ Empreinte non reconnue", Me.VerificationControl1, 0, Me.VerificationControl1.Height + 5, 3000)
            End If
        Catch ex As Exception
            ' Any exception is reported as Failure, so the control treats the scan as not
            ' recognised. Form fields already filled before the error stay as they are.
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            Me.VerificationControl1.BackColor = Color.IndianRed
            resetTimer.Start()
            myToolTip.Show("⚠ Erreur : " & ex.Message, Me.VerificationControl1, 0, Me.VerificationControl1.Height + 5, 4000)
        End Try
    End Sub

    Private Sub VerificationControl1_Load(sender As Object, e As EventArgs) Handles VerificationControl1.Load

    End Sub

    Private Sub VerificationControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles VerificationControl1.MouseDoubleClick

    End Sub

#End Region

    Private Sub Guna2ImageButton11_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton11.Click
        ToggleSidebar()
    End Sub
    ''' <summary>
    ''' Switches the tab buttons between 250 and 50 pixels wide and flips menuReduced to match.
    ''' Alignment is set to left in both branches, so only the width changes.
    ''' </summary>
    Private Sub ToggleSidebar()
        If menuReduced Then
            Menu_.TabButtonTextAlign = HorizontalAlignment.Left
            Menu_.TabButtonImageAlign = HorizontalAlignment.Left
            Menu_.TabButtonSize = New Size(250, 50)
            menuReduced = False
        Else
            Menu_.TabButtonTextAlign = HorizontalAlignment.Left
            Menu_.TabButtonImageAlign = HorizontalAlignment.Left
            Menu_.TabButtonSize = New Size(50, 50)
            menuReduced = True
        End If
    End Sub

    Private Sub T_Discipline_Click(sender As Object, e As EventArgs) Handles T_Discipline.Click

    End Sub

    ''' <summary>
    ''' Creates a new GUID as the fee reference and enables the save button. The save button
    ''' disables itself again after a successful save, so each new fee needs its own reference.
    ''' </summary>
    Private Sub Guna2ImageButton9_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton9.Click
        TxtRef_frais.Text = Guid.NewGuid.ToString
        btnValider_Param_frais.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves a fee definition for the current year, school and cycle. The trace is written before
    ''' the save, so a failing save still leaves its trace entry. CDbl throws on a non-numeric
    ''' balance, the catch shows the message, and the save button stays enabled.
    ''' </summary>
    Private Sub Guna2GradientButton16_Click(sender As Object, e As EventArgs) Handles btnValider_Param_frais.Click
        Try
            If TxtRef_frais.Text = "" Then
                MsgBox("Aucun ID pour ce frais , Veuillez en ajouter", MsgBoxStyle.Critical, "Averitssent")
                Exit Sub
            End If
            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "création de " & txtDenom_frais.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
            cc.Save_Param_Frais(TxtRef_frais.Text, txtDenom_frais.Text, coDevise_Frais.Text, CDbl(txtSolde_Frais.Text), Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text)
            ' Reloads the fee list and both fee combo boxes so the new fee can be picked for
            ' tranches and payments at once.
            ChargerForm.Lister_Type_Frais(ListBox3, CoType_frais, CoTypefrais_F, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text)
            chargement()
            SyncManager.SyncManuelle_instantane()
            btnValider_Param_frais.Enabled = False
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Saves a payment tranche under the fee chosen in CoType_frais. The fee id is looked up by its
    ''' name, school and year. A non-numeric amount makes CDbl throw, and the catch reports it
    ''' before anything is saved.
    ''' </summary>
    Private Sub Guna2GradientButton20_Click(sender As Object, e As EventArgs) Handles btnValiderParam_tranche_Frais.Click
        Try
            If txtRef_paiement_frais.Text = "" Then
                MsgBox("Aucun ID pour ce frais , Veuillez en ajouter", MsgBoxStyle.Critical, "Averitssent")
                Exit Sub
            End If
            Dim id_frais As String = ChargerForm.chercherIdFrais(CoType_frais.Text, lab_IdEcole.Text, Lab_annee.Text)
            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "création de " & cotranche_frais.Text, Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)
            cc.Save_Param_Tranche8frais(txtRef_paiement_frais.Text, cotranche_frais.Text, id_frais, CDbl(txtMontant_Frais_.Text), Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text)
            SyncManager.SyncManuelle_instantane()
            chargement()
            btnValiderParam_tranche_Frais.Enabled = False
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Gives the next tranche a new GUID reference and enables its save button, which the tranche
    ''' save disables again after it succeeds.
    ''' </summary>
    Private Sub Guna2ImageButton10_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton10.Click
        txtRef_paiement_frais.Text = Guid.NewGuid.ToString
        btnValiderParam_tranche_Frais.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the selected fee into the hidden balance label. The CoType_frais handler below loads
    ''' the same fee data into the visible Lab_solde.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        ChargerForm.Importer_frais_(CStr(ListBox3.SelectedItem), Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, Lab_solde_hide)
    End Sub

    Private Sub CoType_frais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoType_frais.SelectedIndexChanged

        ChargerForm.Importer_frais_(CoType_frais.Text, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, Lab_solde)

    End Sub

    Private Sub txtrehercherE_F_TextChanged(sender As Object, e As EventArgs) Handles txtrehercherE_F.TextChanged

    End Sub

    Private Sub txtrehercherE_F_Validating(sender As Object, e As CancelEventArgs) Handles txtrehercherE_F.Validating

    End Sub

    Private Sub txtrehercherE_F_Validated(sender As Object, e As EventArgs) Handles txtrehercherE_F.Validated

    End Sub

    Private Sub txtrehercherE_F_IconRightClick(sender As Object, e As EventArgs) Handles txtrehercherE_F.IconRightClick
        ' Searches only when the right icon is clicked. It fills the id, names and promotion of
        ' the student found.
        ChargerForm.Rechercher_Eleve_Dans_Finance(txtrehercherE_F.Text, txtIdE_F, txtnomE_F, txtpostnomE_F, txtprenomE_F, txtPromotionE_F)
    End Sub

    Private Sub txtid_E_Ins_IconRightClick(sender As Object, e As EventArgs) Handles txtid_E_Ins.IconRightClick
        Dim InfEleve As New FrmRechercher_Eleve(Me)
        Openchildreform(InfEleve)
    End Sub

    Private Sub CoTypefrais_F_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoTypefrais_F.SelectedIndexChanged
        ' Uses the student id already in txtIdE_F to fill that student's tranches and the amount
        ' to pay for the chosen fee. Choosing a fee before a student is found passes whatever that
        ' box holds.
        ChargerForm.Retrouver_frais_Dans_Eleve(CoTypefrais_F.Text, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, txtIdE_F.Text, cotranche_F, txtSommePayer)
    End Sub

    ''' <summary>
    ''' Clears the payment group, gives the new payment a GUID id, and enables the tranche, amount
    ''' and validate controls for entry.
    ''' </summary>
    Private Sub Guna2ImageButton14_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton14.Click
        cc.annuler(Gb_paiement)
        txtIdPaiement_F.Text = Guid.NewGuid.ToString
        cotranche_F.Enabled = True
        txtMontantPaye_F.Enabled = True
        BtnValider_Paiement.Enabled = True
    End Sub
End Class
