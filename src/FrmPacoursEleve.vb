''' <summary>
''' Closes this child form behind a temporary loading overlay, triggered either by the close button
''' or by Ctrl+X. Both handlers run the same sequence: cover Form1.PanelchildreenForm with a light
''' panel holding a centred spinner, close this form, wait 300 ms, then remove and dispose the
''' overlay. The overlay is added to the host panel rather than to this form, so it stays on screen
''' after Close.
''' </summary>
Public Class FrmPacoursEleve
    Private Async Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Dim panel As New Guna.UI2.WinForms.Guna2Panel
        Dim indicator As New Guna.UI2.WinForms.Guna2ProgressIndicator
        Try
            ' The size comes from the host's client area so the centring arithmetic below uses
            ' real dimensions before docking takes over. Example: an 800x600 host gives the
            ' 160x160 spinner a location of (320, 220).
            panel.Size = Form1.PanelchildreenForm.ClientSize
            panel.Dock = DockStyle.Fill
            panel.BackColor = Color.FromArgb(242, 245, 250)

            ' Configurez l'indicateur
            indicator.Size = New Size(160, 160) ' Ajustez la taille comme vous le souhaitez
            indicator.AutoStart = True ' Démarrer automatiquement
            indicator.Location = New Point((panel.Width - indicator.Width) \ 2, (panel.Height - indicator.Height) \ 2) ' Centrer l'indicateur

            ' Ajoutez l'indicateur au panel
            panel.Controls.Add(indicator)

            ' Ajoutez le panel au PanelchildreenForm
            Form1.PanelchildreenForm.Controls.Add(panel)
            panel.BringToFront()
            ' The repaint is forced so the overlay is drawn before Close runs, because no
            ' message-loop turn happens in between.
            panel.Refresh()

            Me.Close()

            ' Awaiting returns control to the message loop, so the spinner animates and the host
            ' redraws while this form goes away.
            Await Task.Delay(300)

            indicator.Stop() ' Arrêter le spinner
            Form1.PanelchildreenForm.Controls.Remove(panel)
            panel.Dispose()
            Form1.PanelchildreenForm.Refresh()

        Catch ex As Exception
            ' The Contains check covers failures that happen before the panel is added; the panel
            ' is removed but not disposed on this path.
            If Form1.PanelchildreenForm.Controls.Contains(panel) Then
                Form1.PanelchildreenForm.Controls.Remove(panel)
            End If
            Me.Close()
        End Try
    End Sub

    Private Async Sub FrmPacoursEleve_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Only Ctrl+X reaches the overlay-and-close path; other keys are ignored here.
        If e.Control AndAlso e.KeyCode = Keys.X Then
            e.Handled = True ' Empêcher le son du clavier
            Dim panel As New Guna.UI2.WinForms.Guna2Panel
            Dim indicator As New Guna.UI2.WinForms.Guna2ProgressIndicator
            Try
                panel.Size = Form1.PanelchildreenForm.ClientSize
                panel.Dock = DockStyle.Fill
                panel.BackColor = Color.FromArgb(242, 245, 250)

                ' Configurez l'indicateur
                indicator.Size = New Size(160, 160) ' Ajustez la taille comme vous le souhaitez
                indicator.AutoStart = True ' Démarrer automatiquement
                ' The centring arithmetic is the same as in the button handler.
                indicator.Location = New Point((panel.Width - indicator.Width) \ 2, (panel.Height - indicator.Height) \ 2) ' Centrer l'indicateur

                ' Ajoutez l'indicateur au panel
                panel.Controls.Add(indicator)

                ' Ajoutez le panel au PanelchildreenForm
                Form1.PanelchildreenForm.Controls.Add(panel)
                panel.BringToFront()
                panel.Refresh()

                Me.Close()

                Await Task.Delay(300)

                indicator.Stop() ' Arrêter le spinner
                Form1.PanelchildreenForm.Controls.Remove(panel)
                panel.Dispose()
                Form1.PanelchildreenForm.Refresh()

            Catch ex As Exception
                If Form1.PanelchildreenForm.Controls.Contains(panel) Then
                    Form1.PanelchildreenForm.Controls.Remove(panel)
                End If
                Me.Close()
            End Try

        End If
    End Sub
End Class
