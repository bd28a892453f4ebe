' Shows a pupil's admission letter report inside Form1's child panel, reading the school,
' promotion, year, pupil and admission identifiers from Form1's labels. On load it sets up
' autocompletion on the search box and prints the letter for the admission Form1 currently shows.
' Pressing Enter in the search box reloads the report from the typed text for the same school and
' year. The close button and Ctrl+X both cover Form1's child panel with a centred spinner, close
' this form, wait briefly, then remove the overlay.
Imports Guna.UI2.WinForms
Public Class FrmFiche_Admission
    Private Sub FrmFiche_Admission_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown handler catch Ctrl+X even while the search box has
        ' focus.
        Me.KeyPreview = True
        Autocomplete_Eleve_Finance(txtRechercher)

        ' An empty label, or one still holding its designer text, leaves the report blank and
        ' skips printing.
        If Form1.Lab_IdAdmission.Text = "" Or Form1.Lab_IdAdmission.Text = "Lab_IdAdmission" Then
            Exit Sub

        End If
        Imprimer_Lettre_admission_eleve(Form1.lab_IdEcole.Text, Form1.Lab_Idpromotion.Text, Form1.Lab_annee.Text, Form1.Lab_IdEleve.Text, Form1.Lab_IdAdmission.Text, Me.Report_Recu)

    End Sub

    Private Sub txtRechercher_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRechercher.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Suppressing the key keeps Enter from also being processed by the text box after the
            ' search starts.
            e.SuppressKeyPress = True

            Rechercher_Lettre_admission_eleve_pour_impression(Form1.lab_IdEcole.Text, Form1.Lab_annee.Text, txtRechercher.Text, Me.Report_Recu)
        End If
    End Sub

    Private Sub txtRechercher_TextChanged(sender As Object, e As EventArgs) Handles txtRechercher.TextChanged
    End Sub

    Private Async Sub btnFermer_Click(sender As Object, e As EventArgs) Handles btnFermer.Click
        Dim panelChargementFrm As New Guna2Panel
        Dim progress As New Guna2ProgressIndicator
        Try
            ' The overlay is docked to fill the child panel, so it hides whatever sits beneath
            ' while this form closes.
            panelChargementFrm.Size = Form1.PanelchildreenForm.ClientSize
            panelChargementFrm.Dock = DockStyle.Fill
            panelChargementFrm.BackColor = Color.FromArgb(242, 245, 250)

            progress.Size = New Size(160, 160)
            progress.AutoStart = True

            ' Integer division centres the spinner, e.g. an 800x600 panel gives location (320,
            ' 220).
            progress.Location = New Point((panelChargementFrm.Width - progress.Width) \ 2, (panelChargementFrm.Height - progress.Height) \ 2)

            panelChargementFrm.Controls.Add(progress)
            Form1.PanelchildreenForm.Controls.Add(panelChargementFrm)
            panelChargementFrm.BringToFront()
            ' Refresh paints the overlay at once, before Close runs on the same UI thread.
            panelChargementFrm.Refresh()

            Me.Close()

            ' Awaiting the delay frees the UI thread so the spinner animates for about 300 ms
            ' before the overlay is removed.
            Await Task.Delay(300)

            progress.Stop()
            Form1.PanelchildreenForm.Controls.Remove(panelChargementFrm)
            panelChargementFrm.Dispose()
            Form1.PanelchildreenForm.Refresh()
        Catch ex As Exception
            ' The overlay is removed only if it was actually added before the exception.
            If Form1.PanelchildreenForm.Controls.Contains(panelChargementFrm) Then
                Form1.PanelchildreenForm.Controls.Remove(panelChargementFrm)
            End If
            Me.Close()
        End Try
    End Sub

    Private Async Sub FrmFiche_Admission_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+X runs the same overlay, close and cleanup sequence as the close button.
        If e.Control AndAlso e.KeyCode = Keys.X Then
            e.SuppressKeyPress = True
            Dim panelChargementFrm As New Guna2Panel
            Dim progress As New Guna2ProgressIndicator
            Try
                panelChargementFrm.Size = Form1.PanelchildreenForm.ClientSize
                panelChargementFrm.Dock = DockStyle.Fill
                panelChargementFrm.BackColor = Color.FromArgb(242, 245, 250)

                progress.Size = New Size(160, 160)
                progress.AutoStart = True

                progress.Location = New Point((panelChargementFrm.Width - progress.Width) \ 2, (panelChargementFrm.Height - progress.Height) \ 2)

                panelChargementFrm.Controls.Add(progress)
                Form1.PanelchildreenForm.Controls.Add(panelChargementFrm)
                panelChargementFrm.BringToFront()
                panelChargementFrm.Refresh()
                Me.Close()
                Await Task.Delay(300)

                progress.Stop()
                Form1.PanelchildreenForm.Controls.Remove(panelChargementFrm)
                panelChargementFrm.Dispose()
                Form1.PanelchildreenForm.Refresh()
            Catch ex As Exception
                If Form1.PanelchildreenForm.Controls.Contains(panelChargementFrm) Then
                    Form1.PanelchildreenForm.Controls.Remove(panelChargementFrm)
                End If
                Me.Close()
            End Try
        End If

    End Sub
End Class
