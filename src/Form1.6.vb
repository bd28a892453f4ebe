' Runs several screens of a school management form: identifying a student by fingerprint for the
' palmares view, drawing a clickable "Voir les Details" pill in the palmares grid, school and
' promotion lookups, bulk entry of conduct grades with a progress bar, receipt lookup, choosing
' message recipients, and live spell checking of the message text with Hunspell. Most data work is
' delegated to ChargerForm, with the current school id and school year read from lab_IdEcole and
' Lab_annee. In the fingerprint path, Check_fp2 makes VerificationControl3 the only active reader,
' and its OnComplete handler matches the scan against stored templates and fills txtidE_p, whose
' TextChanged then loads dtgv_P. In the message path, txtMessage's TextChanged sets the send
' button's state and restarts checkTimer, whose tick runs CheckSpelling, which marks each word
' that IsWordCorrect rejects.
Imports DPFP
Imports System.IO
Imports System.Data.SQLite
Imports DGVPrinterHelper
Imports Guna.UI2.WinForms
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports NHunspell
Imports System.ServiceProcess
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the box becomes checked; unchecking it leaves every reader and timer as it
    ''' is. It unchecks the other five fingerprint options so that one reader is selected at a time.
    ''' </summary>
    Private Sub Check_fp2_CheckedChanged(sender As Object, e As EventArgs) Handles Check_fp2.CheckedChanged
        Try
            If Check_fp2.Checked = True Then
                Check_fp.Checked = False
                Check_fp1.Checked = False
                Check_fp3.Checked = False
                Check_f4.Checked = False
                Check_Fp5.Checked = False
                'si le radioButton est coché desactivevons les autres controle
                RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
                RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
                RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
                RemoveHandler VerificationControl5.OnComplete, AddressOf VerificationControl5_OnComplete
                RemoveHandler VerificationControl6.OnComplete, AddressOf VerificationControl6_OnComplete
                RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete ' also wired by Handles: attach once
                ' Removing before adding keeps repeated checking from stacking extra copies of the
                ' delegate, because RemoveHandler on a delegate that is not attached does nothing.
                AddHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
                ' Stopping resetTimer keeps it from running while resetTimer1 restores the colours
                ' for this reader.
                resetTimer.Stop() 'desactivons l'autre timer
                ' The 2000 ms interval is how long the green, coral or red background set by
                ' VerificationControl3_OnComplete stays before ResetControlBackColor1 runs.
                resetTimer1.Interval = 2000
                ' Tick uses the same remove-then-add step, so re-checking the box still leaves
                ' ResetControlBackColor1 attached once.
                RemoveHandler resetTimer1.Tick, AddressOf ResetControlBackColor1
                AddHandler resetTimer1.Tick, AddressOf ResetControlBackColor1
                VerificationControl1.Active = False
                VerificationControl2.Active = False
                VerificationControl4.Active = False
                VerificationControl5.Active = False
                VerificationControl6.Active = False
                ' After this line VerificationControl3 is the only control left with Active set to
                ' True.
                VerificationControl3.Active = True


            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Identifies the finger by one-to-many matching: the scanned FeatureSet is compared with each
    ''' stored template in turn, where Item1 is the student id and Item2 the template. A match loads
    ''' the student's names; no match or an error sets Failure and shows a tooltip.
    ''' </summary>
    Private Sub VerificationControl3_OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl3.OnComplete
        Try
            cc.annuler(Me)

            ' A single Verification object and Result are reused across the loop, and each Verify
            ' call overwrites result before it is tested.
            Dim verificator As New Verification.Verification
            Dim result As New Verification.Verification.Result()

            ' Etape 1 : Récupérer tous les templates (id + template)
            Dim allTemplates = GetAllTemplates1()

            ' Stays Nothing when GetAllTemplates1 returns no templates or none of them match,
            ' which leads to the non-recognised branch.
            Dim verifiedId As String = Nothing

            ' Etape 2 : Vérifier l'empreinte scannée contre tous les templates
            For Each tpl In allTemplates
                verificator.Verify(FeatureSet, tpl.Item2, result)

                If result.Verified Then
                    verifiedId = tpl.Item1 ' On a trouvé l'ID correspondant
                    ' Stopping at the first match means that when two templates both match, the
                    ' one listed earlier by GetAllTemplates1 gives the id.
                    Exit For
                End If
            Next

            If verifiedId IsNot Nothing Then
                ' Empreinte reconnue
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success

                VerificationControl3.BackColor = Color.LightGreen
                ' Restarts the two-second colour reset; the interval is set in
                ' Check_fp2_CheckedChanged.
                resetTimer1.Start()
                myToolTip1.Hide(VerificationControl3)

                Dim sql = "SELECT idEleve, Nom, Postnom, Prenom FROM eleve 
                                        WHERE IdEleve=@IdEleve
                                                   "

                ' The parameter keeps the id out of the SQL text; the shared connection
                ' CommandClass_.con is used and is not disposed here.
                Using cmd As New SQLiteCommand(sql, CommandClass_.con)


                    cmd.Parameters.AddWithValue("@IdEleve", verifiedId)

                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        ' When no eleve row has the matched id, the text boxes keep their old
                        ' values and no tooltip appears, although the status is already Success.
                        If reader.Read() Then
                            ' Setting txtidE_p.Text raises txtidE_p_TextChanged, which loads this
                            ' student's palmares into dtgv_P.
                            txtidE_p.Text = reader("IdEleve").ToString()
                            txtNomE_p.Text = reader("Nom").ToString()
                            txtPostnomE_P.Text = reader("postnom").ToString()
                            txtPrenomE_P.Text = reader("prenom").ToString()
                            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success

                            ' The tooltip appears just under the control, 5 px below its bottom
                            ' edge, for 3000 ms.
                            myToolTip1.Show("✅ " & reader("Nom") & " " & reader("Prenom") & " reconnu", VerificationControl3, 0, VerificationControl3.Height + 5, 3000)
                        End If
                    End Using
                End Using
            Else
                ' Empreinte non reconnue dans la base
                VerificationControl3.BackColor = Color.LightCoral
                resetTimer1.Start()
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
                myToolTip1.Show("❌ Empreinte non reconnue", VerificationControl3, 0, VerificationControl3.Height + 5, 3000)
            End If

        Catch ex As Exception
            ' Any exception, from the template load, the matching or the query, is reported as
            ' Failure. IndianRed and a four-second tooltip set it apart from the LightCoral shown
            ' for an unknown finger.
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            VerificationControl3.BackColor = Color.IndianRed
            resetTimer1.Start()
            myToolTip1.Show("⚠ Erreur : " & ex.Message, VerificationControl3, 0, VerificationControl3.Height + 5, 4000)
        End Try
    End Sub


    Private Sub txtrechercherE_P_IconRightClick(sender As Object, e As EventArgs) Handles txtrechercherE_P.IconRightClick
        ChargerForm.TrouveEleve_Dans_Palmares(Me.txtrechercherE_P.Text)
    End Sub

    ''' <summary>
    ''' An empty id empties the grid; any other value reloads dtgv_P through ChargerForm for that
    ''' id, so each assignment from the fingerprint handler triggers a reload.
    ''' </summary>
    Private Sub txtidE_p_TextChanged(sender As Object, e As EventArgs) Handles txtidE_p.TextChanged
        If txtidE_p.Text = "" Then
            dtgv_P.Rows.Clear()
        Else
            ChargerForm.ParcourEleve_Palmares(txtidE_p.Text, dtgv_P)
        End If

    End Sub

    ''' <summary>
    ''' Custom-paints only cells whose text contains an action label, drawing the label on a filled
    ''' rounded pill. Every other cell returns before e.Handled is set, so the grid paints it
    ''' normally.
    ''' </summary>
    Private Sub dtgv_P_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dtgv_P.CellPainting
        Try
            ' An index of -1 is the header row or column; those are left to the default painting.
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

            Dim g As Graphics = e.Graphics
            Dim value As String = If(e.FormattedValue?.ToString(), "")

            If String.IsNullOrEmpty(value) Then Exit Sub

            ' Maps each action label to its pill colour. A label added here also has to go into
            ' the list in dtgv_P_CellMouseMove to get the hand cursor.
            Dim customActions As New Dictionary(Of String, Brush) From {
                     {"Voir les Details", Brushes.SteelBlue}
                    }

            If Not customActions.Keys.Any(Function(a) value.Contains(a)) Then Exit Sub

            ' Handled tells the grid not to paint the cell itself, so the background is drawn here
            ' and the border at the end.
            e.Handled = True
            ' Passing True also paints the selection highlight when the cell is selected.
            e.PaintBackground(e.CellBounds, True)
            e.CellStyle.ForeColor = Color.White

            Dim font As Font = e.CellStyle.Font
            Dim sf As New StringFormat() With {
                 .Alignment = StringAlignment.Near,
              .LineAlignment = StringAlignment.Center
                  }
            Using fBrush As Brush = New SolidBrush(e.CellStyle.ForeColor)

                ' Text starts 12 px inside the cell's left edge and is centred vertically using
                ' the font height.
                Dim x As Single = e.CellBounds.X + 12
                Dim y As Single = e.CellBounds.Y + (e.CellBounds.Height - font.Height) / 2

                Dim remaining As String = value
                ' Each pass finds the earliest occurrence of any label, draws the plain text
                ' before it, draws the label on its pill, then keeps what follows. For "Voir les
                ' Details" alone, minIndex is 0, the plain part is empty, the pill is drawn and
                ' remaining becomes "", ending the loop.
                While remaining.Length > 0
                    Dim minIndex As Integer = Integer.MaxValue
                    Dim matchedKey As String = Nothing
                    Dim matchedBrush As Brush = Nothing

                    For Each pair In customActions
                        ' The search ignores case, and the earliest index across all labels wins,
                        ' so the labels are drawn in the order they appear in the text.
                        Dim idx = remaining.IndexOf(pair.Key, StringComparison.OrdinalIgnoreCase)
                        If idx >= 0 AndAlso idx < minIndex Then
                            minIndex = idx
                            matchedKey = pair.Key
                            matchedBrush = pair.Value
                        End If
                    Next

                    ' With no label left in the text, the remaining characters are drawn plainly
                    ' and the loop ends.
                    If matchedKey Is Nothing Then
                        g.DrawString(remaining, font, fBrush, x, y)
                        Exit While
                    End If

                    Dim beforeText = remaining.Substring(0, minIndex)
                    Dim beforeSize = g.MeasureString(beforeText, font)

                    g.DrawString(beforeText, font, fBrush, x, y)
                    x += beforeSize.Width

                    ' Taking the substring from remaining rather than the key keeps the cell's own
                    ' casing when the match ignored case.
                    Dim linkText = remaining.Substring(minIndex, matchedKey.Length)
                    Dim linkSize = g.MeasureString(linkText, font)

                    ' === Dessine une bulle colorée autour du lien ===
                    Dim bgWidth As Single = 8
                    Dim bgHeight As Single = 4

                    ' The pill extends 8 px left and right and 4 px above and below the text. For
                    ' text measuring 100×15 this gives a 116×23 rectangle starting 8 px left of x.
                    Dim bgRect As New RectangleF(x - bgWidth, e.CellBounds.Y + (e.CellBounds.Height - linkSize.Height) / 2 - bgHeight,
                             linkSize.Width + bgWidth * 2, linkSize.Height + bgHeight * 2)

                    ' A radius of 5 gives corner arcs 10 px across; the path is disposed once it
                    ' has been filled.
                    Using path As GraphicsPath = GetRoundedRectPath(bgRect, 5)
                        g.FillPath(matchedBrush, path)
                    End Using

                    ' === Dessine le texte du lien par-dessus la bulle ===
                    g.DrawString(linkText, font, fBrush, x, y)
                    x += linkSize.Width

                    ' Each pass removes at least the label's length from remaining, so the loop
                    ' always ends because no label is empty.
                    remaining = remaining.Substring(minIndex + matchedKey.Length)
                End While
            End Using

            ' The border is painted last so it sits on top of the background and the pill.
            e.Paint(e.CellBounds, DataGridViewPaintParts.Border)

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the hand cursor over cells containing an action label and the default cursor
    ''' elsewhere, including headers and empty cells.
    ''' </summary>
    Private Sub dtgv_P_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_P.CellMouseMove
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
                dtgv_P.Cursor = Cursors.Default
                Exit Sub
            End If

            Dim value As String = If(dtgv_P.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue?.ToString(), "")

            If String.IsNullOrEmpty(value) Then
                dtgv_P.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Must list the same labels as customActions in dtgv_P_CellPainting; the Contains test
            ' here is case-sensitive.
            Dim actions As New List(Of String) From {
        "Voir les Details"
    }

            If actions.Any(Function(action) value.Contains(action)) Then
                dtgv_P.Cursor = Cursors.Hand
            Else
                dtgv_P.Cursor = Cursors.Default
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Leaving a cell resets the cursor, so the hand does not stay after the pointer leaves the
    ''' grid.
    ''' </summary>
    Private Sub dtgv_P_CellMouseLeave(sender As Object, e As EventArgs) Handles dtgv_P.CellMouseLeave
        dtgv_P.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Gives a grid a flat look with no cell or header borders and no row-header column. Turning
    ''' off EnableHeadersVisualStyles lets header colours set in the grid's styles apply instead of
    ''' the system theme.
    ''' </summary>
    Private Sub InitializeDataGridView(dgv As DataGridView)

        ' Lignes horizontales (supprimées ou personnalisées)
        dgv.CellBorderStyle = DataGridViewCellBorderStyle.None

        ' Entêtes
        dgv.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None

        dgv.RowHeadersVisible = False ' Supprime la 1re colonne latérale

        ' Optionnel : couleurs
        dgv.EnableHeadersVisualStyles = False
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, so grids nested at any depth inside panels or tab pages
    ''' are styled as well.
    ''' </summary>
    Private Sub InitializeAllDataGridViewsRecursive(parent As Control)
        For Each ctrl As Control In parent.Controls
            If TypeOf ctrl Is DataGridView Then
                InitializeDataGridView(DirectCast(ctrl, DataGridView))
            End If
            If ctrl.HasChildren Then
                InitializeAllDataGridViewsRecursive(ctrl) ' Appel récursif
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a closed rounded rectangle from four 90° arcs joined by straight edges, going
    ''' clockwise from the top-left corner.
    ''' </summary>
    Private Function GetRoundedRectPath(rect As RectangleF, radius As Single) As GraphicsPath
        Dim path As New GraphicsPath()
        Dim diameter As Single = radius * 2
        ' The diameter is capped at the rectangle's width and height so the corner arcs fit inside
        ' small rectangles.
        If diameter > rect.Width Then diameter = rect.Width
        If diameter > rect.Height Then diameter = rect.Height

        path.StartFigure()
        ' Starting at 180° and sweeping 90° draws the top-left corner from the left edge up to the
        ' top edge.
        path.AddArc(rect.X, rect.Y, diameter, diameter, 180, 90)
        path.AddLine(rect.X + radius, rect.Y, rect.Right - radius, rect.Y)
        path.AddArc(rect.Right - diameter, rect.Y, diameter, diameter, 270, 90)
        path.AddLine(rect.Right, rect.Y + radius, rect.Right, rect.Bottom - radius)
        path.AddArc(rect.Right - diameter, rect.Bottom - diameter, diameter, diameter, 0, 90)
        path.AddLine(rect.Right - radius, rect.Bottom, rect.X + radius, rect.Bottom)
        path.AddArc(rect.X, rect.Bottom - diameter, diameter, diameter, 90, 90)
        path.AddLine(rect.X, rect.Bottom - radius, rect.X, rect.Y + radius)
        ' CloseFigure joins the last point back to the first, so FillPath fills the whole outline.
        path.CloseFigure()

        Return path
    End Function

    Private Sub txtReste_A_Payer_F_TextChanged(sender As Object, e As EventArgs) Handles txtReste_A_Payer_F.TextChanged

    End Sub

    Private Sub txtTotal_A_Payer_F_TextChanged(sender As Object, e As EventArgs) Handles txtTotal_A_Payer_F.TextChanged

    End Sub


    ''' <summary>
    ''' An empty search leaves dtgv_Ecole_p as it is; other text searches schools through
    ''' ChargerForm.
    ''' </summary>
    Private Sub txtRechercher_ecole_p_TextChanged(sender As Object, e As EventArgs) Handles txtRechercher_ecole_p.TextChanged
        If txtRechercher_ecole_p.Text = "" Then
            Exit Sub
        Else
            ChargerForm.Rechercher_Ecole_dans_palmaresmares(txtRechercher_ecole_p.Text, dtgv_Ecole_p)
        End If
    End Sub


    Private Sub dtgv_Ecole_p_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_Ecole_p.CellMouseClick
        ' Column 0 of the current row holds the school id passed on to load that school's
        ' promotions into coPromotion_palm.
        ChargerForm.chargerpromotion(dtgv_Ecole_p.CurrentRow.Cells(0).Value.ToString, coPromotion_palm)
    End Sub

    ''' <summary>
    ''' The promotion combo can be used only while the box is checked; Guna2GradientButton24
    ''' unchecks it when the form is reset.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            coPromotion_palm.Enabled = True

        ElseIf CheckBox1.Checked = False Then
            coPromotion_palm.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Picking a school year is what enables Guna2GradientButton23.
    ''' </summary>
    Private Sub coannee_scolaire_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles coannee_scolaire.SelectedIndexChanged
        Guna2GradientButton23.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on every change of current row, including keyboard moves, so the promotion list follows
    ''' the selected school and not just mouse clicks.
    ''' </summary>
    Private Sub dtgv_Ecole_p_SelectionChanged(sender As Object, e As EventArgs) Handles dtgv_Ecole_p.SelectionChanged
        If dtgv_Ecole_p.CurrentRow IsNot Nothing Then
            ' Convert.ToString: a row being added can be current before its values are set.
            Dim idEcole = Convert.ToString(dtgv_Ecole_p.CurrentRow.Cells(0).Value)
            ChargerForm.chargerpromotion(idEcole, coPromotion_palm)
        End If
    End Sub

    Private Sub Guna2GradientButton5_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton5.Click
        cc.annuler(Me)

    End Sub


    ''' <summary>
    ''' Unchecking CheckBox1 here also disables coPromotion_palm through CheckBox1_CheckedChanged.
    ''' </summary>
    Private Sub Guna2GradientButton24_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton24.Click
        cc.annuler(Me)
        cc.Annuler_checked(Me)
        CheckBox1.Checked = False
        listeB_Eleve.Items.Clear()

    End Sub

    ''' <summary>
    ''' Turns the chosen class name and school into a promotion id, then lists that promotion's
    ''' students for the year in dtgv__disc for conduct grading.
    ''' </summary>
    Private Sub Guna2ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoPromotion_Disc.SelectedIndexChanged
        Dim IdPromotion = ChargerForm.chercherIdpromotion(CoPromotion_Disc.Text, lab_IdEcole.Text)
        ChargerForm.lister_Eleves_A_coter(dtgv__disc, lab_IdEcole.Text, IdPromotion, Lab_annee.Text)
    End Sub


    ''' <summary>
    ''' Advances the bar one step per tick and turns the timer off once the bar reaches Maximum.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If ProgressBar1.Value < ProgressBar1.Maximum Then
            ProgressBar1.Value += 1
        Else
            Timer2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves a conduct grade for every grid row whose column 2 is numeric, using the student id
    ''' from column 0, the promotion, school, year, user and selected period. It then writes one
    ''' trace entry, clears the grid, syncs and reloads.
    ''' </summary>
    Private Sub Guna2GradientButton25_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton25.Click
        Try


            If CoPromotion_Disc.Text = "" Then
                MsgBox("Veuillez choisir une Classe", vbCritical, "Averitssent")
            Else

                Dim IdPromotion As String = ChargerForm.chercherIdpromotion(CoPromotion_Disc.Text, lab_IdEcole.Text)

                ' Affichage de la barre de progression
                ProgressBar1.Visible = True
                ProgressBar1.Value = 0
                ' Maximum is the full row count, which can include the new-row placeholder and
                ' non-numeric rows, so the bar is set to Maximum after the loop.
                ProgressBar1.Maximum = dtgv__disc.Rows.Count
                Timer2.Enabled = True

                Dim count As Integer = 0 ' Compteur pour le nombre d'élèves cotés

                ' Boucle d'enregistrement
                For Each row As DataGridViewRow In dtgv__disc.Rows
                    ' Skips the empty placeholder row that the grid keeps for new entries.
                    If row.IsNewRow Then Continue For

                    ' Rows with an empty or non-numeric grade are not saved and do not advance the
                    ' bar.
                    If IsNumeric(row.Cells(2).Value) Then
                        If Not IsNumeric(row.Cells(2).Value) Then
                            count += 1
                        Else
                            cc.Cotation_conduite(row.Cells(0).Value.ToString(), IdPromotion, lab_IdEcole.Text, Lab_annee.Text,
                                      Lab_idUtilisateur.Text, SafeToDouble(row.Cells(2).Value), coperiode_Disc.Text)

                            ' count rises only for saved rows and drives the bar directly,
                            ' alongside the Timer2 ticks.
                            count += 1
                            ProgressBar1.Value = count
                            ' DoEvents lets the bar repaint during the loop on the UI thread,
                            ' which also lets other queued UI events run before the loop finishes.
                            Application.DoEvents()

                        End If

                    End If
                Next
                ' One trace entry covers the whole batch; the date is turned into a yyyy-MM-dd
                ' string and parsed back with CDate.
                cc.trace(Lab_idUtilisateur.Text, Lab_nom_user.Text, "Cotation des conduites d'élèves", Now.ToShortTimeString, CDate(Now.ToString("yyyy-MM-dd")), lab_IdEcole.Text, Lab_Cycle.Text)

                Timer2.Enabled = False
                ProgressBar1.Value = ProgressBar1.Maximum

                ProgressBar1.Visible = False


                MsgBox("Cotation effectuée avec succès", vbInformation, "Réussite")
                ' Once the grid is emptied, a second click finds no rows to save.
                dtgv__disc.Rows.Clear()
                cc.annuler(Me)

                ' The sync runs only after all rows are written, and chargement then reloads the
                ' form's data.
                SyncManager.SyncManuelle_instantane()
                chargement()
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try


    End Sub

    Private Sub Guna2GradientButton26_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Picking a period is what enables the conduct-grade save button.
    ''' </summary>
    Private Sub coperiode_Disc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coperiode_Disc.SelectedIndexChanged
        Guna2GradientButton25.Enabled = True
    End Sub

    Private Sub T_Administration_Click(sender As Object, e As EventArgs) Handles T_Administration.Click

    End Sub

    ''' <summary>
    ''' Each change of the search text relists matching students for the school and year; an empty
    ''' box clears dtgv_JRecu.
    ''' </summary>
    Private Sub Guna2TextBox13_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox13.TextChanged
        If Guna2TextBox13.Text = "" Then
            dtgv_JRecu.Rows.Clear()

        Else
            ChargerForm.lister_Eleves_dans_paiement(dtgv_JRecu, lab_IdEcole.Text, Lab_annee.Text, Guna2TextBox13.Text)
        End If
    End Sub

    Private Sub Guna2GradientButton20_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton20.Click
        cc.annuler(Me)
        Report_Recu.Reset()
    End Sub

    Private Sub dtgv_JRecu_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_JRecu.CellMouseClick
        ' Column 1 and then column 0 of the clicked row are passed, with the school and year, to
        ' load that student's receipt into ReportViewer2.
        ChargerForm.Importer_recu_eleve(lab_IdEcole.Text, Lab_annee.Text, dtgv_JRecu.CurrentRow.Cells(1).Value.ToString(), dtgv_JRecu.CurrentRow.Cells(0).Value.ToString(), ReportViewer2)

    End Sub

    Private Sub Guna2GradientButton27_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton27.Click
        cc.annuler(Me)
        ReportViewer2.Reset()
    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Class mode: opens the message panel, clears the previous search and recipients, and sets
    ''' promotion names as autocomplete. Pressing Enter in the search box then lists that
    ''' promotion's students.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_classe.CheckedChanged
        panel_txtmessage.Enabled = True
        panel_txtmessage.FillColor = Color.White
        txtrechercher_comm.Text = ""
        dtgv_comm.Rows.Clear()
        ChargerForm.Autocomplete_Promotion(Me.txtrechercher_comm)
        txtrechercher_comm.Enabled = True
        Acces_Dictionnaires()
    End Sub

    ''' <summary>
    ''' Student mode is set up like class mode, but the autocomplete offers student names.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Eleve.CheckedChanged
        txtrechercher_comm.Text = ""
        dtgv_comm.Rows.Clear()
        panel_txtmessage.Enabled = True
        panel_txtmessage.FillColor = Color.White
        ChargerForm.Autocomplete_Eleve_Finance(txtrechercher_comm)
        txtrechercher_comm.Enabled = True
        Acces_Dictionnaires()
    End Sub

    ''' <summary>
    ''' All mode disables the search box and lists every student of the school and year at once, so
    ''' no Enter is needed.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Tous.CheckedChanged
        txtrechercher_comm.Text = ""
        dtgv_comm.Rows.Clear()
        panel_txtmessage.Enabled = True
        panel_txtmessage.FillColor = Color.White

        txtrechercher_comm.Enabled = False
        ChargerForm.lister_Tous_les_Eleves_pourCommunication(dtgv_comm, lab_IdEcole.Text, Lab_annee.Text)
        Acces_Dictionnaires()
    End Sub

    ''' <summary>
    ''' Typing does nothing until Enter is pressed; only clearing the box empties the recipient
    ''' grid.
    ''' </summary>
    Private Sub txtrechercher_comm_TextChanged(sender As Object, e As EventArgs) Handles txtrechercher_comm.TextChanged
        If txtrechercher_comm.Text <> "" Then

        Else
            dtgv_comm.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, runs the lookup for whichever recipient mode is checked; with no mode checked,
    ''' nothing is listed.
    ''' </summary>
    Private Sub txtrechercher_comm_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrechercher_comm.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True  ' Supprime le bruit de touche Enter


            If RB_classe.Checked = True Then
                ' The typed text is treated as a class name and turned into a promotion id for the
                ' current school.
                Dim Idpromotion = ChargerForm.chercherIdpromotion(txtrechercher_comm.Text, lab_IdEcole.Text)
                ChargerForm.lister_Eleves_dans_promotion_pourCommunication(dtgv_comm, lab_IdEcole.Text, Idpromotion, Lab_annee.Text)

            ElseIf RB_Eleve.Checked = True Then
                ChargerForm.lister_Eleves_pourCommunication(dtgv_comm, lab_IdEcole.Text, txtrechercher_comm.Text, Lab_annee.Text)

            ElseIf RB_Tous.Checked = True Then

                ChargerForm.lister_Tous_les_Eleves_pourCommunication(dtgv_comm, lab_IdEcole.Text, Lab_annee.Text)
            End If

        End If
    End Sub

    ''' <summary>
    ''' On Enter, searches the typed text among finance students and fills the id, name and
    ''' promotion boxes.
    ''' </summary>
    Private Sub txtrehercherE_F_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrehercherE_F.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True  ' Supprime le bruit de touche Enter
            ChargerForm.Rechercher_Eleve_Dans_Finance(txtrehercherE_F.Text, txtIdE_F, txtnomE_F, txtpostnomE_F, txtprenomE_F, txtPromotionE_F)

        End If
    End Sub


    ''' <summary>
    ''' The send button is enabled only with non-empty text and at least one channel, notification
    ''' or email, checked. With text but no channel, its state is left as it was; with no text it is
    ''' disabled.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged

        ' Condition pour activer le bouton
        If Not String.IsNullOrEmpty(txtMessage.Text) Then
            If Check_notification.Checked = True Or Check_Email.Checked = True Then
                btnenvoyer_msg.Enabled = True
            End If
        Else
            btnenvoyer_msg.Enabled = False

        End If

        ' Configuration du comportement du scroll vertical
        If Not txtMessage.Multiline Then
            txtMessage.Multiline = True
        End If

        If Not txtMessage.WordWrap Then
            txtMessage.WordWrap = True
        End If

        ' The character at a point 2 px above the bottom edge gives the last visible line. If the
        ' text has lines below it, a vertical scrollbar is shown, otherwise it is hidden.
        Dim lastCharIndex As Integer = txtMessage.GetCharIndexFromPosition(New Point(1, txtMessage.Height - 2))
        Dim lastLine As Integer = txtMessage.GetLineFromCharIndex(lastCharIndex)

        If lastLine < txtMessage.Lines.Length - 1 Then
            If txtMessage.ScrollBars <> RichTextBoxScrollBars.Vertical Then
                txtMessage.ScrollBars = RichTextBoxScrollBars.Vertical
            End If
        Else
            If txtMessage.ScrollBars <> RichTextBoxScrollBars.None Then
                txtMessage.ScrollBars = RichTextBoxScrollBars.None
            End If
        End If

        ' Démarre ou relance la vérification orthographique
        checkTimer.Stop()
        checkTimer.Start()
    End Sub

    Private Sub checkTimer_Tick(sender As Object, e As EventArgs) Handles checkTimer.Tick
        ' Stopping first makes each pause in typing trigger a single check.
        checkTimer.Stop()
        CheckSpelling()
    End Sub

    ''' <summary>
    ''' Recolours the whole message: everything is reset to black regular text, then each
    ''' wordPattern match that IsWordCorrect rejects is made red and underlined, and the user's
    ''' selection is restored.
    ''' </summary>
    Private Sub CheckSpelling()
        Dim rtb As RichTextBox = txtMessage
        If String.IsNullOrEmpty(rtb.Text) Then Return

        ' The selection is saved because each Select call below moves it.
        Dim selectionStart = rtb.SelectionStart
        Dim selectionLength = rtb.SelectionLength

        ' Window updates and drawing are suspended so the many Select calls do not flicker. Both
        ' are undone in Finally, even after an error.
        LockWindowUpdate(rtb.Handle)
        SuspendDrawing(rtb)

        ' Detached so that the formatting changes below do not re-enter RichTextBox1_TextChanged
        ' and restart checkTimer.
        RemoveHandler rtb.TextChanged, AddressOf RichTextBox1_TextChanged

        Try
            Dim defaultFont As New Font(rtb.Font, FontStyle.Regular)
            Dim underlineFont As New Font(rtb.Font, FontStyle.Underline)

            ' Resetting the whole text first clears marks left on words that have since been
            ' corrected.
            rtb.Select(0, rtb.TextLength)
            rtb.SelectionColor = Color.Black
            rtb.SelectionFont = defaultFont

            Dim matches As MatchCollection = Regex.Matches(rtb.Text, wordPattern)

            For Each m As Match In matches
                Dim word As String = m.Value
                If Not IsWordCorrect(word) Then
                    rtb.Select(m.Index, m.Length)
                    rtb.SelectionColor = Color.Red
                    rtb.SelectionFont = underlineFont
                End If
            Next

        Catch ex As Exception
        Finally
            ' Restoring the selection with black colour makes text typed at the caret black rather
            ' than inheriting a red mark.
            rtb.Select(selectionStart, selectionLength)
            rtb.SelectionColor = Color.Black

            ' Reattached in Finally so the spell check keeps working after an exception in the
            ' loop.
            AddHandler rtb.TextChanged, AddressOf RichTextBox1_TextChanged

            ResumeDrawing(rtb)
            LockWindowUpdate(IntPtr.Zero)

            rtb.Invalidate()
        End Try
    End Sub

    ''' <summary>
    ''' Accepts a word if it is blank, if Hunspell accepts it with its edge apostrophes and hyphens
    ''' trimmed, as typed or in lower case, or through the hyphen or apostrophe rules below. For
    ''' example, "Bonjour" at the start of a sentence passes through its lower-case form.
    ''' </summary>
    Private Function IsWordCorrect(word As String) As Boolean
        If String.IsNullOrWhiteSpace(word) Then
            Return True
        End If

        ' Only the ends are trimmed, so "-bonjour'" is checked as "bonjour" while inner hyphens
        ' and apostrophes stay.
        Dim cleanedWord As String = word.Trim(New Char() {"'"c, "-"c})
        If String.IsNullOrWhiteSpace(cleanedWord) Then
            Return True
        End If

        If hunspell.Spell(cleanedWord) Then
            Return True
        End If

        If hunspell.Spell(cleanedWord.ToLowerInvariant()) Then
            Return True
        End If

        ' A hyphenated word passes only if every part passes as typed or in lower case. For
        ' "arc-en-ciel", "arc", "en" and "ciel" are each checked, and one rejected part rejects
        ' the whole word.
        If word.Contains("-") Then
            Dim parts = word.Split("-"c)
            For Each part In parts
                Dim trimmed = part.Trim("'"c)
                If Not hunspell.Spell(trimmed) AndAlso Not hunspell.Spell(trimmed.ToLowerInvariant()) Then
                    Return False
                End If
            Next
            Return True
        End If

        ' Only the part after the last apostrophe is checked, so "l'école" passes when "école" is
        ' accepted.
        If word.Contains("'") Then
            Dim parts = word.Split("'"c)
            Dim lastPart = parts(parts.Length - 1)
            If hunspell.Spell(lastPart) OrElse hunspell.Spell(lastPart.ToLowerInvariant()) Then
                Return True
            End If
        End If

        ' Reached when no rule accepted the word, and CheckSpelling then marks it red.
        Return False
    End Function

End Class
