' Handlers on the main form for database sync and maintenance, plus two fade animations.
' Maintenance work runs on a background thread under a wait cursor, and the form's visuals are
' refilled afterwards on the UI thread. Timer3 and Timer4 share the fadingOut and fadingIn flags.
' Each timer dims the form, pauses while the sync initialisation for form load or form close is
' awaited, then fades the form back to full opacity.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Async Sub Guna2ImageButton8_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton8.Click
        Try

            ' The manual sync runs on a thread-pool thread so the UI stays responsive. Any
            ' exception it throws is raised at the Await and reaches the Catch.
            Await Task.Run(Sub() SyncManager.SyncManuelle())

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub


    ' Clic du guna2GradientButton21 : FORCER LA SUPPRESSION DES DOUBLONS
    Private Async Sub Guna2GradientButton21_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton21.Click
        Try
            ' 1 lancer le spinner
            Me.Cursor = Cursors.WaitCursor
            Await Task.Run(Sub() DB_LOG.SupprimerAdmissionsEnDouble())

            ' In WinForms, Await resumes on the UI thread, so this branch normally calls the
            ' refresh directly. The check keeps ExecuterRemplissageVisuel on the UI thread either
            ' way.
            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf Me.ExecuterRemplissageVisuel))
            Else
                Me.ExecuterRemplissageVisuel()
            End If

            ' IMPORTANT : rendre le curseur √† la fin
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' An exception skips the normal cursor reset, so it is repeated here.
            Me.Cursor = Cursors.Default
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    Private Async Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Try

            ' From opacity 1.0, steps of 0.1 take about eight ticks to reach 0.2. Floating-point
            ' drift is why the test is "> 0.2" rather than an equality check.
            If fadingOut Then
                ' R√©duit l'opacit√© progressivement
                If Me.Opacity > 0.2 Then
                    Me.Opacity -= 0.1
                Else
                    ' The timer is stopped before the await so that ticks cannot start the load
                    ' initialisation again. It restarts only once the fade-in flag is set.
                    Timer3.Stop()
                    fadingOut = False

                    Await SyncManager.InitSync_load_form(True)

                    fadingIn = True ' D√©clenche le fading in
                    Timer3.Start()
                End If
            ElseIf fadingIn Then
                ' Augmente l'opacit√© progressivement
                If Me.Opacity < 1 Then
                    Me.Opacity += 0.1
                Else
                    ' Clamping to exactly 1 removes any leftover floating-point overshoot.
                    Me.Opacity = 1
                    Timer3.Stop()
                    fadingIn = False ' Fading in termin√©
                End If
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Private Async Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Try
            ' Gestion du fading out

            If fadingOut Then
                ' R√©duit l'opacit√© progressivement
                If Me.Opacity > 0.5 Then
                    ' This timer dims the form only to 0.5, in steps of 0.05, which takes about
                    ' ten ticks from 1.0.
                    Me.Opacity -= 0.05
                Else
                    Timer4.Stop()
                    fadingOut = False

                    ' The close-side initialisation is awaited while the timer is stopped, so it
                    ' runs once per fade.
                    Await SyncManager.InitSync_close_form(True)

                    fadingIn = True ' D√©clenche le fading in
                    Timer4.Start()
                End If
            ElseIf fadingIn Then
                ' Augmente l'opacit√© progressivement
                If Me.Opacity < 1 Then
                    Me.Opacity += 0.05
                Else
                    Me.Opacity = 1
                    Timer4.Stop()
                    fadingIn = False ' Fading in termin√©
                End If
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub

    Private Async Sub Guna2ImageButton28_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton28.Click
        Try
            ' 1 lancer le spinner
            Me.Cursor = Cursors.WaitCursor
            ' The recount runs off the UI thread, and the visual refill after it shows the new
            ' counts.
            Await Task.Run(Sub() DB_LOG.RecompterEffectifs())

            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf Me.ExecuterRemplissageVisuel))
            Else
                Me.ExecuterRemplissageVisuel()
            End If

            ' IMPORTANT : rendre le curseur √† la fin
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub
End Class


Public Class FormMain


End Class
