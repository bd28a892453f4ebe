' Event handlers of the main form cover several areas: 1-to-N fingerprint identification of
' agents, creating a new agent, choosing agent photos, building an agent's RFID card, exporting
' the alert list to PDF, and primary-school deliberation. The field agentEnCours is shared state.
' A fingerprint match fills it, the new-agent button resets it, the photo pickers write its Photo,
' and the card button reads it. Check_Fp5 is the switch that makes reader 6 the only active reader
' and wires the handlers that the identification path relies on, including resetTimer1's colour
' reset. Deliberation walks the grid row by row, builds an observation and QR code for each
' student, stores them, then runs a manual sync.
Imports System.Runtime.CompilerServices
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing
Imports DPFP.Verification
Imports Newtonsoft.Json
Imports System.Data.SQLite
Imports System.Security.Cryptography
Imports System.Net.NetworkInformation
Imports System.IO
Imports Accord.Video.DirectShow
Imports System.Collections.Generic
Imports iText.Kernel.Pdf
Imports iText.Layout
Imports iText.Layout.Element
Imports iText.Layout.Properties
Imports iText.Kernel.Font
Imports Microsoft.VisualBasic.ApplicationServices
Imports FontStyle = System.Drawing.FontStyle
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports Accord.Vision.Detection.Cascades
Imports Guna.UI2.WinForms
Imports Microsoft.Reporting.WinForms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Identifies an agent by comparing the captured feature set with every stored template in list
    ''' order until the verifier accepts one. EventHandlerStatus tells the reader control whether
    ''' the attempt succeeded. Any exception is reported as a failure, with its own colour.
    ''' </summary>
    Private Sub VerificationControl6_OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl6.OnComplete
        Try
            ' 1. Préparation de l'interface
            cc.annuler(Me)
            ' Clears the card preview of the previous agent so that a failed match leaves no stale
            ' card on screen.
            Report_CarteAgent.Reset()

            ' 2. Initialisation de l'outil de vérification
            Dim verificator As New DPFP.Verification.Verification()
            ' A single result object is reused for every comparison; each Verify call overwrites
            ' its Verified flag.
            Dim result As New DPFP.Verification.Verification.Result()

            ' 3. Récupération de tous les templates d'agents pour TOUTES les écoles
            Dim allAgentTemplates = GetAllTemplates2() ' Retourne List(Of Tuple(Of String, DPFP.Template)) (IdAgent, Template)
            ' Stays Nothing when no template is accepted, and that Nothing is what selects the
            ' failure branch below.
            Dim matchedIdAgent As String = Nothing

            ' 4. Boucle de comparaison (1-à-N)
            For Each entree In allAgentTemplates
                ' With N templates, at most N comparisons run, and fewer when a match is found
                ' early.
                verificator.Verify(FeatureSet, entree.Item2, result)

                If result.Verified Then
                    matchedIdAgent = entree.Item1
                    ' Exit For keeps the first accepted template, so if two agents' templates
                    ' would both match, the one earlier in GetAllTemplates2's order wins.
                    Exit For
                End If
            Next

            ' 5. Affichage du résultat
            If matchedIdAgent IsNot Nothing Then
                ' ✅ AGENT IDENTIFIÉ
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
                VerificationControl6.BackColor = Color.LightGreen
                ' resetTimer1 restores the control colour through ResetControlBackColor1, which
                ' Check_Fp5_CheckedChanged attaches with a 2000 ms interval.
                resetTimer1.Start()
                myToolTip1.Hide(VerificationControl6)

                ' A. Récupérer les infos de l'agent via l'IdAgent trouvé
                ' ⚠️ Note : Nous cherchons l'agent dans l'école ACTUELLE de lab_IdEcole.Text
                agentEnCours = ChargerForm.ChargerInfoAgent(matchedIdAgent, lab_IdEcole.Text)

                ' A Nothing here shows the "not in this school" message and leaves agentEnCours
                ' Nothing, so BtnGenererCarte_agent will then refuse to build a card.
                If agentEnCours IsNot Nothing Then
                    ' B. Afficher les infos
                    txtnoms_Agent.Text = $"{agentEnCours.Nom} {agentEnCours.Postnom}"
                    txtPrenom_Agent_c.Text = agentEnCours.Prenom
                    txtFonction_Agent_C.Text = agentEnCours.Fonction ' Fonction de l'agent
                    ' Affiche un message de succès via ToolTip ou Label
                    myToolTip1.Show($"✅ {agentEnCours.Nom} {agentEnCours.Prenom} reconnu", VerificationControl6, 0, VerificationControl6.Height + 5, 3000)
                    ' Three cases give the default picture: no photo, DBNull, and an empty byte
                    ' array. Bytes that cannot be decoded also fall back to it through the inner
                    ' Catch.
                    If Not agentEnCours.Photo Is Nothing AndAlso Not IsDBNull(agentEnCours.Photo) Then
                        Try
                            Dim bytes = agentEnCours.Photo
                            If bytes.Length > 0 Then
                                Using ms As New MemoryStream(bytes)
                                    Using img As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                                        ' Copying into a new Bitmap lets the picture outlive the
                                        ' MemoryStream, because an image made by Image.FromStream
                                        ' needs its stream open for as long as the image is used.
                                        Photo_agent_C.Image = New Bitmap(img)
                                    End Using
                                End Using
                            Else
                                Photo_agent_C.Image = My.Resources._6 ' Image par défaut
                            End If
                        Catch ex As Exception
                            ' En cas de fichier corrompu
                            Photo_agent_C.Image = My.Resources._6 ' Image par défaut
                        End Try
                    Else
                        Photo_agent_C.Image = My.Resources._6 ' Image par défaut
                    End If
                Else
                    ' L'empreinte a été reconnue mais l'agent n'est pas dans cette école
                    MsgBox("Reconnu reconnu par empreinte, mais introuvable dans cette ecole.", vbExclamation)
                End If

            Else
                ' ❌ AUCUNE CORRESPONDANCE
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
                ' Coral marks a plain non-match, while IndianRed in the Catch marks an exception.
                ' Both are reset by resetTimer1.
                VerificationControl6.BackColor = Color.LightCoral
                resetTimer1.Start()
                ' The tooltip sits just below the reader control and lasts 3000 ms, longer than
                ' the 2000 ms colour reset.
                myToolTip1.Show("❌ Empreinte non reconnue", VerificationControl6, 0, VerificationControl6.Height + 5, 3000)
                ' Optionnel : Réinitialiser les champs si l'empreinte n'est pas trouvée
                picPhoto.Image = My.Resources.graduating_student
            End If

        Catch ex As Exception
            ' Gestion des erreurs critiques
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            ' Reaching this Catch means the error came from template loading, verification or
            ' agent loading, not from photo decoding, which has its own Catch.
            VerificationControl6.BackColor = Color.IndianRed
            resetTimer1.Start()
            MsgBox("Erreur critique lors de la vérification : " & ex.Message, vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new agent: clears and enables the agent tab, gives it a fresh 14-character id and
    ''' enables saving.
    ''' </summary>
    Private Sub Guna2ImageButton27_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton27.Click
        cc.annuler(T_agent)
        cc.Enabled_true(T_agent)
        txtIdAgent.Text = GenererIdAgent14()
        ' A new agent starts with no fingers: neither those of an agent loaded before nor the
        ' fingers the reader still shows as enrolled.
        agentEnCours = New AgentModel()
        EnrollmentControl2.EnrolledFingerMask = 0
        txtnoms_Agent.Enabled = False
        btnEnregistrerAgent.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds an id from a 4-character machine code followed by the first 10 of the 32 hex digits
    ''' of a new GUID, giving 14 characters in both branches. Example: if the hash of machine name
    ''' plus processor count is 305441741, its hex form "1234ABCD" gives the code "1234". A short
    ''' hash such as 0xAB is padded on the right to "AB00".
    ''' </summary>
    Public Function GenererIdAgent14() As String
        ' 📍 Code KIT basé sur le nom de l'ordinateur
        Dim codeKit As String = "KIT"
        Try
            ' Appending the processor count means two machines with the same name but different
            ' core counts get different codes.
            Dim pcName As String = Environment.MachineName & Environment.ProcessorCount.ToString()
            ' Math.Abs throws OverflowException when the hash is Integer.MinValue, and the Catch
            ' then uses "KITX".
            Dim kitHash As Integer = Math.Abs(pcName.GetHashCode())
            ' "X" yields uppercase hex without leading zeros. PadRight guarantees at least 4
            ' characters before Substring takes exactly 4.
            codeKit = kitHash.ToString("X").PadRight(4, "0"c).Substring(0, 4)
        Catch
            codeKit = "KITX"
        End Try

        ' 🆕 GUID tronqué pour garantir l’unicité
        Dim guidTexte As String = Guid.NewGuid().ToString("N").ToUpper()
        ' Format "N" gives 32 hex digits with no hyphens, so Substring(0, 10) cannot fail.
        Dim guidPart As String = guidTexte.Substring(0, 10)

        ' 🔗 Assemblage final (toujours 14 caractères)
        Return codeKit & guidPart
    End Function
    ''' <summary>
    ''' Only the checked state does anything. It unticks the other mode boxes, detaches readers 1–5
    ''' and leaves reader 6 as the only active reader. Unticking the box changes nothing.
    ''' </summary>
    Private Sub Check_Fp5_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Fp5.CheckedChanged
        Try
            If Check_Fp5.Checked = True Then
                cc.annuler(Me)
                Check_fp.Checked = False
                Check_fp1.Checked = False
                Check_fp2.Checked = False
                Check_fp3.Checked = False
                Check_f4.Checked = False
                Report_CarteAgent.Reset()
                ' RemoveHandler on a delegate that is not attached does nothing, so these lines
                ' are harmless when a reader was never wired.
                RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
                RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
                RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
                RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
                RemoveHandler VerificationControl5.OnComplete, AddressOf VerificationControl5_OnComplete
                RemoveHandler VerificationControl6.OnComplete, AddressOf VerificationControl6_OnComplete ' also wired by Handles: attach once
                AddHandler VerificationControl6.OnComplete, AddressOf VerificationControl6_OnComplete
                ' Stops the timer used by the other readers so that it cannot recolour controls
                ' while reader 6 is in use.
                resetTimer.Stop()
                resetTimer1.Interval = 2000
                ' Removing before adding leaves exactly one Tick handler, however many times the
                ' box is ticked.
                RemoveHandler resetTimer1.Tick, AddressOf ResetControlBackColor1
                AddHandler resetTimer1.Tick, AddressOf ResetControlBackColor1
                VerificationControl1.Active = False
                VerificationControl2.Active = False
                VerificationControl3.Active = False
                VerificationControl4.Active = False
                VerificationControl5.Active = False
                ' Only reader 6 stays active, so only VerificationControl6_OnComplete can react to
                ' a finger.
                VerificationControl6.Active = True
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Stops capture on readers 1–5 and on the reader of FrmVerificarion_fp_User_beltarix, so none of
    ''' them reacts to a finger until a mode is chosen again.
    ''' </summary>
    Private Sub btn_Active_Fp_Click(sender As Object, e As EventArgs) Handles btn_Active_Fp.Click
        ' Readers 1–5 and the other form's reader are switched off so that the finger placed next
        ' goes to enrollment. Reader 6 keeps whatever state it had.
        Panel_fp_agent.Enabled = True
        ' The panel hides itself after the last finger of the previous agent.
        Panel_fp_agent.Visible = True
        btn_Active_Fp.Checked = True
        VerificationControl1.Active = False
        VerificationControl2.Active = False
        VerificationControl3.Active = False
        VerificationControl4.Active = False
        VerificationControl5.Active = False

        FrmVerificarion_fp_User_beltarix.VerificationControl1.Active = False
    End Sub

    ''' <summary>
    ''' Shows the chosen file and reads its bytes into photo_byte_ and agentEnCours.Photo, so the
    ''' agent saved later carries the photo. Cancelling the dialog unticks check_photo_user.
    ''' </summary>
    Private Sub Photo_agent_C_Click(sender As Object, e As EventArgs) Handles Photo_agent_C.Click
        Try
            OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog2.Title = "Choisir une image"

            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                Photo_agent_C.ImageLocation = OpenFileDialog2.FileName

                Using fs As New FileStream(OpenFileDialog2.FileName, FileMode.Open, FileAccess.Read)
                    Dim br As New BinaryReader(fs)
                    ' ReadBytes with the file's full length loads the whole file in one call.
                    photo_byte_ = br.ReadBytes(CInt(fs.Length))
                    agentEnCours.Photo = photo_byte_
                End Using
            Else
                check_photo_user.Checked = False
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as Photo_agent_C_Click, but for pbPhoto. A read failure shows its own message and
    ''' stops, leaving photo_byte_ and agentEnCours.Photo as they were.
    ''' </summary>
    Private Sub pbPhoto_Click(sender As Object, e As EventArgs) Handles pbPhoto.Click
        Try
            OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog2.Title = "Choisir une image"

            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                ' 1. Libérer l’image précédente (évite conflit)
                pbPhoto.Image = Nothing

                ' 2. Charger la nouvelle image dans le PictureBox
                pbPhoto.ImageLocation = OpenFileDialog2.FileName

                ' 3. Lire le fichier en lecture seule
                Try
                    Using fs As New FileStream(OpenFileDialog2.FileName, FileMode.Open, FileAccess.Read)
                        Dim br As New BinaryReader(fs)
                        photo_byte_ = br.ReadBytes(CInt(fs.Length))
                        agentEnCours.Photo = photo_byte_
                    End Using
                Catch ex As Exception
                    MsgBox("Impossible de lire le fichier image sélectionné : " & ex.Message)
                    Exit Sub
                End Try

            Else
                check_photo_user.Checked = False
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Exports the rows of dgvAlertes to a chosen PDF file, titled with the selected category.
    ''' Example: the category "agent" gives "LISTE DE PRESENCE DES AGENTS" and a count line starting
    ''' with "agent : ".
    ''' </summary>
    Private Sub Guna2GradientButton46_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton46.Click
        Try
            ' Vérifier que les données sont présentes
            If cmbTypeAlerte.Text = "" Then
                MsgBox("Veuillez selectionner une categorie dans la zone precise ", vbExclamation, "Avertissement")
                Exit Sub
            End If

            ' Créer une boîte de dialogue pour sauvegarder le fichier PDF
            Dim dialogueSauvegarde As SaveFileDialog = New SaveFileDialog()
            dialogueSauvegarde.Filter = "Fichiers PDF|*.pdf"
            dialogueSauvegarde.FileName = "Liste_de_presence.pdf"

            ' Nothing is written when the dialog is cancelled.
            If dialogueSauvegarde.ShowDialog() = DialogResult.OK Then
                ' Créer le document PDF
                Using writer As New PdfWriter(dialogueSauvegarde.FileName)
                    Using pdfDoc As New PdfDocument(writer)
                        Dim doc As New Document(pdfDoc)

                        ' Définir les marges (2 cm = 56.7 points)
                        Dim margin As Single = 56.7
                        doc.SetMargins(margin, margin, margin, margin)

                        ' Styles de fonts
                        Dim titreFont As PdfFont = PdfFontFactory.CreateFont("Helvetica-Bold")
                        ' Both are standard PDF fonts, so no font file is needed. Courier gives
                        ' fixed-width text for the count and date.
                        Dim basicFont As PdfFont = PdfFontFactory.CreateFont("Courier")

                        ' ===== TITRE PRINCIPAL CENTRÉ =====
                        Dim titreText As String = "LISTE DE PRESENCE DES " + cmbTypeAlerte.Text.ToUpper() + "S"
                        Dim titrePara As Paragraph = New Paragraph(titreText).SetFont(titreFont).SetFontSize(14).SetTextAlignment(TextAlignment.CENTER)
                        doc.Add(titrePara)
                        doc.Add(New Paragraph(vbNewLine))

                        ' ===== NOMBRE =====
                        Dim nombreText As String = cmbTypeAlerte.Text.ToLower() + " : " + dgvAlertes.Rows.Count.ToString()
                        doc.Add(New Paragraph(nombreText).SetFont(basicFont).SetFontSize(10))

                        ' ===== TABLEAU =====
                        Dim tableau As Table = New Table(UnitValue.CreatePercentArray(New Single() {15, 45, 25, 15})).SetWidth(UnitValue.CreatePercentValue(100))

                        ' En-têtes
                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("ID").SetFont(titreFont)))
                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("Noms").SetFont(titreFont)))

                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("Classe/Service").SetFont(titreFont)))
                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("Absences").SetFont(titreFont)))


                        ' Données depuis DataGridView
                        For Each row As DataGridViewRow In dgvAlertes.Rows
                            ' IsNewRow skips the blank entry row that a grid allowing additions
                            ' shows at the end.
                            If Not row.IsNewRow Then
                                ' Grid columns 0 to 3 fill ID, Noms, Classe/Service and
                                ' Absences; if the grid's columns are reordered, the PDF changes
                                ' too. Empty cells become "".
                                tableau.AddCell(If(row.Cells(0).Value?.ToString(), ""))
                                tableau.AddCell(If(row.Cells(1).Value?.ToString(), ""))
                                tableau.AddCell(If(row.Cells(2).Value?.ToString(), ""))
                                tableau.AddCell(If(row.Cells(3).Value?.ToString(), ""))

                            End If
                        Next

                        doc.Add(tableau)

                        ' ===== SIGNATURE =====
                        doc.Add(New Paragraph(vbNewLine))
                        ' The date uses the current culture's short format.
                        Dim dateParagraph As Paragraph = New Paragraph("Fait le " + Now.ToShortDateString()).SetFont(basicFont).SetFontSize(10).SetTextAlignment(TextAlignment.RIGHT)
                        doc.Add(dateParagraph)

                        ' Closing the Document writes the pages out. This must happen before the
                        ' prompt below offers to open the file.
                        doc.Close()
                    End Using
                End Using

                ' Demander si l'utilisateur veut ouvrir le PDF
                If MessageBox.Show("PDF généré avec succès ! Voulez-vous l'ouvrir ?", "Succès", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' UseShellExecute lets the operating system open the file in the default PDF
                    ' viewer instead of trying to run it as a program.
                    System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(dialogueSauvegarde.FileName) With {
                        .UseShellExecute = True
                    })
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la génération du PDF : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The error is also written to the log file, not only shown.
            SynchronisationManager.LogToFile("❌ Erreur PDF : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' An empty promotion clears the grid. Otherwise the promotion id is looked up by name within
    ''' the current school and the deliberation grid is loaded for the year, which re-enables the
    ''' deliberation button.
    ''' </summary>
    Private Sub CoPromotion_Procl_Primaire_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoPromotion_Procl_Primaire.SelectedIndexChanged
        If CoPromotion_Procl_Primaire.Text = "" Then
            dtgv_procl_primaire.Rows.Clear()
        Else
            Dim IdPromotion As String = ChargerForm.chercherIdpromotion(CoPromotion_Procl_Primaire.Text, lab_IdEcole.Text)
            ChargerForm.chargerClasseDeliberSQL_Primaire(lab_IdEcole.Text, IdPromotion, Lab_annee.Text, dtgv_procl_primaire)
            btnDeliberer_Primaire.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Reloads the same grid filtered by the chosen period. It reuses the promotion id from the
    ''' current promotion text.
    ''' </summary>
    Private Sub Guna2ComboBox2_SelectedIndexChanged_5(sender As Object, e As EventArgs) Handles coperiode_procl_Primaire.SelectedIndexChanged
        If coperiode_procl_Primaire.Text = "" Then
            dtgv_procl_primaire.Rows.Clear()

        Else
            Dim IdPromotion As String = ChargerForm.chercherIdpromotion(CoPromotion_Procl_Primaire.Text, lab_IdEcole.Text)
            ChargerForm.chargerClasseDeliberSQL_Tri_Primaire(lab_IdEcole.Text, IdPromotion, Lab_annee.Text, dtgv_procl_primaire, coperiode_procl_Primaire.Text)
            btnDeliberer_Primaire.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' For each student row, derives an observation from the period, encodes it with the student's
    ''' id and name into a QR code, and stores both through cc.deliberation together with the
    ''' classification. It then syncs once and disables the button until a selection handler enables
    ''' it again.
    ''' </summary>
    Private Sub Guna2GradientButton26_Click_1(sender As Object, e As EventArgs) Handles btnDeliberer_Primaire.Click
        Try
            If String.IsNullOrEmpty(coperiode_procl_Primaire.Text) Then
                MessageBox.Show("Veuillez Choisir une période Pour délibérer", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Rows.Count includes a blank entry row if the grid shows one.
            If dtgv_procl_primaire.Rows.Count > 0 Then
                Dim IdPromotion As String = ChargerForm.chercherIdpromotion(CoPromotion_Procl_Primaire.Text, lab_IdEcole.Text)
                Dim cpt As Integer = 0
                Dim Type As String = coperiode_procl_Primaire.Text.Trim()


                For Each row As DataGridViewRow In dtgv_procl_primaire.Rows
                    If row.IsNewRow Then
                        Continue For
                    Else
                        cpt += 1

                        ' Lire selon la période demandée
                        Dim Observations As String = ""
                        Dim moyenneNum As Double = 0

                        ' A missing or unparsable value in column 14 leaves moyenneNum at 0, which
                        ' later reads as an annual failure.
                        If row.Cells(14).Value IsNot Nothing Then
                            Double.TryParse(row.Cells(14).Value.ToString(), moyenneNum)
                        End If

                        ' Choix du texte d'observation selon la période
                        If Type = "1er Trimestre" OrElse Type = "1èr Trimestre" Then
                            Dim v1 As String = If(row.Cells(5).Value IsNot Nothing, row.Cells(5).Value.ToString(), "0")
                            Observations = "A achevé le 1er Trimestre avec " & v1 & "%"

                        ElseIf Type = "2è Trimestre" Then
                            Dim v2 As String = If(row.Cells(9).Value IsNot Nothing, row.Cells(9).Value.ToString(), "0")
                            Observations = "A achevé le 2è Trimestre avec " & v2 & "%"

                        ElseIf Type = "3è Trimestre" OrElse Type = "Moyenne annuelle" Then
                            ' The threshold is 50 inclusive. For example, 49.95 is formatted with
                            ' one decimal as 50.0 yet is still below 50, so it gives "Echec annuel
                            ' avec 50.0%".
                            If moyenneNum >= 50 Then
                                Observations = "Réussite annuelle avec " & moyenneNum.ToString("0.0") & "%"
                            Else
                                Observations = "Echec annuel avec " & moyenneNum.ToString("0.0") & "%"
                            End If
                        Else
                            ' Any other period text gets a generic sentence that only repeats the
                            ' period.
                            Observations = "Délibération " & Type & " effectuée."
                        End If
                        '==================================================================
                        cc.GenererQRCode("Id : " & row.Cells(0).Value & vbCrLf & row.Cells(1).Value & vbCrLf &
                                           "Classe : " & CoPromotion_Procl_Primaire.Text & vbCrLf & Observations, Pic_QR_E)

                        ' Pic_QR_E is overwritten for every row, so its PNG bytes must be taken
                        ' right after each call to GenererQRCode.
                        Dim Image As Byte()
                        'Lecture de l'image 
                        Using Ms As New MemoryStream
                            Pic_QR_E.Image.Save(Ms, System.Drawing.Imaging.ImageFormat.Png)
                            Image = Ms.ToArray()
                        End Using

                        ' The date is stored as a short date string in the current culture.
                        cc.deliberation(row.Cells(0).Value.ToString(), Now.ToShortDateString,
                                     Lab_annee.Text,
                                     lab_IdEcole.Text, IdPromotion, Observations, Image)
                        '===================================================================
                        ' Enregistrement du classement
                        ChargerForm.EnregistrerClassement_Primaire(lab_IdEcole.Text, IdPromotion, Lab_annee.Text, Type, Lab_idUtilisateur.Text)



                        ' cpt counts processed rows. The success message and the trace fire on the
                        ' row where cpt reaches Rows.Count.
                        If cpt = dtgv_procl_primaire.Rows.Count Then
                            MessageBox.Show("Opération réussie !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Round-tripping through "yyyy-MM-dd" makes the trace date today at
                            ' midnight, while the time is passed separately as a short time
                            ' string.
                            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Délibération pour la " & CoPromotion_Procl_Primaire.Text & " Pour " & Type, Now.ToShortTimeString, CDate(Now.ToString("yyyy-MM-dd")), lab_IdEcole.Text, Lab_Cycle.Text)
                        End If
                    End If
                Next
                ' A single sync runs after every row has been stored. Disabling the button
                ' prevents a second deliberation until the promotion or period is chosen again.
                SyncManager.SyncManuelle_instantane()
                btnDeliberer_Primaire.Enabled = False
            Else
                MessageBox.Show("Votre liste ne possède aucune ligne", "Echec", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' These handlers have empty bodies; the Handles clause binds them to their controls, but they
    ''' do nothing.
    ''' </summary>
    Private Sub txtrechercher_p_TextChanged(sender As Object, e As EventArgs) Handles txtrechercher_p.TextChanged

    End Sub

    Private Sub txtRecher_El_delib_TextChanged(sender As Object, e As EventArgs) Handles txtRecher_El_delib.TextChanged

    End Sub


    Private Sub Guna2TextBox2_TextChanged_1(sender As Object, e As EventArgs) Handles txt_Objet_message.TextChanged

    End Sub

    ''' <summary>
    ''' The button's own caption holds the state. Cancelling clears the RFID text, and through
    ''' txtRfid_Agent_TextChanged that disables BtnGenererCarte_agent.
    ''' </summary>
    Private Sub Guna2GradientButton49_Click_1(sender As Object, e As EventArgs) Handles BtnRFID_agent.Click
        If BtnRFID_agent.Text = "Lire RFID" Then
            BtnRFID_agent.Text = "Annuler la lecture RFID"
            txtRfid_Agent.Enabled = True
            txtRfid_Agent.Focus()

        Else
            BtnRFID_agent.Text = "Lire RFID"
            txtRfid_Agent.Enabled = False
            txtRfid_Agent.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Resets the student card tab: its fields, its check boxes and its report viewer, and restores
    ''' the default photo.
    ''' </summary>
    Private Sub btnTerminer_Click(sender As Object, e As EventArgs) Handles btnTerminer.Click
        cc.annuler(T_Carte_E)
        cc.Annuler_checked(T_Carte_E)
        cc.Reset_ReportViewer(T_Carte_E)
        picPhoto.Image = My.Resources._6
    End Sub

    Private Sub txtRfid_Agent_TextChanged(sender As Object, e As EventArgs) Handles txtRfid_Agent.TextChanged
        If txtRfid_Agent.Text = "" Then
            BtnGenererCarte_agent.Enabled = False
        Else
            BtnGenererCarte_agent.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same reset for the agent card tab.
    ''' </summary>
    Private Sub Guna2GradientButton13_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton13.Click
        cc.Reset_ReportViewer(Report_CarteAgent)
        cc.annuler(T_Carte_agent)
        cc.Annuler_checked(T_Carte_agent)
        Photo_agent_C.Image = My.Resources._6
    End Sub

    ''' <summary>
    ''' Needs agentEnCours set by a fingerprint match or by loading an agent. It stores the typed
    ''' RFID for that agent, shows the card preview and syncs, in that order.
    ''' </summary>
    Private Sub BtnGenererCarte_agent_Click(sender As Object, e As EventArgs) Handles BtnGenererCarte_agent.Click
        If agentEnCours Is Nothing Then
            MsgBox("Veuillez d'abord identifier ou charger un agent.", vbExclamation, "Avertissement")
            Exit Sub
        End If
        EnregistrerNouvelleCarteRFID_agent(agentEnCours.IdAgent, txtRfid_Agent.Text)
        ChargerApercuCarteAgent(agentEnCours)
        SyncManager.SyncManuelle_instantane()


    End Sub

    Private Sub dtgv_cotation_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgv_cotation.CellContentClick

    End Sub

    ''' <summary>
    ''' Reloads the alert grid for the selected school, type and month. The title uses the full
    ''' month name and four-digit year in the current culture. On an error, the grid and title keep
    ''' their previous values.
    ''' </summary>
    Private Sub ActualiserListeAlertes()
        Try
            Dim mois As Date = dtpAlerteMois.Value
            Dim typeAlerte As String = cmbTypeAlerte.Text
            Dim dt As DataTable = cc.GetMisesEnGardeParDate(lab_IdEcole.Text, typeAlerte, mois)

            dgvAlertes.DataSource = dt
            lblTitreAlerte.Text = "Mises en garde - " & mois.ToString("MMMM yyyy")

        Catch ex As Exception
            ' Gestion silencieuse cr une erreur ici pourrait bloquer linterface
        End Try
    End Sub

    Private Sub Guna2CustomGradientPanel3_Paint(sender As Object, e As PaintEventArgs) Handles Guna2CustomGradientPanel3.Paint

    End Sub

    ''' <summary>
    ''' Both admission buttons are usable only while a student id is filled in.
    ''' </summary>
    Private Sub txtidE_Ad_TextChanged(sender As Object, e As EventArgs) Handles txtidE_Ad.TextChanged
        If txtidE_Ad.Text = "" Then
            btnPalmaresE_ad.Enabled = False
            btnNew_admission.Enabled = False
        Else
            btnPalmaresE_ad.Enabled = True
            btnNew_admission.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The open-folder button is shown only while a folder path is filled in.
    ''' </summary>
    Private Sub txtDossierE_Ad_TextChanged(sender As Object, e As EventArgs) Handles txtDossierE_Ad.TextChanged
        If txtDossierE_Ad.Text = "" Then
            btnOuvrirE_Ad.Visible = False
        Else
            btnOuvrirE_Ad.Visible = True
        End If
    End Sub

    Private Sub Guna2GradientButton9_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton9.Click

    End Sub

    Private Sub Menu_Delib_Ind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Menu_Delib_Ind.SelectedIndexChanged

    End Sub

    Private Sub Lab_nom_user_Click_1(sender As Object, e As EventArgs) Handles Lab_nom_user.Click

    End Sub
    ''' <summary>
    ''' Copies the school name to the front label each time it changes.
    ''' </summary>
    Private Sub lab_nom_Ecole_TextChanged(sender As Object, e As EventArgs) Handles lab_nom_Ecole.TextChanged
        lab_nom_ecole_front.Text = ""
        lab_nom_ecole_front.Text = lab_nom_Ecole.Text

    End Sub

End Class
