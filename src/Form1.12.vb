' Handles part of Form1: the daily attendance screen, the monthly warning list, a cash report that
' reloads when its date changes, and agent registration with fingerprint capture. dtPresenceSource
' is filled by dtpDatePresence_ValueChanged and shared by the filter buttons, the search box, the
' counters, the sex statistics and the PDF export. Each of these does nothing while the table is
' Nothing. For agents, agentEnCours collects fingerprint templates from
' EnrollmentControl2_OnEnroll, keyed by finger mask. btnEnregistrerAgent_Click then copies the
' form fields into it and hands it to EnregistrerOuMettreAJourAgent, which saves the agent row and
' every template in one SQLite transaction before the form is reset.
Imports System.Data.SQLite
Imports DPFP
Imports iText.Kernel.Font
Imports iText.Kernel.Pdf
Imports iText.Layout
Imports iText.Layout.Element
Imports iText.Layout.Properties

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Attendance table for the selected day, bound to dgvPresence. Filters only change
    ''' DefaultView.RowFilter, so Rows and Select still see every row whatever is displayed.
    ''' </summary>
    Private dtPresenceSource As DataTable


#Region "Fonctions"
    ''' <summary>
    ''' Clearing RowFilter shows all rows again. The three counter buttons act as exclusive toggles,
    ''' and their Checked state later decides the PDF title.
    ''' </summary>
    Private Sub btnTotal_Click(sender As Object, e As EventArgs) Handles btnTotal.Click
        If dtPresenceSource IsNot Nothing Then dtPresenceSource.DefaultView.RowFilter = ""
        btnEleves.Checked = False
        btnTotal.Checked = True
        btnAgents.Checked = False
    End Sub

    Private Sub btnEleves_Click(sender As Object, e As EventArgs) Handles btnEleves.Click
        ' The grid is bound to the table, so it shows DefaultView. Setting RowFilter there hides
        ' every row whose Type is not ELEVE without reloading data.
        If dtPresenceSource IsNot Nothing Then dtPresenceSource.DefaultView.RowFilter = "Type = 'ELEVE'"
        btnEleves.Checked = True
        btnTotal.Checked = False
        btnAgents.Checked = False
    End Sub

    Private Sub btnAgents_Click(sender As Object, e As EventArgs) Handles btnAgents.Click
        If dtPresenceSource IsNot Nothing Then dtPresenceSource.DefaultView.RowFilter = "Type = 'AGENT'"
        btnEleves.Checked = False
        btnTotal.Checked = False
        btnAgents.Checked = True
    End Sub

    ''' <summary>
    ''' Rebuilds the whole RowFilter on every keystroke. Any type filter set by the buttons is
    ''' replaced by the type chosen in cmbFiltreType.
    ''' </summary>
    Private Sub txtrechercher_Eleve_present_TextChanged(sender As Object, e As EventArgs) Handles txtrechercher_Eleve_present.TextChanged
        Try
            If dtPresenceSource Is Nothing Then Exit Sub
            ' The expression names both columns, so without them it could not be evaluated; the
            ' search is skipped instead.
            If Not dtPresenceSource.Columns.Contains("Type") OrElse Not dtPresenceSource.Columns.Contains("Nom Complet") Then Exit Sub

            Dim filtreType As String = ""
            ' Index 0 and the text "Tous" both mean no type restriction. Otherwise the type
            ' becomes a prefix joined with AND, for example "Type = 'AGENT' AND [Nom Complet] LIKE
            ' '%ja%'".
            If cmbFiltreType.SelectedIndex > 0 AndAlso cmbFiltreType.Text <> "Tous" Then
                filtreType = "Type = '" & cmbFiltreType.Text & "' AND "
            End If

            Try
                ' Brackets are needed because the column name contains a space. Doubling quotes
                ' keeps a name like O'Neil valid as 'O''Neil'. If the text still makes the
                ' expression invalid, the inner catch leaves the previous filter in place.
                dtPresenceSource.DefaultView.RowFilter = filtreType & "[Nom Complet] LIKE '%" & txtrechercher_Eleve_present.Text.Replace("'", "''") & "%'"
            Catch ex As Exception
                ' Erreur de syntaxe du filtre, on ignore la frappe en cours
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtpDatePresence_ValueChanged(sender As Object, e As EventArgs) Handles dtpDatePresence.ValueChanged
        Try
            ' The date is sent as yyyy-MM-dd text, so the query receives a day without any time
            ' part.
            Dim d As String = dtpDatePresence.Value.ToString("yyyy-MM-dd")

            ' A new table replaces the old one, so any previous RowFilter is lost along with the
            ' old DefaultView.
            dtPresenceSource = cc.GetPresencesDuJour(lab_IdEcole.Text, d)

            dgvPresence.DataSource = dtPresenceSource

            ' Resetting to index 0 raises SelectedIndexChanged only if the index actually changes.
            ' That is why the counters are also refreshed explicitly on the next line.
            cmbFiltreType.SelectedIndex = 0

            ActualiserCompteurs()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbFiltreType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFiltreType.SelectedIndexChanged
        Try
            If dtPresenceSource Is Nothing Then Exit Sub

            ' Any other text leaves the current filter untouched. A non-empty name search is
            ' overwritten here, not combined.
            Select Case cmbFiltreType.Text
                Case "Tous"
                    dtPresenceSource.DefaultView.RowFilter = ""
                Case "ELEVE"
                    dtPresenceSource.DefaultView.RowFilter = "Type = 'ELEVE'"
                Case "AGENT"
                    dtPresenceSource.DefaultView.RowFilter = "Type = 'AGENT'"
            End Select

            ActualiserCompteurs()
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Private Sub ActualiserCompteurs()
        Try
            If dtPresenceSource Is Nothing Then Exit Sub

            ' Select works on the table, not the view, so the counts ignore the filter currently
            ' shown.
            Dim nbEleves As Integer = dtPresenceSource.Select("Type = 'ELEVE'").Length
            Dim nbAgents As Integer = dtPresenceSource.Select("Type = 'AGENT'").Length

            ' Total is every row, including any Type other than ELEVE or AGENT. It can therefore
            ' exceed Élèves plus Agents.
            btnTotal.Text = "Total : " & dtPresenceSource.Rows.Count
            btnEleves.Text = "Élèves : " & nbEleves
            btnAgents.Text = "Agents : " & nbAgents
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the three student labels from the current table, counting only ELEVE rows. Errors are
    ''' written to the log file instead of shown to the user.
    ''' </summary>
    Public Sub AfficherStatistiquesSexe()
        Try
            ' On vérifie que dtPresenceSource existe et contient la colonne Sexe
            If dtPresenceSource IsNot Nothing AndAlso dtPresenceSource.Columns.Contains("Sexe") Then

                ' Calcul Garçons (Type = ELEVE AND Sexe = M)
                Dim objG = dtPresenceSource.Compute("COUNT(Type)", "Type = 'ELEVE' AND Sexe = 'M'")
                ' Calcul Filles (Type = ELEVE AND Sexe = F)
                Dim objF = dtPresenceSource.Compute("COUNT(Type)", "Type = 'ELEVE' AND Sexe = 'F'")

                ' Sécurisation de la conversion
                Dim garcons As Integer = If(IsDBNull(objG), 0, Convert.ToInt32(objG))
                ' A DBNull result is treated as zero before the two counts are added.
                Dim filles As Integer = If(IsDBNull(objF), 0, Convert.ToInt32(objF))

                ' Affichage dans les étiquettes avec le préfixe "Présence : "
                lblGarconsPresents.Text = "Présence : " & garcons.ToString()
                lblFillesPresentes.Text = "Présence : " & filles.ToString()
                ' The total is boys plus girls, so students whose Sexe is neither M nor F are not
                ' counted.
                lblTot_ElevesPresents.Text = "Présence total: " & (garcons + filles).ToString()

            Else
                ' Si pas de données ou colonne absente
                lblGarconsPresents.Text = "Présence : 0"
                lblFillesPresentes.Text = "Présence : 0"
                lblTot_ElevesPresents.Text = "Présence : 0"
            End If
        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur Affichage Sexe : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the month's warning list for the school, using the combobox text as the person type
    ''' exactly as displayed.
    ''' </summary>
    Public Sub ChargerAlertes()
        Try
            ' Récupérer le type de personne à surveiller depuis la combobox
            Dim type As String = cmbTypeAlerte.Text

            ' Appeler la fonction de vérification
            Dim dt As DataTable = cc.GetMisesEnGardeDuMois(lab_IdEcole.Text, type)

            ' Remplir le DataGridView
            dgvAlertes.DataSource = dt

            ' Afficher un message clair selon le résultat
            If dgvAlertes.Rows.Count > 0 Then
                ' The message and its colour depend only on the number of grid rows after binding.
                lblInfoAlerte.Text = "🚨 " & dgvAlertes.Rows.Count & " personnes nécessitent une mise en garde."
                lblInfoAlerte.ForeColor = Color.Red
            Else
                lblInfoAlerte.Text = "✅ Aucune mise en garde pour le moment."
                lblInfoAlerte.ForeColor = Color.Green
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ' Recharger les alertes quand le mois change
    Private Sub dtpAlerteMois_ValueChanged(sender As Object, e As EventArgs) Handles dtpAlerteMois.ValueChanged
        ' Month changes and type changes both go through the same refresh routine.
        ActualiserListeAlertes()
    End Sub
    ' On recharge quand le type change
    Private Sub cmbTypeAlerte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTypeAlerte.SelectedIndexChanged
        ActualiserListeAlertes()
    End Sub
#End Region

    ''' <summary>
    ''' Regenerates the cash report for the chosen date, daily or monthly depending on the radio
    ''' button. If neither is checked, nothing is printed.
    ''' </summary>
    Private Sub Date_S_ValueChanged(sender As Object, e As EventArgs) Handles Date_S.ValueChanged
        If RB_journalier_F.Checked = True Then
            ChargerForm.Imprimer_rapport_caisse_(lab_IdEcole.Text, Lab_annee.Text, Date_S.Value, Lab_Cycle.Text, Report_Caisse_1)
        ElseIf Rb_Mensuel_F.Checked = True Then
            ChargerForm.Imprimer_rapport_caisse_pAr_Mois(lab_IdEcole.Text, Lab_annee.Text, Date_S.Value, Lab_Cycle.Text, Report_Caisse_1)
        End If
    End Sub

    Private Sub Guna2CustomGradientPanel5_Paint(sender As Object, e As PaintEventArgs)

    End Sub
    Private Sub Lab_nom_user_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Guna2CustomGradientPanel5_Paint_1(sender As Object, e As PaintEventArgs) Handles Guna2CustomGradientPanel5.Paint

    End Sub


    ''' <summary>
    ''' Exports the rows currently visible in dgvPresence to a PDF chosen by the user, then offers
    ''' to open it.
    ''' </summary>
    Private Sub btnPrint_liste_presence_Click(sender As Object, e As EventArgs) Handles btnPrint_liste_presence.Click
        Try
            Dim sfd As New SaveFileDialog()
            sfd.Filter = "Fichiers PDF|*.pdf"
            sfd.FileName = "Liste_de_presence.pdf"

            If sfd.ShowDialog() = DialogResult.OK Then
                Using pw As New PdfWriter(sfd.FileName)
                    Using pdfDoc As New PdfDocument(pw)
                        Dim doc As New Document(pdfDoc)

                        Dim type_doc As String = ""
                        Dim type_doc_text As String = ""

                        ' The title follows whichever counter button is checked. The final Else
                        ' covers the case where none is, and falls back to the combined title.
                        If btnEleves.Checked = True Then
                            ' type_doc_text is the button caption including its count, for example
                            ' "Élèves : 12", and is printed in the header line.
                            type_doc_text = btnEleves.Text
                            type_doc = "élèves".ToUpper
                        ElseIf btnAgents.Checked = True Then
                            type_doc_text = btnAgents.Text
                            type_doc = "agents".ToUpper
                        ElseIf btnTotal.Checked = True Then
                            type_doc_text = btnTotal.Text
                            type_doc = "élèves et agents".ToUpper
                        Else
                            type_doc_text = btnTotal.Text
                            type_doc = "élèves et agents".ToUpper
                        End If
                        ' 1. Marges (2cm)
                        Dim marge As Single = 2 * 28.35
                        ' 1 cm is 72/2.54 ≈ 28.35 points, so each margin is about 56.7 points,
                        ' i.e. 2 cm.
                        doc.SetMargins(marge, marge, marge, marge)

                        ' 2. Styles
                        Dim fontBold As PdfFont = PdfFontFactory.CreateFont("Helvetica-Bold")
                        ' Both are standard PDF fonts, so nothing is embedded. Courier gives a
                        ' fixed-width look for the info and date lines.
                        Dim fontLatin As PdfFont = PdfFontFactory.CreateFont("Courier") ' Police à chasse fixe (simule Latin)

                        ' Titre
                        Dim t_text As String = "LISTE DE PRESENCE DES " & type_doc
                        Dim titre As New Paragraph(t_text)
                        titre.SetFont(fontBold).SetFontSize(14).SetTextAlignment(TextAlignment.CENTER)
                        doc.Add(titre)
                        doc.Add(New Paragraph(vbCrLf))

                        ' En-tête (Infos)
                        Dim pMots As New Paragraph(cmbFiltreType.Text.ToLower & " " & type_doc_text)
                        ' The header joins the lowercased filter text and the caption, for example
                        ' "agent Agents : 5".
                        pMots.SetFont(fontLatin).SetFontSize(10)
                        doc.Add(pMots)

                        ' 3. Tableau
                        Dim tableau As New Table(UnitValue.CreatePercentArray(New Single() {15, 15, 45, 25}))
                        ' The column widths 15/15/45/25 are percentages summing to 100, and the
                        ' table spans the full width inside the margins.
                        tableau.SetWidth(UnitValue.CreatePercentValue(100))

                        ' En-têtes de colonnes simplifiées
                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("Arrivée").SetFont(fontBold)))
                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("Sortie").SetFont(fontBold)))
                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("Noms").SetFont(fontBold)))
                        tableau.AddHeaderCell(New Cell().Add(New Paragraph("Classe").SetFont(fontBold)))

                        ' Reading grid rows instead of the table means only rows passing the
                        ' current RowFilter are exported, in display order. Cells 0, 1, 3 and 5
                        ' are taken by position, so changing the column order returned by
                        ' GetPresencesDuJour changes the PDF. Null cells become empty strings.
                        For Each r As DataGridViewRow In dgvPresence.Rows
                            If Not r.IsNewRow Then
                                tableau.AddCell(If(r.Cells(0).Value?.ToString(), ""))
                                tableau.AddCell(If(r.Cells(1).Value?.ToString(), ""))
                                tableau.AddCell(If(r.Cells(3).Value?.ToString(), ""))
                                tableau.AddCell(If(r.Cells(5).Value?.ToString(), ""))
                            End If
                        Next
                        doc.Add(tableau)

                        ' Pied de page / Signature
                        doc.Add(New Paragraph(vbCrLf))
                        Dim sig As New Paragraph("Fait le " & Now.ToShortDateString())
                        sig.SetFont(fontLatin).SetFontSize(10).SetTextAlignment(TextAlignment.RIGHT)
                        doc.Add(sig)

                        ' Closing the document writes the file before the Using blocks end. This
                        ' must happen before the file can be opened below.
                        doc.Close()
                    End Using
                End Using

                If MessageBox.Show("PDF généré avec succès ! Voulez-vous l'ouvrir ?", "Succès", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' UseShellExecute is set so the PDF opens in its associated application; .NET
                    ' Core defaults it to False.
                    Process.Start(New ProcessStartInfo(sfd.FileName) With {.UseShellExecute = True})
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la génération du PDF : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SynchronisationManager.LogToFile("❌ Erreur PDF : " & ex.Message)
        End Try
    End Sub

    Private Sub EnrollmentControl2_OnComplete(Control As Object, ReaderSerialNumber As String, Finger As Integer)

    End Sub

    ''' <summary>
    ''' Stores each captured template in agentEnCours without touching the database. Saving happens
    ''' later, in btnEnregistrerAgent_Click.
    ''' </summary>
    Private Sub EnrollmentControl2_OnEnroll(Control As Object, FingerMask As Integer, Template As DPFP.Template, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles EnrollmentControl2.OnEnroll
        Try
            Dim templateBytes() As Byte = Nothing
            ' Convertir le template de la bibliothèque en tableau de bytes
            Template.Serialize(templateBytes)

            ' The dictionary is keyed by finger mask, so enrolling the same finger again replaces
            ' its template. An agent holds at most one template per finger.
            If agentEnCours.Empreintes.ContainsKey(FingerMask) Then
                agentEnCours.Empreintes(FingerMask) = templateBytes
            Else
                agentEnCours.Empreintes.Add(FingerMask, templateBytes)
            End If

            ' Accéder à l'interface sur le thread principal
            Me.Invoke(Sub()
                          Dim resp As DialogResult = MessageBox.Show(
                      "Empreinte capturée avec succès. Voulez-vous en ajouter une autre ?",
                      "Capture Biométrique",
                      MessageBoxButtons.YesNo,
                      MessageBoxIcon.Question)

                          ' Answering Yes leaves the enrollment panel open for another finger.
                          ' Only No hides it and updates the counter label.
                          If resp = DialogResult.No Then
                              ' Masquer l'interface
                              Panel_fp_agent.Visible = False
                              ' Mettre à jour l'étiquette de compteur
                              ActualiserStatutEmpreintes()
                          End If
                      End Sub)

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la capture : " & ex.Message, "SDK Biométrie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Shows how many templates agentEnCours currently holds. It is called after enrollment and
    ''' after a save resets the model.
    ''' </summary>
    Private Sub ActualiserStatutEmpreintes()
        Dim count As Integer = agentEnCours.Empreintes.Count
        If count > 0 Then
            lblStatusEmpreinte.Text = $"{count} empreinte(s) enregistrée(s) ✅"
            lblStatusEmpreinte.ForeColor = Color.Green
        Else
            lblStatusEmpreinte.Text = "Aucune empreinte capturée"
            lblStatusEmpreinte.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Upserts the agent and all its templates inside one transaction, so either everything is
    ''' written or nothing is. The connection is opened if needed and always closed in Finally, even
    ''' if it was already open before the call.
    ''' </summary>
    Public Function EnregistrerOuMettreAJourAgent(agent As AgentModel) As Boolean
        If CommandClass_.con.State <> ConnectionState.Open Then CommandClass_.con.Open()
        Dim transaction As SQLiteTransaction = CommandClass_.con.BeginTransaction()

        Try
            Dim agentExiste As Boolean = False
            Dim reqCheckAgent As String = "SELECT COUNT(*) FROM agent WHERE idagent = @id"
            Using cmdCheck As New SQLiteCommand(reqCheckAgent, CommandClass_.con, transaction)
                cmdCheck.Parameters.AddWithValue("@id", agent.IdAgent)
                ' The existence check decides between UPDATE and INSERT for the same agent id.
                agentExiste = Convert.ToInt32(cmdCheck.ExecuteScalar()) > 0
            End Using
            ' One timestamp is shared by the agent row and all fingerprint rows written in this
            ' call.
            Dim date_actuel As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
            ' 2. Définition des requêtes agent
            Dim reqAgent As String
            If agentExiste Then
                ' UPDATE leaves Date_ and is_deleted unchanged and resets synced to 0, marking the
                ' row as not yet synchronised.
                reqAgent = "UPDATE agent SET Nom=@Nom, Postnom=@Postnom, Prenom=@Prenom, Sexe=@Sexe, Contact=@Contact, Email=@Email, Fonction=@Fonction, Grade=@Grade, IdEcole=@IdEcole, Photo=@Photo, Codecarte=@Codecarte, updated_at=@up, synced=0 WHERE idagent=@id"
            Else
                reqAgent = "INSERT INTO agent (idagent, Nom, Postnom, Prenom, Sexe, Contact, Email, Fonction, Grade, IdEcole, Photo, Codecarte, Date_, updated_at, is_deleted, synced) VALUES (@id, @Nom, @Postnom, @Prenom, @Sexe, @Contact, @Email, @Fonction, @Grade, @IdEcole, @Photo, @Codecarte, @Dt, @up, 0, 0)"
            End If

            ' 3. Exécution requêtes agent
            Using cmdAgent As New SQLiteCommand(reqAgent, CommandClass_.con, transaction)
                cmdAgent.Parameters.AddWithValue("@id", agent.IdAgent)
                cmdAgent.Parameters.AddWithValue("@Nom", agent.Nom)
                cmdAgent.Parameters.AddWithValue("@Postnom", agent.Postnom)
                cmdAgent.Parameters.AddWithValue("@Prenom", agent.Prenom)
                cmdAgent.Parameters.AddWithValue("@Sexe", agent.Sexe)
                cmdAgent.Parameters.AddWithValue("@Contact", agent.Contact)
                cmdAgent.Parameters.AddWithValue("@Email", agent.Email)
                cmdAgent.Parameters.AddWithValue("@Fonction", agent.Fonction)
                cmdAgent.Parameters.AddWithValue("@Grade", agent.Grade)
                cmdAgent.Parameters.AddWithValue("@IdEcole", agent.IdEcole)
                ' A missing photo is stored as NULL. The cast to Object lets both branches of If
                ' share one type.
                cmdAgent.Parameters.AddWithValue("@Photo", If(agent.Photo Is Nothing, DBNull.Value, CType(agent.Photo, Object)))
                cmdAgent.Parameters.AddWithValue("@Codecarte", agent.Codecarte)
                ' @Dt is only needed by the INSERT text, because UPDATE keeps the original
                ' registration date.
                If Not agentExiste Then cmdAgent.Parameters.AddWithValue("@Dt", agent.DateReg)
                cmdAgent.Parameters.AddWithValue("@up", date_actuel)
                cmdAgent.ExecuteNonQuery()
            End Using

            ' --- ENREGISTREMENT / MISE À JOUR DES EMPREINTES ---
            For Each entry In agent.Empreintes
                ' Only upserts are done. A finger removed from the dictionary keeps its existing
                ' row in fp_agent.
                Dim fingerMask As Integer = entry.Key
                Dim templateBytes As Byte() = entry.Value
                ' For example, agent "AG01" with mask 2 gives "AG01_2", so each agent has one row
                ' per finger.
                Dim idFP As String = agent.IdAgent & "_" & fingerMask ' Clé composite

                ' 1. Vérifier si l'empreinte existe déjà (pour faire UPDATE au lieu de INSERT)
                Dim fpExiste As Boolean = False
                Dim reqCheckFP As String = "SELECT COUNT(*) FROM fp_agent WHERE idfp = @idfp"
                Using cmdCheckFP As New SQLiteCommand(reqCheckFP, CommandClass_.con, transaction)
                    cmdCheckFP.Parameters.AddWithValue("@idfp", idFP)
                    fpExiste = Convert.ToInt32(cmdCheckFP.ExecuteScalar()) > 0
                End Using

                Dim reqFP As String
                ' UPDATE also sets is_deleted back to 0, so re-enrolling a finger restores a row
                ' that had been marked deleted.
                If fpExiste Then
                    ' MISE À JOUR - Marquer non synchro (synced=0)
                    reqFP = "UPDATE fp_agent SET FTemp=@FTemp, FingerMask=@Mask, IdEcole=@IdEcole, updated_at=@up, synced=0, is_deleted=0 WHERE idfp=@idfp"
                Else
                    ' INSERTION
                    reqFP = "INSERT INTO fp_agent (idfp, IdAgent, FTemp, FingerMask, IdEcole, updated_at, is_deleted, synced) VALUES (@idfp, @IdAgent, @FTemp, @Mask, @IdEcole, @up, 0, 0)"
                End If

                Using cmdFP As New SQLiteCommand(reqFP, CommandClass_.con, transaction)
                    cmdFP.Parameters.AddWithValue("@idfp", idFP)
                    cmdFP.Parameters.AddWithValue("@IdAgent", agent.IdAgent)
                    cmdFP.Parameters.AddWithValue("@FTemp", templateBytes)
                    cmdFP.Parameters.AddWithValue("@Mask", fingerMask)
                    cmdFP.Parameters.AddWithValue("@IdEcole", agent.IdEcole)
                    cmdFP.Parameters.AddWithValue("@up", date_actuel)
                    cmdFP.ExecuteNonQuery()
                End Using
            Next

            ' Valider toute la transaction
            transaction.Commit()
            Return True

        Catch ex As Exception
            ' Rollback also undoes the agent row written earlier in the same transaction. The
            ' caller sees False and keeps its data.
            transaction.Rollback() ' En cas d'erreur, on annule tout
            MessageBox.Show("Erreur critique d'enregistrement : " & ex.Message, "Erreur BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Closes the shared connection on success and on failure alike.
            CommandClass_.con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Copies the form fields into agentEnCours, which already holds the captured templates, and
    ''' then saves it.
    ''' </summary>
    Private Sub btnEnregistrerAgent_Click(sender As Object, e As EventArgs) Handles btnEnregistrerAgent.Click
        Try
            ' 1. Mise à jour des propriétés textuelles
            agentEnCours.IdAgent = txtIdAgent.Text
            agentEnCours.Nom = txtNomAgent.Text
            agentEnCours.Postnom = txtPostnomAgent.Text
            agentEnCours.Prenom = txtPrenomAgent.Text
            agentEnCours.Sexe = CoSexeAgent.Text
            agentEnCours.Contact = txtContactAgent.Text
            agentEnCours.Email = txtEmailAgent.Text
            agentEnCours.Fonction = txtFonctionAgent.Text
            agentEnCours.Grade = cmbGradeAgent.Text
            agentEnCours.IdEcole = lab_IdEcole.Text

            ' Le champ Codecarte n'existe plus sur le formulaire, on met une chaîne vide par défaut.
            agentEnCours.Codecarte = ""
            ' DateReg is set on every save but is only written when the agent is inserted.
            agentEnCours.DateReg = DateTime.Now.ToString("yyyy-MM-dd")
            ' 2. Utilisation de pbPhoto avec compression
            If pbPhoto.Image IsNot Nothing Then
                ' The picture is compressed to bytes with a parameter of 70. Without an image,
                ' Photo is Nothing and is saved as NULL.
                agentEnCours.Photo = CompressImageToBytes(pbPhoto.Image, 70)
            Else
                agentEnCours.Photo = Nothing
            End If

            ' 3. Appel de la fonction d'UPSERT (définie juste avant)
            If EnregistrerOuMettreAJourAgent(agentEnCours) Then

                ' 4. Confirmation de sauvegarde
                MessageBox.Show("Agent et données biométriques sauvegardés avec succès !", "SCOLARIS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After a successful save, a new model discards the saved templates. The counter,
                ' the fingerprint panel and the agent fields are reset, then a sync is started and
                ' saving is disabled. If the save fails, agentEnCours is kept, so the user can
                ' retry without recapturing.
                agentEnCours = New AgentModel()
                ActualiserStatutEmpreintes()
                Panel_fp_agent.Enabled = False
                btn_Active_Fp.Checked = False
                cc.annuler(T_agent)
                cc.Enabled_false(T_agent)
                SyncManager.SyncManuelle_instantane()
                btnEnregistrerAgent.Enabled = False
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the whole form, restores the default picture and drops any captured but unsaved
    ''' templates.
    ''' </summary>
    Private Sub Guna2GradientButton48_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton48.Click
        cc.annuler(Me)
        pbPhoto.Image = My.Resources._6
        agentEnCours = New AgentModel()
    End Sub
End Class
