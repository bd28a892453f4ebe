Imports System.Data.SQLite
Imports DPFP
Imports DPFP.Gui

Public Class FrmVerificarion_fp_User_beltarix
    Private Verificator As DPFP.Verification.Verification
    Private myToolTip As New ToolTip()
    Private Verificator1 As DPFP.Verification.Verification
    Private myToolTip1 As New ToolTip()
    Private resetTimer1 As New Timer()


    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        ' Closing clears the selected-user indicators and returns to the admin login screen.
        Form1.LinkLabel1.Visible = False
        Form1.CheckBox1.Checked = False
        Form1.Lab_nom_user_beltarix.Visible = False
        Form1.Openchildreform(FrmConnexion_Admin)
    End Sub


    ''' <summary>
    ''' Returns (IdUser, template) pairs for users not flagged as deleted.
    ''' </summary>
    Public Function GetAllTemplates() As List(Of Tuple(Of String, DPFP.Template))
        Dim templatesList As New List(Of Tuple(Of String, DPFP.Template))()

        Try
            ' Assure-toi que la connexion est bien ouverte
            ChargerForm.cc.Connect()

            ' Requête optimisée : ne récupère que les champs nécessaires
            Dim sql As String = "SELECT IdUser, fp_user FROM Users WHERE is_deleted=0 AND fp_user IS NOT NULL"

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim userId As String = reader("IdUser").ToString()

                        ' ✅ Lecture directe du champ BLOB fp_user
                        Dim fpBytes As Byte() = TryCast(reader("fp_user"), Byte())

                        Dim fpTemplate As New DPFP.Template()
                        Try
                            fpTemplate.DeSerialize(fpBytes)
                        Catch
                            Continue While ' an unreadable print leaves only its own user out
                        End Try

                        templatesList.Add(New Tuple(Of String, DPFP.Template)(userId, fpTemplate))
                    End While
                End Using
            End Using

        Catch ex As Exception
            ' After a failure of the query the list holds only the rows read before it.
            MsgBox("Erreur récupération templates : " & ex.Message)
        End Try

        ' An empty list means no scan can match, so every attempt shows the failure tooltip.
        Return templatesList
    End Function

    Private Sub ResetControlBackColor(sender As Object, e As EventArgs)
        VerificationControl1.BackColor = SystemColors.Control ' Couleur par défaut de Windows
        resetTimer.Stop() ' Arrêter le timer pour éviter les appels répétés
    End Sub

    Private Sub VerificationControl1_OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As EventHandlerStatus) Handles VerificationControl1.OnComplete
        Try
            Dim verifier As New DPFP.Verification.Verification()
            Dim result As New DPFP.Verification.Verification.Result()
            ' Templates are reloaded from the database on every scan, so newly enrolled or deleted
            ' users take effect without reopening the form.
            Dim templates As List(Of Tuple(Of String, DPFP.Template)) = GetAllTemplates()
            Dim matchedUserId As String = Nothing

            ' --- Parcours des templates pour trouver une correspondance ---
            For Each userTemplate In templates
                ' Only the first verified template counts. If a print matches several users, the
                ' query's row order decides which id is checked below.
                verifier.Verify(FeatureSet, userTemplate.Item2, result)
                If result.Verified Then
                    matchedUserId = userTemplate.Item1
                    Exit For
                End If
            Next

            If matchedUserId IsNot Nothing Then
                EventHandlerStatus = EventHandlerStatus.Success
                resetTimer.Start()
                ' Arrêter et cacher l'ancien tooltip s'il existe
                If Not Me.VerificationControl1.IsDisposed Then
                    myToolTip.Hide(Me.VerificationControl1)
                End If

                ' --- Recherche de l'utilisateur dans la base correcte ---
                Dim sql_1 As String = "SELECT u.* FROM Users u WHERE u.IdUser=@IdUser"
                ' This query runs on the connection opened by the Connect call inside
                ' GetAllTemplates, so that call must come first.
                Using cmd As New SQLiteCommand(sql_1, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@IdUser", matchedUserId)

                    Using dr As SQLiteDataReader = cmd.ExecuteReader()
                        If dr.Read Then
                            Dim userName As String
                            ' A print that matches a different user still fails. Login succeeds
                            ' only when the matched id equals the user selected on the main form.
                            If dr("IdUser").ToString = Form1.Lab_idUtilisateur_beltarix.Text Then
                                EventHandlerStatus = EventHandlerStatus.Success
                                userName = "✅ " & dr("Prenom") & " " & dr("nom") & " reconnu"
                            Else
                                EventHandlerStatus = EventHandlerStatus.Failure
                                userName = "❌ Empreinte non reconnue"
                            End If

                            ' Afficher le tooltip seulement si le contrôle est toujours valide
                            If Not Me.VerificationControl1.IsDisposed Then
                                ' Shown just below the reader control for 3 seconds. Errors at the
                                ' end stay for 4 seconds.
                                myToolTip.Show(userName, Me.VerificationControl1, 0, Me.VerificationControl1.Height + 5, 3000)
                            End If

                            ' Fermer la fenêtre en toute sécurité
                            If EventHandlerStatus = EventHandlerStatus.Success Then
                                SafeCloseVerificationForm()
                            End If
                        End If
                    End Using
                End Using
            Else
                EventHandlerStatus = EventHandlerStatus.Failure

                ' Afficher le tooltip seulement si le contrôle est toujours valide
                If Not Me.VerificationControl1.IsDisposed Then
                    myToolTip.Show("❌ Empreinte non reconnue", Me.VerificationControl1, 0, Me.VerificationControl1.Height + 5, 3000)
                End If
            End If

        Catch ex As Exception

            ' Afficher le tooltip seulement si le contrôle est toujours valide
            If Not Me.VerificationControl1.IsDisposed Then
                myToolTip.Show("⚠ Erreur : " & ex.Message, Me.VerificationControl1, 0, Me.VerificationControl1.Height + 5, 4000)
            End If
            EventHandlerStatus = EventHandlerStatus.Failure
        End Try
    End Sub

    Private Sub FrmVerificarion_fp_User_beltarix_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Réactiver le contrôle (OnComplete is wired once, by its Handles clause)
        VerificationControl1.Active = True

    End Sub

    Private Sub resetTimer_Tick(sender As Object, e As EventArgs) Handles resetTimer.Tick

    End Sub

    Private Sub SafeCloseVerificationForm()
        Try
            ' Arrêter les timers
            If resetTimer IsNot Nothing Then
                resetTimer.Stop()
            End If

            ' Désactiver le contrôle de vérification
            If VerificationControl1 IsNot Nothing AndAlso Not VerificationControl1.IsDisposed Then
                ' The reader is deactivated and unsubscribed first, so a second scan cannot start
                ' another login while this one closes.
                VerificationControl1.Active = False
                RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            End If

            ' Fermer le tooltip
            If myToolTip IsNot Nothing Then
                myToolTip.Hide(Me)
            End If

            ' Fermer le formulaire en toute sécurité
            ' Utilisation de BeginInvoke pour éviter les problèmes de threadings
            If Not Me.IsDisposed Then
                ' Deferred with BeginInvoke so the overlay, closing and sync run after OnComplete
                ' has returned.
                Me.BeginInvoke(Async Sub()
                                   Dim panelLoading As New Guna.UI2.WinForms.Guna2Panel()
                                   Dim progressIndicator As New Guna.UI2.WinForms.Guna2ProgressIndicator()
                                   Try

                                       ' Paramétrages visuels
                                       panelLoading.Size = Form1.PanelchildreenForm.ClientSize
                                       panelLoading.Dock = DockStyle.Fill
                                       panelLoading.BackColor = Color.FromArgb(242, 245, 250) ' Fond plus doux
                                       panelLoading.BorderRadius = 0

                                       progressIndicator.Size = New Size(160, 160)
                                       progressIndicator.AutoStart = True

                                       ' Centrage manuel (sécurité supplémentaire)
                                       progressIndicator.Location = New Point(
        (panelLoading.Width - progressIndicator.Width) \ 2,
        (panelLoading.Height - progressIndicator.Height) \ 2
    )

                                       ' Ajout au panel et à la form principale
                                       panelLoading.Controls.Add(progressIndicator)
                                       ' The overlay is added to the main form's panel, not to
                                       ' this form, so it stays visible after Me.Close below.
                                       Form1.PanelchildreenForm.Controls.Add(panelLoading)
                                       panelLoading.BringToFront()
                                       progressIndicator.BringToFront()

                                       panelLoading.Refresh()
                                       progressIndicator.Refresh()

                                       ' Records the login under the selected user's id and name,
                                       ' with a short time and a yyyy-MM-dd date.
                                       ChargerForm.cc.trace_Users(Form1.Lab_idUtilisateur_beltarix.Text, Form1.Lab_nom_user_beltarix.Text, "CONNEXION AU SYSTEME ", Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"))
                                       FrmConnexion_Admin.Ouvrir_Session_Admin()
                                       ' SAPI Speak is synchronous by default, so the UI thread
                                       ' waits until the greeting finishes.
                                       Try ' no speech engine (e.g. under Mono) must not stop the sync below
                                           With CreateObject("sapi.spvoice")
                                               .Speak("Merci ! et Bienvenue.")
                                           End With
                                       Catch
                                       End Try

                                       SyncManager.Initialize(Form1.Guna2ProgressBar1, 3)

                                       ' The form closes before the 500 ms delay, so the overlay
                                       ' briefly covers the panel while the next screen loads.
                                       Me.Close()
                                       Await Task.Delay(500)

                                       progressIndicator.Stop()

                                       ' Supprimer les éléments visuels de chargement
                                       Form1.PanelchildreenForm.Controls.Remove(panelLoading)

                                       panelLoading.Dispose()
                                       Form1.PanelchildreenForm.Refresh()
                                   Catch ex As Exception
                                       ' On failure the overlay is removed if it was added, so the
                                       ' child panel stays usable.
                                       If Form1.PanelchildreenForm.Controls.Contains(panelLoading) Then
                                           Form1.PanelchildreenForm.Controls.Remove(panelLoading)
                                       End If

                                       Me.Close()
                                   End Try

                               End Sub)
            End If
        Catch ex As Exception
            ' Ignorer toutes les erreurs lors de la fermeture
        End Try
    End Sub

End Class
