' Handles events on the main form: a spell-check menu for txtMessage, filter controls that unlock
' one another step by step, search buttons that run reports, a grid click that opens a student
' detail dialog, and a form that saves a new school. The context menu finds the word under the
' mouse, asks Hunspell for suggestions, and ReplaceWordAt swaps in the chosen one with repainting
' paused. Each search button picks one ChargerForm routine from the checked combination and passes
' it the school, year and cycle labels plus a report viewer. The school save relies on shared
' state: logo_Click sets check_photo_user, and serializeByte_Ecole reads that flag to fill
' imgs_user before cc.Save_Ecole is called.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the menu from nothing each time it opens, so items from earlier openings never pile
    ''' up. Setting e.Cancel keeps the menu hidden when the mouse is not over a word.
    ''' </summary>
    Private Sub ContextMenu_Opening(sender As Object, e As CancelEventArgs)
        Try
            ' Nettoyer le menu contextuel avant de l'afficher
            Dim contextMenu As ContextMenuStrip = DirectCast(sender, ContextMenuStrip)
            contextMenu.Items.Clear()

            ' Obtenir la position actuelle du curseur dans le RichTextBox
            Dim point As Point = txtMessage.PointToClient(Control.MousePosition)
            ' GetCharIndexFromPosition returns the character nearest the point, so the index alone
            ' does not prove the mouse is over text.
            Dim charIndex As Integer = txtMessage.GetCharIndexFromPosition(point)

            ' With empty text the length is 0, so every index fails this test and the menu is
            ' cancelled.
            If charIndex < 0 OrElse charIndex >= txtMessage.Text.Length Then
                e.Cancel = True ' Annule l'affichage du menu si la position est invalide
                Return
            End If

            ' Trouver le mot entourant la position actuelle
            Dim currentWord As Match = Nothing
            ' Scans the matches of wordPattern in text order and keeps the first whose span
            ' contains the index. A 5-letter match at 10 covers 10 through 14, so index 15 falls
            ' outside it.
            For Each m As Match In Regex.Matches(txtMessage.Text, wordPattern)
                If m.Index <= charIndex AndAlso charIndex < m.Index + m.Length Then
                    currentWord = m
                    Exit For
                End If
            Next

            If currentWord Is Nothing Then
                e.Cancel = True ' Aucun mot trouvé à cette position
                Return
            End If

            Dim wordToReplace As String = currentWord.Value

            ' Vérifier si le mot est correct
            If IsWordCorrect(wordToReplace) Then
                contextMenu.Items.Add(New ToolStripMenuItem("Mot correct") With {.Enabled = False})
            Else
                ' Obtenir les suggestions de correction avec Hunspell
                Dim suggestions As List(Of String) = hunspell.Suggest(wordToReplace)

                ' A Nothing or empty result gives a single disabled placeholder item, so the menu
                ' still shows something.
                If suggestions IsNot Nothing AndAlso suggestions.Count > 0 Then
                    ' Limiter le nombre de suggestions à 8
                    Dim maxSuggestions As Integer = Math.Min(8, suggestions.Count)

                    ' Ajouter les suggestions au menu contextuel
                    For i As Integer = 0 To maxSuggestions - 1
                        Dim suggestion As String = suggestions(i)
                        ' These locals are declared inside the loop, so each click lambda captures
                        ' its own suggestion, start and length. The positions are fixed when the
                        ' menu opens.
                        Dim startIndex As Integer = currentWord.Index
                        Dim wordLength As Integer = currentWord.Length
                        Dim item As New ToolStripMenuItem(suggestion)
                        AddHandler item.Click, Sub(s, args)
                                                   ' Sélectionner le mot et le remplacer par la suggestion
                                                   ReplaceWordAt(startIndex, wordLength, suggestion)
                                               End Sub
                        contextMenu.Items.Add(item)
                    Next
                Else
                    contextMenu.Items.Add(New ToolStripMenuItem("(Aucune suggestion)") With {.Enabled = False})
                End If
            End If

            ' The separator and the two items after it are added in every case, whether or not the
            ' word is correct.
            contextMenu.Items.Add(New ToolStripSeparator())

            ' Option "Ajouter au dictionnaire (session)"
            Dim addToSession As New ToolStripMenuItem("Ajouter au dictionnaire (session)")
            AddHandler addToSession.Click, Sub(s, args)
                                               ' L'API Hunspell actuelle n'a pas d'ajout direct au dictionnaire
                                           End Sub
            contextMenu.Items.Add(addToSession)

            ' Option "Ignorer"
            Dim ignore As New ToolStripMenuItem("Ignorer")
            AddHandler ignore.Click, Sub()
                                         ' Rien à faire pour ignorer ici
                                     End Sub
            contextMenu.Items.Add(ignore)

        Catch ex As Exception
            ' An exception does not cancel the menu, so it can still open with the items added
            ' before the failure.
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Replaces length characters at index, then puts back the user's earlier selection. The
    ''' restored selection is shifted by the change in length when it lies after the replaced word.
    ''' Replacing a 5-letter word at 10 with 7 letters moves a caret at 20 to 22, so it still
    ''' follows the same text.
    ''' </summary>
    Private Sub ReplaceWordAt(index As Integer, length As Integer, replacement As String)
        Dim rtb As RichTextBox = txtMessage

        ' Sauvegarder la position actuelle du curseur et la longueur de la sélection
        Dim currentSelectionStart As Integer = rtb.SelectionStart
        ' Both values are read before Select runs, because Select overwrites them.
        Dim currentSelectionLength As Integer = rtb.SelectionLength

        ' Suspendre le dessin pour éviter des rafraîchissements visuels pendant le remplacement
        SuspendDrawing(rtb)

        ' The Finally block restores the selection, turns repainting back on and rechecks spelling
        ' even if the replacement throws.
        Try
            ' Sélectionner le mot à remplacer
            rtb.Select(index, length)

            ' Remplacer le texte sélectionné
            rtb.SelectedText = replacement

            ' Décaler la sélection si elle se trouve après le mot remplacé
            If currentSelectionStart >= index + length Then
                ' Only a selection starting at or after the end of the word moves. Shrinking a
                ' 7-letter word at 10 to 5 letters moves a caret at 30 to 28. A caret before the
                ' word or inside it keeps its index, and the selection length is never changed.
                currentSelectionStart += replacement.Length - length
            End If
        Finally
            ' Restaurer la position du curseur et la longueur de la sélection
            rtb.Select(currentSelectionStart, currentSelectionLength)

            ' Reprendre le dessin
            ResumeDrawing(rtb)

            ' Revérifier l'orthographe
            CheckSpelling()
        End Try
    End Sub

    ''' <summary>
    ''' Sends WM_SETREDRAW with a wParam of 0, which stops the control from repainting until
    ''' ResumeDrawing is called.
    ''' </summary>
    Private Sub SuspendDrawing(c As Control)
        SendMessage(c.Handle, WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero)
    End Sub

    Private Sub ResumeDrawing(c As Control)
        ' A wParam of 1 lets the control repaint again.
        SendMessage(c.Handle, WM_SETREDRAW, New IntPtr(1), IntPtr.Zero)
    End Sub

    ' Libérer hunspell à la fermeture du formulaire.
    Protected Overrides Sub OnFormClosing(e As System.Windows.Forms.FormClosingEventArgs)
        ' The base class raises FormClosing first; after that, the spell-checker is disposed
        ' whenever an instance is held.
        MyBase.OnFormClosing(e)

        If hunspell IsNot Nothing Then
            hunspell.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Clears the search box, message, subject and grid. It then disables the message panel, the
    ''' search box and the send button, which stay disabled until another handler enables them.
    ''' </summary>
    Private Sub Guna2GradientButton29_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton29.Click
        txtrechercher_comm.Text = ""
        txtMessage.Text = ""
        txt_Objet_message.Text = ""
        dtgv_comm.Rows.Clear()
        panel_txtmessage.Enabled = False
        panel_txtmessage.FillColor = Color.WhiteSmoke
        txtrechercher_comm.Enabled = False
        btnenvoyer_msg.Enabled = False
    End Sub

    Private Sub Guna2GradientButton16_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton16.Click
        Openchildreform(New FrmFiche_Admission())
    End Sub

    Private Sub BtbRecerch_rapport_Click(sender As Object, e As EventArgs) Handles BtbRecerch_rapport.Click
        Try
            ' Picks one of four report routines from the report type (registration or admission)
            ' and the scope (one class or all). Per-class branches are tested first. And does not
            ' short-circuit, so both sides of each test are always evaluated.
            If R_Inscription.Checked And Rb_par_classe.Checked Then
                ' The class name shown in coRaison_ is turned into an id, scoped to the current
                ' school.
                Dim idPromotion As String = ChargerForm.chercherIdpromotion(coRaison_.Text, lab_IdEcole.Text)
                ChargerForm.Rapport_inscription_eleve_Par_classe(lab_IdEcole.Text, Lab_annee.Text, idPromotion, Lab_Cycle.Text, ReportGlobal)
            ElseIf R_admission_.Checked And Rb_par_classe.Checked Then
                Dim idPromotion As String = ChargerForm.chercherIdpromotion(coRaison_.Text, lab_IdEcole.Text)
                ChargerForm.Rapport_Admission_eleve_Par_classe(lab_IdEcole.Text, Lab_annee.Text, idPromotion, Lab_Cycle.Text, ReportGlobal)
            ElseIf R_Inscription.Checked And Check_Tout.Checked Then
                ChargerForm.Rapport_inscription_eleve_Tout(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, ReportGlobal)
            ElseIf R_admission_.Checked And Check_Tout.Checked Then
                ChargerForm.Rapport_Admission_eleve_Tout(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, ReportGlobal)

            Else
                ' Reached when no type is selected, or when neither scope option is checked.
                MsgBox("Le critere de recherche n'est pas defini", vbCritical, "Avertissement")
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub Guna2GradientButton30_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton30.Click

    End Sub
    Private Sub R_Inscription_CheckedChanged(sender As Object, e As EventArgs) Handles R_Inscription.CheckedChanged
        ' Selecting a report type unlocks the next group of choices.
        GB_Choix_Caisse.Enabled = True
    End Sub

    Private Sub R_stock_CheckedChanged(sender As Object, e As EventArgs) Handles R_admission_.CheckedChanged
        GB_Choix_Caisse.Enabled = True

    End Sub

    Private Sub Guna2CustomRadioButton1_CheckedChanged(sender As Object, e As EventArgs)
        GB_Choix_Caisse.Enabled = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the class list is reloaded into coRaison_
    ''' in both cases.
    ''' </summary>
    Private Sub Rb_par_classe_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_par_classe.CheckedChanged
        GB_Raison_.Enabled = True
        coRaison_.Enabled = True
        ChargerForm.chargerpromotion(lab_IdEcole.Text, coRaison_)
    End Sub

    Private Sub Check_periodique_CheckedChanged(sender As Object, e As EventArgs)
        GB_Raison_.Enabled = True
        coRaison_.Enabled = True
        coRaison_.Items.Clear()
        With coRaison_
            .Items.Add("M")
            .Items.Add("F")
        End With
    End Sub

    Private Sub Check_Mensuel_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Mensuel.CheckedChanged
        GB_Raison_.Enabled = True
        coRaison_.Enabled = True
    End Sub

    Private Sub Check_Annuel_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Annuel.CheckedChanged
        GB_Raison_.Enabled = True
        coRaison_.Enabled = True
    End Sub

    ''' <summary>
    ''' The all-classes scope needs no class, so the class combo is disabled and the search button
    ''' is enabled at once. The per-class path waits for a class to be picked in coRaison_ instead.
    ''' </summary>
    Private Sub Check_Tout_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Tout.CheckedChanged
        GB_Raison_.Enabled = True
        coRaison_.Enabled = False
        BtbRecerch_rapport.Enabled = True
    End Sub

    Private Sub coRaison__SelectedIndexChanged(sender As Object, e As EventArgs) Handles coRaison_.SelectedIndexChanged
        ' Picking a class is the last step of the per-class path.
        BtbRecerch_rapport.Enabled = True
    End Sub

    Private Sub Guna2GroupBox10_Click(sender As Object, e As EventArgs) Handles Guna2GroupBox10.Click

    End Sub

    Private Sub Guna2ImageButton17_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Guna2GradientButton33_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton33.Click
        ChargerForm.Imprimer_rapport_Toute_caisse(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, Report_Caisse_1)
    End Sub

    Private Sub Check_journalier_CheckedChanged(sender As Object, e As EventArgs) Handles Check_journalier.CheckedChanged
        ' The daily report uses the single date Date_caisse, so the range pickers are disabled.
        GB_Specifier_Caisse.Enabled = True
        Date_caisse.Enabled = True
        date_du.Enabled = False
        date_au.Enabled = False
    End Sub

    Private Sub Check_periodique_CheckedChanged_1(sender As Object, e As EventArgs) Handles Check_periodique.CheckedChanged
        ' The periodic report uses the date_du to date_au range instead of the single date.
        GB_Specifier_Caisse.Enabled = True
        Date_caisse.Enabled = False
        date_du.Enabled = True
        date_au.Enabled = True
    End Sub

    Private Sub Check_mensuel_R_CheckedChanged(sender As Object, e As EventArgs) Handles Check_mensuel_R.CheckedChanged
        ' The monthly report uses the same single date picker as the daily one.
        GB_Specifier_Caisse.Enabled = True
        Date_caisse.Enabled = True
        date_du.Enabled = False
        date_au.Enabled = False
    End Sub

    Private Sub Check_Tout_R_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Tout_R.CheckedChanged
        ' The all-records choice disables the single date but leaves the range pickers in their
        ' current state.
        GB_Specifier_Caisse.Enabled = True
        Date_caisse.Enabled = False
    End Sub

    Private Sub Guna2GradientButton32_Click(sender As Object, e As EventArgs) Handles BtnRechercher_Rapport_caisse.Click
        Try
            ' Runs only when R_Tout_caisse is checked, and runs the first period option that is
            ' checked. No branch shows a message when nothing matches.
            If R_Tout_caisse.Checked And Check_journalier.Checked Then
                ChargerForm.Imprimer_rapport_caisse_(lab_IdEcole.Text, Lab_annee.Text, Date_caisse.Value, Lab_Cycle.Text, Report_caisse_R)
            ElseIf R_Tout_caisse.Checked And Check_periodique.Checked Then
                ChargerForm.Imprimer_rapport_caisse_Peridodique(lab_IdEcole.Text, Lab_annee.Text, date_du.Value, date_au.Value, Lab_Cycle.Text, Report_caisse_R)
            ElseIf R_Tout_caisse.Checked And Check_mensuel_R.Checked Then
                ChargerForm.Imprimer_rapport_caisse_pAr_Mois(lab_IdEcole.Text, Lab_annee.Text, Date_caisse.Value, Lab_Cycle.Text, Report_caisse_R)
            ElseIf R_Tout_caisse.Checked And Check_Tout_R.Checked Then
                ChargerForm.Imprimer_rapport_Toute_caisse(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, Report_caisse_R)
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub R_Tout_caisse_CheckedChanged(sender As Object, e As EventArgs) Handles R_Tout_caisse.CheckedChanged
        Guna2GroupBox12.Enabled = True
    End Sub

    Private Sub Date_caisse_ValueChanged(sender As Object, e As EventArgs) Handles Date_caisse.ValueChanged
        ' Any change to a date enables the cash report search.
        BtnRechercher_Rapport_caisse.Enabled = True
    End Sub

    Private Sub date_du_ValueChanged(sender As Object, e As EventArgs) Handles date_du.ValueChanged
        BtnRechercher_Rapport_caisse.Enabled = True
    End Sub

    Private Sub date_au_ValueChanged(sender As Object, e As EventArgs) Handles date_au.ValueChanged
        BtnRechercher_Rapport_caisse.Enabled = True
    End Sub

    ''' <summary>
    ''' Reacts only to column 4 of a data row; the header row has RowIndex -1. The dialog gets the
    ''' year, school, promotion and decision from cells 0 to 3 of the current row and the name from
    ''' three text boxes. The photo is looked up by txtidE_p, not by the clicked row.
    ''' </summary>
    Private Sub dtgv_P_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgv_P.CellClick
        Try
            If e.RowIndex >= 0 Then
                If e.ColumnIndex = 4 Then
                    If dtgv_P.RowCount <= 0 Then
                        MsgBox(" Aucune ligne n'a été selectionné ", vbCritical, "Avertissement")
                    Else
                        FrmDetails_Eleves.LabEcole.Text = ""
                        FrmDetails_Eleves.Lab_annee.Text = ""
                        FrmDetails_Eleves.Lab_decision.Text = ""
                        FrmDetails_Eleves.Lab_Nom_E.Text = ""
                        FrmDetails_Eleves.Lab_Promotion.Text = ""
                        ' The default image is set before the lookup, so a missing photo never
                        ' leaves the previous student's picture on screen.
                        FrmDetails_Eleves.PhotoE_.Image = My.Resources.graduating_student
                        FrmDetails_Eleves.LabEcole.Text = dtgv_P.CurrentRow.Cells(1).Value.ToString
                        FrmDetails_Eleves.Lab_annee.Text = dtgv_P.CurrentRow.Cells(0).Value.ToString
                        FrmDetails_Eleves.Lab_decision.Text = dtgv_P.CurrentRow.Cells(3).Value.ToString
                        FrmDetails_Eleves.Lab_Nom_E.Text = txtNomE_p.Text & " " & txtPostnomE_P.Text & " " & txtPrenomE_P.Text
                        FrmDetails_Eleves.Lab_Promotion.Text = dtgv_P.CurrentRow.Cells(2).Value.ToString

                        cc.Connect()
                        Dim queryString As String = "SELECT e.Photo FROM Eleve e WHERE IdEleve=@IdEleve"

                        ' The id is bound as the @IdEleve parameter rather than joined into the
                        ' SQL text.
                        Using command As New SQLiteCommand(queryString, CommandClass_.con)
                            command.Parameters.AddWithValue("@IdEleve", txtidE_p.Text)

                            Using reader As SQLiteDataReader = command.ExecuteReader()

                                If reader.Read() Then
                                    ' A NULL Photo column keeps the default image.
                                    If Not IsDBNull(reader("Photo")) Then
                                        ' Récupérer les données binaires de la photo
                                        Dim imageData As Byte() = DirectCast(reader("Photo"), Byte())

                                        ' Charger l'image depuis un flux mémoire
                                        Using ms As New MemoryStream(imageData)
                                            Using img As Image = Image.FromStream(ms)
                                                ' A Bitmap loaded with Image.FromStream needs its
                                                ' stream for its whole lifetime. Copying it into a
                                                ' new Bitmap lets both the stream and the loaded
                                                ' image be disposed here.
                                                FrmDetails_Eleves.PhotoE_.Image = New Bitmap(img)
                                            End Using
                                        End Using
                                    Else
                                        FrmDetails_Eleves.PhotoE_.Image = My.Resources.graduating_student
                                    End If
                                Else
                                    ' The dialog still opens afterwards, showing the default
                                    ' photo.
                                    MessageBox.Show("Aucun élève trouvé avec cet Id.")
                                End If
                            End Using
                        End Using

                    End If

                    ' Shown modally after every path through the block above.
                    FrmDetails_Eleves.ShowDialog()
                End If
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub Guna2GradientButton1_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton1.Click
        cc.annuler(Me)
    End Sub

    Private Sub Guna2GradientButton19_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton19.Click
        cc.annuler(Me)
    End Sub

    Private Sub Guna2GradientButton15_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton15.Click
        cc.annuler(Me)
    End Sub

    Private Sub Guna2ComboBox2_SelectedIndexChanged_3(sender As Object, e As EventArgs) Handles CoType_Frais_I.SelectedIndexChanged
        ' Choosing a fee type unlocks the choice between the full amount and one installment. The
        ' installment combo stays off until the installment option is picked.
        RB_Totalite_I.Enabled = True
        RB_Par_Tranche_I.Enabled = True
        CoTranche_I.Enabled = False
    End Sub

    Private Sub BtnRechercher_I_Click(sender As Object, e As EventArgs) Handles BtnRechercher_I.Click
        Try
            ' Both ids are looked up before branching, even for the whole-school branches that do
            ' not use IdClasse.
            Dim IdClasse As String = ChargerForm.chercherIdpromotion(CoClasse_I.Text, lab_IdEcole.Text)
            Dim id_Frais As String = ChargerForm.ChercherIdFrais_dans_Insolvable(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, CoType_Frais_I.Text)
            ' Four routines cover scope (one class or whole school) times amount (full or one
            ' installment). And is not short-circuiting here either.
            If RB_ParClasse_I.Checked And RB_Totalite_I.Checked Then

                ChargerForm.Imprimer_ListeInsolvable_Parclass_Frais(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, IdClasse, CoType_Frais_I.Text, id_Frais, Report_Insolv)
            ElseIf RB_ParClasse_I.Checked And RB_Par_Tranche_I.Checked Then
                ChargerForm.Imprimer_ListeInsolvable_ParTranche_du_Frais(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, IdClasse, CoType_Frais_I.Text, id_Frais, CoTranche_I.Text, Report_Insolv)
            ElseIf RB_Tout_Ecole_I.Checked And RB_Totalite_I.Checked Then
                ChargerForm.Imprimer_ListeInsolvable_ParEcole_Frais(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, CoType_Frais_I.Text, id_Frais, Report_Insolv)
            ElseIf RB_Tout_Ecole_I.Checked And RB_Par_Tranche_I.Checked Then
                ChargerForm.Imprimer_ListeInsolvable_ParEcole_Et_Tranche(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, CoType_Frais_I.Text, id_Frais, CoTranche_I.Text, Report_Insolv)

            End If
            ' An audit entry is logged whenever no exception is thrown, even if no branch above
            ' matched. The date is written as yyyy-MM-dd.
            cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Recherche des rapports de paiement ", Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), lab_IdEcole.Text, Lab_Cycle.Text)


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Per-class flow: this step loads classes and fee types. Choosing the full amount or an
    ''' installment later enables CoClasse_I, and picking a class then enables the search button.
    ''' </summary>
    Private Sub RB_ParClasse_I_CheckedChanged(sender As Object, e As EventArgs) Handles RB_ParClasse_I.CheckedChanged
        ChargerForm.chargerpromotion(lab_IdEcole.Text, CoClasse_I)
        ChargerForm.Lister_Type_Frais(ListBox3, CoType_frais, CoType_Frais_I, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text)
        CoType_Frais_I.Enabled = True
        CoClasse_I.Enabled = False
    End Sub

    Private Sub CoClasse_I_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoClasse_I.SelectedIndexChanged
        BtnRechercher_I.Enabled = True
    End Sub

    Private Sub RB_Totalite_I_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Totalite_I.CheckedChanged
        ' With per-class scope the class must still be chosen. With whole-school scope the search
        ' can run immediately.
        If RB_ParClasse_I.Checked Then
            CoClasse_I.Enabled = True
        Else
            CoTranche_I.Enabled = False
            BtnRechercher_I.Enabled = True
        End If

    End Sub

    Private Sub RB_Par_Tranche_I_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Par_Tranche_I.CheckedChanged
        If RB_ParClasse_I.Checked Then
            ' Tranches of the fee type currently shown are reloaded into CoTranche_I, whichever
            ' scope is checked.
            ChargerForm.Afficher_Tranche_du_Frais(CoType_Frais_I.Text, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, CoTranche_I)
            CoTranche_I.Enabled = True
        ElseIf RB_Tout_Ecole_I.Checked Then
            ChargerForm.Afficher_Tranche_du_Frais(CoType_Frais_I.Text, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text, CoTranche_I)
            CoTranche_I.Enabled = True
        End If

    End Sub

    Private Sub CoTranche_I_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoTranche_I.SelectedIndexChanged
        ' Per-class scope still needs a class after the installment. Whole-school scope is
        ' complete once the installment is chosen.
        If RB_ParClasse_I.Checked Then
            CoClasse_I.Enabled = True
        ElseIf RB_Tout_Ecole_I.Checked Then
            BtnRechercher_I.Enabled = True
        End If

    End Sub

    Private Sub RB_Tout_Ecole_I_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Tout_Ecole_I.CheckedChanged
        ' Whole-school flow: class and installment combos start disabled because this scope uses
        ' no class.
        ChargerForm.Lister_Type_Frais(ListBox3, CoType_frais, CoType_Frais_I, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text)
        CoType_Frais_I.Enabled = True
        CoTranche_I.Enabled = False
        CoClasse_I.Enabled = False
    End Sub

    Private Sub Guna2GradientButton35_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Guna2GradientButton36_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton36.Click
        ' Also resets the report viewer, which the form-level reset does not cover.
        cc.annuler(Me)
        cc.Annuler_checked(Me)
        Report_Insolv.Reset()
    End Sub

    Private Sub Guna2ComboBox2_SelectedIndexChanged_4(sender As Object, e As EventArgs) Handles CoPeriode_Liste_P.SelectedIndexChanged

    End Sub

    Private Sub Guna2GradientButton34_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton34.Click
        ' An empty period blocks printing with a warning.
        If CoPeriode_Liste_P.Text = "" Then
            MsgBox("Veuillez faire le choix d'une periode dans le champ correspondant", vbCritical, "Averitssent")
        Else
            ChargerForm.Imprimer_Liste_de_Proclamation(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text, CoPeriode_Liste_P.Text, Report_Liste_procl)

        End If

    End Sub

    Private Sub logo_Click(sender As Object, e As EventArgs) Handles logo.Click
        Try
            ' Only jpg, jpeg and png files are offered.
            OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog2.Title = "Choisir une image"
            If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Charger l'image dans le PictureBox

                Try
                    ' Image.FromFile keeps the file open while the image is in use.
                    logo.Image = Image.FromFile(OpenFileDialog2.FileName)
                    logo.SizeMode = PictureBoxSizeMode.Zoom
                    ' A checked box tells serializeByte_Ecole to read the raw bytes of the chosen
                    ' file.
                    check_photo_user.Checked = True

                Catch ex As Exception
                    MessageBox.Show("Impossible de charger l'image : " & ex.Message)

                End Try

            Else

                ' Cancelling clears the flag, so the bytes will come from the image currently in
                ' the PictureBox.
                check_photo_user.Checked = False
            End If


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
    ''' <summary>
    ''' Fills imgs_user from one of two sources. When check_photo_user is checked, the file chosen
    ''' in OpenFileDialog2 is read unchanged and p is not used. Otherwise p.Image is re-encoded as
    ''' PNG. Errors are shown in a message box and not rethrown, so imgs_user then keeps its
    ''' previous value.
    ''' </summary>
    Public Sub serializeByte_Ecole(ByVal p As PictureBox)
        Dim stream As FileStream
        Dim binaryReader As BinaryReader

        Try
            If check_photo_user.Checked = True Then
                stream = New FileStream(OpenFileDialog2.FileName, FileMode.Open, FileAccess.Read)
                Using stream
                    binaryReader = New BinaryReader(stream)
                    ' Reads the whole file in one call, with the stream length as the byte count.
                    imgs_user = binaryReader.ReadBytes(Int(stream.Length))
                End Using

            Else
                Dim ms As New IO.MemoryStream
                p.Image.Save(ms, Imaging.ImageFormat.Png)
                imgs_user = ms.ToArray
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub
    Private Sub btnValide_shop_Click(sender As Object, e As EventArgs) Handles btnValide_shop.Click
        Try

            ' Must run before Save_Ecole, which receives imgs_user as the logo.
            serializeByte_Ecole(logo)
            Dim nomEcole As String = txtnomEcole.Text
            ' The creation date is stored as yyyy-MM-dd and the school is saved with the status
            ' "Actif".
            cc.Save_Ecole(txtid_Ecole.Text, txtnomEcole.Text, txtnomGeran_Ecole.Text, txtcontact_Ecole.Text, txtemail_Ecole.Text, txtRCCM.Text, txtIDNAT.Text, txtVille_Ecole.Text, txtProvince_Ecole.Text, txtCommune_Ecole.Text, txtcode_P_Ecole.Text, txtNum_Perm_Ecole.Text, TxtAgrement_Ecole.Text, txtadresse_shop.Text, Now.ToString("yyyy-MM-dd"), imgs_user, Lab_idUtilisateur.Text, "Actif")
            ' The audit entry uses the Lab_idUtilisateur_beltarix and Lab_nom_user_beltarix
            ' labels, not the ones used for the school record.
            cc.trace_Users(Lab_idUtilisateur_beltarix.Text, Lab_nom_user_beltarix.Text, "Création d'une nouvelle école " & nomEcole, Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"))
            ' The two school lists are refreshed before the form is cleared and a sync is started.
            ' An exception in any step skips every step after it.
            ChargerForm.Afficher_les_Ecoles(txtRechercehe_ecole_User_conf)
            ChargerForm.afficher_Ecole_configure(dtgv_Ecole_)
            cc.annuler(Me)
            SyncManager.SyncManuelle_instantane()


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    Private Sub Guna2GradientButton32_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton32.Click
        ' Prepares a new school entry: it shows the default logo and clears the photo flag, so
        ' that logo is saved as PNG unless another file is chosen. It also creates a fresh GUID as
        ' the school id.
        cc.annuler(Me)
        cc.Annuler_checked(Me)
        logo.Image = My.Resources.sign__1_
        check_photo_user.Checked = False
        txtid_Ecole.Text = Guid.NewGuid().ToString()
        btnValide_shop.Enabled = True
    End Sub
End Class
