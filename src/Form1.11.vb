Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.IO
Imports Guna.UI2.WinForms
Imports System.Linq
Imports Microsoft.Reporting.WinForms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Links a badge to a student, refusing it if it is already active on any card. The student's
    ''' current card is blocked and the new one inserted in a single transaction, then a sync runs.
    ''' Errors are shown in a message box and never reach the caller.
    ''' </summary>
    Public Sub EnregistrerNouvelleCarteRFID(idAdmission As String, numeroRFID As String)
        Try
            cc.Connect()

            ' --- PHASE DE VÉRIFICATION DES DOUBLONS ---
            ' On vérifie si la carte est DÉJÀ ACTIVE pour un AUTRE élève
            Dim sqlCheck As String = "SELECT COUNT(*) FROM carte_eleve WHERE idcarte = @idRFID AND statut = 'ACTIF' AND is_deleted = 0"
            Using cmdCheck As New SQLiteCommand(sqlCheck, CommandClass_.con)
                cmdCheck.Parameters.AddWithValue("@idRFID", numeroRFID)
                ' The count covers every ACTIF, non-deleted row with this badge, including the
                ' same student's current card, so relinking an identical badge also stops here.
                ' Returning here skips the sync as well.
                Dim existe As Integer = Convert.ToInt32(cmdCheck.ExecuteScalar())

                If existe > 0 Then
                    MsgBox("Ce badge RFID est déjà assigné à un autre élève avec un statut ACTIF.", vbExclamation, "Doublon détecté")
                    Return ' Sortie immédiate sans rien faire d'autre
                End If
            End Using

            ' --- PHASE DE LIAISON (Transaction SQLite) ---
            Using transaction As SQLiteTransaction = CommandClass_.con.BeginTransaction()
                Try
                    ' Both statements share one timestamp, so the blocked row and the new row
                    ' carry the same updated_at. Local time in this format sorts correctly as
                    ' text.
                    Dim maintenant As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")

                    ' 2. BLOQUER L'ANCIENNE CARTE (si l'élève en avait une autre)
                    ' La carte active actuelle du même élève passe en BLOQUE
                    Dim sqlDesactiverAncienne As String =
                    "
                    UPDATE carte_eleve 
                    SET statut = 'BLOQUE', 
                        updated_at = @now, 
                        synced = 0 
                    WHERE idadmission = @idadm AND statut = 'ACTIF' AND is_deleted = 0
                "
                    ' This must run before the insert and inside the same transaction. After
                    ' commit the student has exactly one ACTIF card, and a failed insert rolls
                    ' back to the old card still active. Zero rows updated, for a student with no
                    ' card yet, is normal.
                    Using cmdOld As New SQLiteCommand(sqlDesactiverAncienne, CommandClass_.con, transaction)
                        cmdOld.Parameters.AddWithValue("@idadm", idAdmission)
                        cmdOld.Parameters.AddWithValue("@now", maintenant)
                        cmdOld.ExecuteNonQuery()
                    End Using

                    ' 3. INSERTION DE LA NOUVELLE CARTE
                    ' On insère avec synced = 0 pour la synchronisation
                    Dim sqlNouvelle As String =
                    "
                    INSERT INTO carte_eleve (idcarte, idadmission, statut, updated_at, is_deleted, synced) 
                    VALUES (@idRFID, @idadm, 'ACTIF', @now, 0, 0)
                "
                    Using cmdNew As New SQLiteCommand(sqlNouvelle, CommandClass_.con, transaction)
                        With cmdNew.Parameters
                            .AddWithValue("@idRFID", numeroRFID)
                            .AddWithValue("@idadm", idAdmission)
                            .AddWithValue("@now", maintenant)
                        End With
                        cmdNew.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    MsgBox("Carte RFID " & numeroRFID & " liée avec succès !", vbInformation)
                Catch ex As Exception
                    ' The transaction is rolled back before rethrowing, so the outer Catch reports
                    ' the error on a clean database state.
                    transaction.Rollback()
                    Throw ex ' Renvoie l'erreur au bloc supérieur
                End Try
            End Using

            ' 4. DÉCLENCHEMENT DU MOTEUR DE SYNCHRONISATION
            ' Reached only after a successful commit. A failure here goes to the same message box
            ' even though the card is already saved.
            SyncManager.SyncManuelle_instantane()

        Catch ex As Exception
            MsgBox("Erreur lors de la liaison de la carte : " & ex.Message, vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' Agents hold their badge in a single Codecarte column, so linking a new one overwrites the
    ''' old one with no history. No sync is triggered here.
    ''' </summary>
    Public Sub EnregistrerNouvelleCarteRFID_agent(idAgent As String, numeroRFID As String)
        Try
            cc.Connect()

            ' --- PHASE DE VÉRIFICATION DES DOUBLONS ---
            ' On vérifie si la carte est déjà présent dans la base 
            Dim sqlCheck As String = "SELECT COUNT(*) FROM agent WHERE Codecarte = @idRFID  AND is_deleted = 0"
            Using cmdCheck As New SQLiteCommand(sqlCheck, CommandClass_.con)
                cmdCheck.Parameters.AddWithValue("@idRFID", numeroRFID)
                ' Any non-deleted agent with this code counts, including the agent being edited.
                Dim existe As Integer = Convert.ToInt32(cmdCheck.ExecuteScalar())

                If existe > 0 Then
                    MsgBox("Ce badge RFID est déjà assigné à un autre agent avec un statut ACTIF.", vbExclamation, "Doublon détecté")
                    Return ' Sortie immédiate sans rien faire d'autre
                End If
            End Using

            ' --- PHASE DE LIAISON (Transaction SQLite) ---
            Using transaction As SQLiteTransaction = CommandClass_.con.BeginTransaction()
                Try
                    ' SQLite's CURRENT_TIMESTAMP is UTC, unlike the local DateTime.Now used for
                    ' student cards.
                    Dim sqlDesactiverAncienne As String =
                    "
                    UPDATE agent 
                    SET updated_at = CURRENT_TIMESTAMP,  Codecarte=@Code, Photo=@Photo , synced = 0 
                    WHERE Idagent = @idagent  AND is_deleted = 0"
                    Using cmdOld As New SQLiteCommand(sqlDesactiverAncienne, CommandClass_.con, transaction)
                        cmdOld.Parameters.AddWithValue("@idagent", idAgent)
                        cmdOld.Parameters.AddWithValue("@Code", numeroRFID)
                        ' agentEnCours must be the agent identified by idAgent, otherwise another
                        ' agent's photo is written into this row.
                        cmdOld.Parameters.AddWithValue("@Photo", agentEnCours.Photo)
                        cmdOld.ExecuteNonQuery()
                    End Using

                    ' If idAgent matches no non-deleted row, nothing is updated, yet the commit
                    ' and the success message still happen.
                    transaction.Commit()
                    MsgBox("Carte RFID " & numeroRFID & " liée avec succès !", vbInformation)
                Catch ex As Exception
                    transaction.Rollback()
                    Throw ex ' Renvoie l'erreur au bloc supérieur
                End Try
            End Using

        Catch ex As Exception
            MsgBox("Erreur lors de la liaison de la carte : " & ex.Message, vbCritical)
        End Try
    End Sub


    Private Sub Guna2GradientButton4_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton4.Click
        cc.annuler(Me) 'efface tout et met à jour la validité en local
        cc.Annuler_checked(Me)
        coPromotionE_Ad.Enabled = False
        PhotoE_Ad.Image = My.Resources.graduating_student
    End Sub

    ''' <summary>
    ''' Builds a one-row dataset for the student card report. Exceptions from the photo filters, the
    ''' watermark included, end up in this method's error box.
    ''' </summary>
    Public Sub ChargerApercuCarteEleve(el As Eleve_info)
        Try
            ' 1. Chemin du fichier .rdlc
            Report_Carte_Eleve.LocalReport.ReportPath = "Carte_identite.rdlc"
            ' REMARQUE : Si vous avez un souci avec le report ca peut provenir 
            ' du report dans le projet trouvé à la racine du projet, il est lui qui sera utilisé lors du déploiement
            ' donc vous avez un problème vous devez allez à sa source.
            ' 2. Création du DataSet et de la ligne
            Dim ds As New DataSet1()

            Dim row = ds.Eleve.NewEleveRow()
            row.IdEleve = el.IdEleve
            row.Nom = el.Nom?.ToUpper()
            row.Postnom = el.Postnom?.ToUpper()
            row.Prenom = el.Prenom
            row.Sexe = el.Sexe

            row.LieuNaissance = el.LieuNaissance

            row.DateNaissance = el.DateNaissance

            row.Promotion = el.Classe

            row.AnneeScolaire = el.AnneeScolaire

            ' The card is issued today and expires exactly one year later. Both dates are stored
            ' as dd/MM/yyyy text, not as dates.
            row.DateEmission = DateTime.Now.ToString("dd/MM/yyyy")
            row.DateExpiration = DateTime.Now.AddYears(1).ToString("dd/MM/yyyy")
            ' Without a photo, the Photo and Filgrane columns stay unset and the report renders
            ' them empty.
            If el.Photo IsNot Nothing Then
                row.Photo = AppliquerFusionPasseportNaturelleNB_Rect(el.Photo)
                ' An opacity of 0.2 gives a maximum watermark alpha of 255 * 0.2 = 51.
                row.Filgrane = AppliquerFusionFiligraneNB(el.Photo, 0.2)
            End If
            Dim url As String = $"{My.Settings.UrlCartes}get_eleve_card.php?idadmission={el.idadmission}"
            ' 5. Génération du QR Code
            row.QrCode = GenererQRCode(url)
            row.Logo = el.Logo
            row.Nom_Ecole = el.Nom_ecole
            ds.Eleve.AddEleveRow(row)

            ' 3. Binding et affichage
            Report_Carte_Eleve.LocalReport.DataSources.Clear()
            ' "DataSet1" must match the dataset name declared in the .rdlc, or the report finds no
            ' data.
            Dim rds = New ReportDataSource("DataSet1", ds.Tables("Eleve"))
            Report_Carte_Eleve.LocalReport.DataSources.Add(rds)

            ' Rendre les marges nulles au niveau du Viewer
            With Report_Carte_Eleve
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 150
                .Padding = New Padding(0)
            End With

            Report_Carte_Eleve.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("Erreur : " & ex.Message, "Rapport", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as the student card, but with no watermark and no expiry date.
    ''' </summary>
    Public Sub ChargerApercuCarteAgent(ag As AgentModel)
        Try
            ' 1. Pointage vers le fichier RDLC
            Report_CarteAgent.LocalReport.ReportPath = "Carte_agent.rdlc"

            ' 2. Création du DataSet et initialisation de la ligne
            Dim ds As New DataSet1()
            Dim row = ds.Agent.NewAgentRow()

            ' --- Mapping des champs de ton DataSet (AgentModel ag) ---
            row.idagent = ag.IdAgent
            row.Nom = ag.Nom?.ToUpper()
            row.Postnom = ag.Postnom?.ToUpper()
            row.Prenom = ag.Prenom
            row.Sexe = ag.Sexe
            row.Fonction_ = ag.Fonction
            row.Grade = ag.Grade
            row.Ecole = ag.Nom_Ecole
            row.Ville = ag.ville

            row.Adresse = ag.Adresse
            ' Construction de la chaîne de date (ex: "00/00/0000")
            row.Date_ = DateTime.Now.ToString("dd/MM/yyyy")
            If ag.Photo IsNot Nothing Then
                row.Photo = AppliquerFusionPasseportNaturelleNB_Rect(ag.Photo)
            End If

            Dim url As String = $"{My.Settings.UrlCartes}get_eleve_card.php?idagent={ag.IdAgent}"
            ' 5. Génération du QR Code
            row.Qr = GenererQRCode(url)
            ds.Agent.AddAgentRow(row)

            ' 3. Binding des données et configuration du Viewer
            Report_CarteAgent.LocalReport.DataSources.Clear()
            Dim rds = New ReportDataSource("DataSet1", ds.Tables("Agent"))
            Report_CarteAgent.LocalReport.DataSources.Add(rds)

            ' Rendre les marges nulles et gérer le zoom comme pour l'élève
            With Report_CarteAgent
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 150
                .Padding = New Padding(0)
            End With

            ' 4. Rendu final
            Report_CarteAgent.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("Erreur : " & ex.Message, "Rapport",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Function GenererQRCode(texte As String) As Byte()
        ' Returns Nothing on empty input or on any generator failure, so the card renders without
        ' a QR code instead of failing.
        If String.IsNullOrEmpty(texte) Then Return Nothing

        Try
            Using qrGenerator = New QRCoder.QRCodeGenerator()
                Using qrData = qrGenerator.CreateQrCode(texte, QRCoder.QRCodeGenerator.ECCLevel.Q)
                    If qrData Is Nothing Then Return Nothing

                    Using qrCode = New QRCoder.PngByteQRCode(qrData)
                        ' 20 pixels per QR module. Error correction level Q is set above.
                        Return qrCode.GetGraphic(20, True)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Turns the photo into grayscale with a rounded-rectangle fade to transparent. On a decode
    ''' error it shows a message and returns Nothing.
    ''' </summary>
    Private Function AppliquerFusionPasseportNaturelleNB_Rect(photoOriginale As Byte()) As Byte()
        If photoOriginale Is Nothing Then Return Nothing

        Try
            Using ms As New MemoryStream(photoOriginale)
                Using bmp As New Bitmap(ms)

                    ' A 32bpp ARGB bitmap is needed to hold per-pixel alpha, and PNG keeps that
                    ' alpha when saved.
                    Using bmpFinal As New Bitmap(bmp.Width, bmp.Height, PixelFormat.Format32bppArgb)

                        ' Paramètres géométriques
                        Dim centerX As Single = bmp.Width / 2.0F
                        Dim centerY As Single = bmp.Height / 2.0F

                        ' RÉGLAGE POUR UN RECTANGLE : 
                        ' On définit des rayons distincts pour largeur et hauteur
                        Dim radiusX As Single = bmp.Width / 2.1F  ' Rayon horizontal
                        Dim radiusY As Single = bmp.Height / 2.1F ' Rayon vertical

                        ' L'exposant p définit le degré de "carré" du rectangle
                        Dim exposant As Double = 4.5

                        For y As Integer = 0 To bmp.Height - 1
                            For x As Integer = 0 To bmp.Width - 1
                                Dim pix As Color = bmp.GetPixel(x, y)

                                ' Calcul de la luminosité (Noir et Blanc)
                                Dim gris As Integer = CInt((pix.R * 0.299) + (pix.G * 0.587) + (pix.B * 0.114))

                                ' --- CALCUL DU CADRE RECTANGULAIRE (Super-Ellipse) ---
                                ' On normalise les distances selon les deux axes
                                Dim dx As Double = Math.Abs(x - centerX) / radiusX
                                Dim dy As Double = Math.Abs(y - centerY) / radiusY

                                ' Formule du rectangle arrondi (Superellipse)
                                Dim masqueRect As Double = Math.Pow(dx, exposant) + Math.Pow(dy, exposant)
                                ' This equals 1.0 on the superellipse boundary and grows beyond it.
                                Dim distanceRect As Double = Math.Pow(masqueRect, 1.0 / exposant)

                                ' Gestion de l'opacité et du dégradé externe
                                Dim alpha As Double = 255
                                Dim seuil As Double = 0.6 ' Le "fade" commence plus loin pour laisser le logo central
                                If distanceRect > seuil Then
                                    Dim t As Double = (distanceRect - seuil) / (1.0 - seuil)
                                    ' With the 0.6 threshold, t = (d - 0.6) / 0.4. At d = 0.8: t =
                                    ' 0.5, t^1.5 ≈ 0.354, alpha ≈ 165. Min caps the fade at 1, so
                                    ' alpha never goes negative and Color.FromArgb does not throw
                                    ' outside the boundary.
                                    alpha = 255 * (1.0 - Math.Min(1.0, Math.Pow(t, 1.5)))
                                End If

                                ' --- SÉCURITÉ ANTI-LIGNES BLANCHES ---
                                ' On force la transparence absolue tout-autour de l'image (bord de 3 pixels)
                                If x < 3 OrElse x > bmp.Width - 3 OrElse y < 3 OrElse y > bmp.Height - 3 Then
                                    ' Pixels with x or y below 3, or above the size minus 3, are fully
                                    ' transparent whatever the fade gives.
                                    alpha = 0
                                End If

                                ' Application du pixel
                                bmpFinal.SetPixel(x, y, Color.FromArgb(CInt(alpha), gris, gris, gris))
                            Next
                        Next

                        Using msOut As New MemoryStream()
                            bmpFinal.Save(msOut, ImageFormat.Png)
                            Return msOut.ToArray()
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Identifies a student by comparing the captured fingerprint against every stored template.
    ''' </summary>
    Private Sub VerificationControl5_OnComplete(ByVal Control As Object, ByVal FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl5.OnComplete
        Try
            ' 1. Nettoyage de l'interface avant vérification

            cc.annuler(Me)
            ' The previous student's fields and card are cleared first, so a failed match leaves
            ' nothing stale on screen.
            Report_Carte_Eleve.Reset()

            ' 2. Initialisation de la logique DigitalPersona
            Dim Verificator As New DPFP.Verification.Verification()
            Dim Result As New DPFP.Verification.Verification.Result()

            Dim Templates = GetAllTemplates1() ' Récupère les empreintes de la DB

            Dim idEleveTrouve As String = Nothing

            ' 3. RECHERCHE 1:N (Identification)
            For Each kvp In Templates
                ' The search is linear in the number of templates and the first match wins. When
                ' several templates match, their order from GetAllTemplates1 decides.
                Verificator.Verify(FeatureSet, kvp.Item2, Result)
                If Result.Verified Then
                    idEleveTrouve = kvp.Item1
                    Exit For ' On a reconnu l'élève
                End If
            Next

            ' 4. TRAITEMENT SELON LE RÉSULTAT
            If idEleveTrouve IsNot Nothing Then
                ' --- CAS SUCCÈS ---
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
                VerificationControl5.BackColor = Color.LightGreen ' Feedback visuel immédiat
                resetTimer1.Start() ' Lance le retour à la couleur d'origine

                myToolTip1.Hide(VerificationControl5)

                ' 3. Chargement des infos via ChargerInfoEleve
                EleveEncours = ChargerForm.ChargerInfoEleve(idEleveTrouve, Lab_annee.Text, lab_IdEcole.Text)


                ' A match whose student does not load leaves the fields as cleared above.
                If EleveEncours IsNot Nothing Then
                    txtId_eleve_c.Text = EleveEncours.Classe
                    txtnom.Text = $"{EleveEncours.Nom} {EleveEncours.Postnom}"
                    txtPrenom.Text = EleveEncours.Prenom

                    myToolTip1.Show("✅ " & EleveEncours.Nom & " " & EleveEncours.Prenom & " reconnu", VerificationControl5, 0, VerificationControl5.Height + 5, 3000)
                    ' 4. Gestion de la Photo
                    If EleveEncours.Photo IsNot Nothing AndAlso Not IsDBNull(EleveEncours.Photo) Then
                        Try
                            Dim photoBytes As Byte() = CType(EleveEncours.Photo, Byte())
                            If photoBytes.Length > 0 Then
                                Using ms As New MemoryStream(photoBytes)
                                    Using img As Image = Image.FromStream(ms)
                                        picPhoto.Image = New Bitmap(img)
                                    End Using
                                End Using
                            Else
                                picPhoto.Image = My.Resources.graduating_student
                            End If
                        Catch
                            picPhoto.Image = My.Resources.graduating_student
                        End Try
                    Else
                        picPhoto.Image = My.Resources.graduating_student
                    End If

                End If
            Else
                ' --- CAS ÉCHEC ---
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
                VerificationControl5.BackColor = Color.LightCoral ' Feedback visuel rouge
                resetTimer1.Start() ' Lance le retour à la couleur d'origine

                myToolTip1.Show("❌ Empreinte non reconnue", VerificationControl5, 0, VerificationControl5.Height + 5, 3000)
                picPhoto.Image = My.Resources.graduating_student

            End If

        Catch ex As Exception
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            VerificationControl5.BackColor = Color.IndianRed
            resetTimer1.Start()
            MsgBox("Erreur critique lors de la vérification : " & ex.Message, vbCritical)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the screen and makes VerificationControl5 the only active fingerprint reader.
    ''' </summary>
    Private Sub Check_f4_CheckedChanged(sender As Object, e As EventArgs) Handles Check_f4.CheckedChanged

        Try
            If Check_f4.Checked Then
                cc.annuler(Me)
                picPhoto.Image = My.Resources.graduating_student
                cc.Annuler_checked(Me)
                Check_f4.Checked = True
                Report_Recu.Reset()

                ' Détacher tous les gestionnaires d'événements de vérification avant d'en ajouter un nouveau
                RemoveHandler VerificationControl1.OnComplete, AddressOf Me.VerificationControl1_OnComplete
                RemoveHandler VerificationControl2.OnComplete, AddressOf Me.VerificationControl2_OnComplete
                RemoveHandler VerificationControl3.OnComplete, AddressOf Me.VerificationControl3_OnComplete
                RemoveHandler VerificationControl4.OnComplete, AddressOf Me.VerificationControl4_OnComplete
                RemoveHandler VerificationControl6.OnComplete, AddressOf Me.VerificationControl6_OnComplete


                ' Attacher l'événement de vérification pour DigitalPersona
                RemoveHandler VerificationControl5.OnComplete, AddressOf Me.VerificationControl5_OnComplete ' also wired by Handles: attach once
                AddHandler VerificationControl5.OnComplete, AddressOf Me.VerificationControl5_OnComplete

                resetTimer.Stop()
                resetTimer1.Interval = 2000
                RemoveHandler resetTimer1.Tick, AddressOf ResetControlBackColor1
                AddHandler resetTimer1.Tick, AddressOf ResetControlBackColor1
                VerificationControl1.Active = False
                VerificationControl2.Active = False
                VerificationControl3.Active = False
                VerificationControl4.Active = False
                VerificationControl5.Active = True
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

    End Sub

    Private Sub BtnRFID_Click(sender As Object, e As EventArgs) Handles BtnRFID.Click
        ' The button caption is the toggle state, so changing either caption text breaks the
        ' toggle.
        If BtnRFID.Text = "Lire RFID" Then
            BtnRFID.Text = "Annuler la lecture RFID"
            txtRFID.Enabled = True
            txtRFID.Focus()
        Else
            BtnRFID.Text = "Lire RFID"
            txtRFID.Enabled = False
            ' Clearing the text raises TextChanged, which disables BtnGenererCarte.
            txtRFID.Text = ""
        End If
    End Sub

    Private Sub txtRFID_TextChanged(sender As Object, e As EventArgs) Handles txtRFID.TextChanged
        If txtRFID.Text = "" Then
            BtnGenererCarte.Enabled = False
        Else
            BtnGenererCarte.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Returns the first student of the current school and year whose "nom postnom prenom" contains
    ''' the text, or Nothing.
    ''' </summary>
    Public Function GetEleveID(nomRecherche As String) As String
        Dim idTrouve As String = Nothing
        If String.IsNullOrWhiteSpace(nomRecherche) Then Return Nothing

        ' A NULL postnom counts as empty; if the nom or prenom is NULL, the concatenation is NULL
        ' and the student never matches. SQLite's LIKE ignores case only for ASCII letters.
        ' Without ORDER BY, which of several matches comes back is not fixed.
        Dim sql As String = "
        SELECT e.IdEleve
        FROM Eleve e
        INNER JOIN Admission a ON e.IdEleve = a.IdEleve
        WHERE a.IdEcole = @IdEcole 
          AND a.Annee_scolaire = @An_sc 
          AND a.is_deleted = 0 
          AND e.is_deleted = 0
          AND (e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom) LIKE @Search
        LIMIT 1"
        Try
            ' Utilisation de SQLiteConnection et SQLiteCommand
            Using conLocal As New SQLiteConnection(CommandClass_.con.ConnectionString)
                ' Opens its own connection from the shared connection string and disposes it,
                ' leaving CommandClass_.con untouched.
                conLocal.Open()
                Using cmd As New SQLiteCommand(sql, conLocal)

                    ' Utilisation de DbType.String pour éviter l'erreur SqlDbType avec SQLite
                    cmd.Parameters.Add("@IdEcole", DbType.String).Value = lab_IdEcole.Text
                    cmd.Parameters.Add("@An_sc", DbType.String).Value = Lab_annee.Text
                    ' The search matches a substring, with the parts in nom, postnom, prenom
                    ' order. Any % or _ typed by the user acts as a wildcard.
                    cmd.Parameters.Add("@Search", DbType.String).Value = "%" & nomRecherche & "%"

                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        idTrouve = result.ToString()
                    End If
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Une erreur technique est survenue lors de la recherche.", MsgBoxStyle.Critical)
        End Try
        Return idTrouve
    End Function


    Private Sub txtRecherche_carte_eleve_IconRightClick(sender As Object, e As EventArgs) Handles txtRecherche_carte_eleve.IconRightClick

        Rechercher_nom_Eleve_pour_la_carte()
    End Sub
    Public Sub Rechercher_nom_Eleve_pour_la_carte()
        Dim id_trouve As String

        ' id_trouve may be Nothing and is still passed on to ChargerInfoEleve.
        id_trouve = GetEleveID(txtRecherche_carte_eleve.Text)
        EleveEncours = ChargerForm.ChargerInfoEleve(id_trouve, Lab_annee.Text, lab_IdEcole.Text)

        ' When no student loads, the fields keep whatever they showed before.
        If EleveEncours IsNot Nothing Then
            txtId_eleve_c.Text = EleveEncours.Classe
            txtnom.Text = $"{EleveEncours.Nom} {EleveEncours.Postnom}"
            txtPrenom.Text = EleveEncours.Prenom


            ' 4. Gestion de la Photo
            If EleveEncours.Photo IsNot Nothing AndAlso Not IsDBNull(EleveEncours.Photo) Then
                Try
                    Dim photoBytes As Byte() = CType(EleveEncours.Photo, Byte())
                    If photoBytes.Length > 0 Then
                        Using ms As New MemoryStream(photoBytes)
                            Using img As Image = Image.FromStream(ms)
                                picPhoto.Image = New Bitmap(img)
                            End Using
                        End Using
                    Else
                        picPhoto.Image = My.Resources.graduating_student
                    End If
                Catch
                    picPhoto.Image = My.Resources.graduating_student
                End Try
            Else
                picPhoto.Image = My.Resources.graduating_student
            End If

        End If

    End Sub
    Private Sub txtRecherche_carte_eleve_TextChanged(sender As Object, e As EventArgs) Handles txtRecherche_carte_eleve.TextChanged
        If txtRecherche_carte_eleve.Text = "" Then
            Exit Sub
        End If
        ' Runs a database search on every keystroke. An emptied box skips the search, so the last
        ' result stays displayed.
        Rechercher_nom_Eleve_pour_la_carte()

    End Sub

    ''' <summary>
    ''' Same grayscale principle as the passport filter, but with a faint, softer fade. There is no
    ''' Try here, so decode errors reach the caller.
    ''' </summary>
    Private Function AppliquerFusionFiligraneNB(photoOriginale As Byte(), Optional opaciteGlobale As Double = 0.3) As Byte()
        ' Vérification de nullité directe
        If photoOriginale Is Nothing Then
            Return Nothing
        End If

        ' On débute directement sans bloc Try-Catch
        Using ms As New MemoryStream(photoOriginale)
            Using bmp As New Bitmap(ms)

                ' Création du support en format 32bpp pour gérer la transparence (ARGB)
                Using filigrane As New Bitmap(bmp.Width, bmp.Height, PixelFormat.Format32bppArgb)

                    ' Calcul du centre et des rayons pour le dégradé
                    Dim centerX As Single = bmp.Width / 2.0F
                    ' The centre sits above the middle: for a height of 250, centerY = 100 instead of
                    ' 125.
                    Dim centerY As Single = bmp.Height / 2.5F ' Légèrement remonté pour le filigrane
                    Dim radiusX As Single = bmp.Width / 2.2F
                    ' radiusY is larger than half the height, so vertically the fade rarely reaches
                    ' full transparency inside the image.
                    Dim radiusY As Single = bmp.Height / 1.8F
                    Dim exposant As Double = 1.8             ' Arrondi plus doux pour le filigrane

                    For y As Integer = 0 To bmp.Height - 1
                        For x As Integer = 0 To bmp.Width - 1

                            ' 1. Récupération et calcul du Noir et Blanc
                            Dim pix As Color = bmp.GetPixel(x, y)
                            Dim gris As Integer = CInt((pix.R * 0.299) + (pix.G * 0.587) + (pix.B * 0.114))

                            ' 2. Calcul de la distance pour le dégradé de transparence
                            Dim dx As Double = Math.Abs(x - centerX) / radiusX
                            Dim dy As Double = Math.Abs(y - centerY) / radiusY
                            Dim masqueRect As Double = Math.Pow(dx, exposant) + Math.Pow(dy, exposant)
                            Dim distanceRect As Double = Math.Pow(masqueRect, 1.0 / exposant)

                            ' 3. Définition de l'opacité avec fade-out externe
                            Dim alphaBase As Double = 255 * opaciteGlobale
                            Dim alpha As Double = alphaBase
                            ' The fade starts closer to the centre than on the passport photo (0.3
                            ' against 0.6).
                            Dim seuil As Double = 0.3

                            If distanceRect > seuil Then
                                Dim t As Double = (distanceRect - seuil) / (1.0 - seuil)
                                alpha = alphaBase * (1.0 - Math.Min(1.0, Math.Pow(t, 1.5)))
                            End If

                            ' Sécurité anti-bords blancs : opacité réduite sur les bords pour un filigrane propre
                            If x < 5 OrElse x > bmp.Width - 5 OrElse y < 5 OrElse y > bmp.Height - 5 Then
                                ' Near the edges alpha is capped at 20 % of the base, for example 51 *
                                ' 0.2 ≈ 10.
                                alpha = Math.Min(alpha, alphaBase * 0.2)
                            End If

                            ' Application du pixel noir et blanc avec transparence
                            filigrane.SetPixel(x, y, Color.FromArgb(CInt(alpha), gris, gris, gris))
                        Next
                    Next

                    ' Sauvegarde dans le flux mémoire
                    Using msOut As New MemoryStream()
                        filigrane.Save(msOut, ImageFormat.Png)
                        Return msOut.ToArray()
                    End Using
                End Using
            End Using
        End Using
    End Function






    Private Sub dtgv_P_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dtgv_P.CellMouseLeave

    End Sub
    Private fenetrePointage As Form

    ''' <summary>
    ''' Shows the person at the desk the result of a card scan: the name, the message and the photo,
    ''' in a window that closes by itself after four seconds. A new scan replaces the window.
    ''' </summary>
    Public Sub AfficherSucces(nom As String, message As String, photoData As Object)
        Try
            If InvokeRequired Then
                Invoke(Sub() AfficherSucces(nom, message, photoData))
                Exit Sub
            End If
            If fenetrePointage IsNot Nothing AndAlso Not fenetrePointage.IsDisposed Then fenetrePointage.Close()

            ' Without a readable photo the default picture is shown.
            Dim photo As Image = My.Resources.graduating_student
            Dim octets As Byte() = TryCast(photoData, Byte())
            If octets IsNot Nothing AndAlso octets.Length > 0 Then
                Try
                    Using ms As New MemoryStream(octets)
                        photo = New Bitmap(Image.FromStream(ms))
                    End Using
                Catch
                End Try
            End If

            Dim couleur As Color = Color.Firebrick
            If message.StartsWith("ARRIVÉE") Then
                couleur = Color.SeaGreen
            ElseIf message.StartsWith("SORTIE") Then
                couleur = Color.SteelBlue
            ElseIf message.StartsWith("DÉJÀ") Then
                couleur = Color.DarkOrange
            End If

            fenetrePointage = New Form With {.Name = "FrmPointage", .Text = "Pointage", .Size = New Size(420, 460),
                .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterScreen,
                .TopMost = True, .ShowInTaskbar = False, .BackColor = Color.White}
            Dim lblMessagePointage As New Label With {.Name = "lblMessagePointage", .Text = message, .Dock = DockStyle.Fill,
                .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = Color.White, .BackColor = couleur,
                .Font = New Font("Segoe UI", 14, FontStyle.Bold)}
            Dim lblNomPointage As New Label With {.Name = "lblNomPointage", .Text = nom, .Dock = DockStyle.Top, .Height = 60,
                .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font("Segoe UI", 14, FontStyle.Bold)}
            Dim picPointage As New PictureBox With {.Name = "picPointage", .Image = photo, .Dock = DockStyle.Top, .Height = 260,
                .SizeMode = PictureBoxSizeMode.Zoom}
            fenetrePointage.Controls.Add(lblMessagePointage)
            fenetrePointage.Controls.Add(lblNomPointage)
            fenetrePointage.Controls.Add(picPointage)

            Dim fenetre As Form = fenetrePointage
            Dim minuterie As New Timer With {.Interval = 4000}
            AddHandler minuterie.Tick, Sub()
                                           minuterie.Dispose()
                                           If Not fenetre.IsDisposed Then fenetre.Close()
                                       End Sub
            fenetrePointage.Show(Me)
            minuterie.Start()
        Catch e As Exception
            SynchronisationManager.LogToFile("❌ Erreur affichage pointage : " & e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the attendance grid on every tick, and an error shows one message box per tick.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles TimerRefreshGrid.Tick
        ChargerGrillePresence()
    End Sub

    ''' <summary>
    ''' Loads today's attendance for the school shown in lab_IdEcole, then refreshes the counters
    ''' from the new data.
    ''' </summary>
    Public Sub ChargerGrillePresence()
        Try
            ' On récupère l'état de la table de présence pour aujourd'hui

            ' 1. Récupération des données
            Dim dateJour As String = DateTime.Now.ToString("yyyy-MM-dd")

            ' On charge les données dans le DataTable
            dtPresenceSource = cc.GetPresencesDuJour(lab_IdEcole.Text, dateJour)

            ' 2. Affectation à la grille (DataGridView)
            dgvPresence.DataSource = dtPresenceSource

            ' Configuration visuelle optionnelle
            If dgvPresence.Columns.Contains("Classe/Service") Then
                ' The check avoids an exception when the returned table has no such column.
                dgvPresence.Columns("Classe/Service").FillWeight = 120
            End If
            ' APPEL AU RAFRAÎCHISSEMENT DES COMPTEURS
            ActualiserCompteurs()
            AfficherStatistiquesSexe()

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

End Class
