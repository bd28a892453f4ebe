' Runs the application's data synchronisation from a timer, from manual requests, at startup and
' before the application closes, handing the actual work to
' SynchronisationManager.LancerSynchronisationAvecProgression on a worker thread. Every entry
' point shares the syncEnCours flag so that only one of them syncs at a time, and a request that
' finds the flag set returns or waits instead of starting a second run. Progress goes either to
' the progress bar given to Initialize or to the bar of a FrmSyncWait window. The closing path
' always ends the application, and the startup path raises SyncTerminee and then asks the server
' to clean up.
Imports System.Threading
Imports Newtonsoft.Json.Linq


Public Class SyncManager
    Private Shared progressBar As Guna.UI2.WinForms.Guna2ProgressBar
    Public Shared Event SyncTerminee()
    Private Shared syncTimer As New System.Windows.Forms.Timer()
    ''' <summary>
    ''' Set before each sync's random wait and cleared in each Finally; it is the only guard against
    ''' overlapping runs.
    ''' </summary>
    Private Shared syncEnCours As Boolean = False

    Public Shared Sub Initialize(pb As Guna.UI2.WinForms.Guna2ProgressBar, Optional intervalMinutes As Integer = 5)
        progressBar = pb

        ' Checking Enabled means a repeated call neither changes the interval nor adds a second
        ' Tick handler. With the default of 5, the interval is 5 × 60 × 1000 = 300000 ms.
        If Not syncTimer.Enabled Then
            syncTimer.Interval = intervalMinutes * 60 * 1000
            AddHandler syncTimer.Tick, AddressOf SyncTimer_Tick
            syncTimer.Start()
            SynchronisationManager.LogToFile("🕒 Timer de synchronisation initialisé (" & intervalMinutes & " min)")
        End If
    End Sub
    Public Shared Sub SyncManuelle_instantane()
        Task.Run(Function() InitSync_instantane())
    End Sub

    Public Shared Sub SyncManuelle()
        ' The last-sync record is cleared before the sync starts.
        SynchronisationManager.EffacerDerniereSync()
        Task.Run(Function() InitSync())
    End Sub
    Public Shared Sub SyncManuelle_close_form()
        ' Clearing the flag first makes InitSync_close_form take its sync branch rather than its
        ' wait-and-exit branch.
        syncEnCours = False
        ' Started on the caller's (UI) thread: the waiting window it opens needs that thread's
        ' message loop, and the Awaits come back to it to close the window.
        Dim fermeture As Task = InitSync_close_form()
    End Sub

    Public Shared Sub NettoyerServeurAutomatique()
        Try
            ' The request runs without being awaited and its response is discarded. A failure only
            ' writes to the log and never reaches the caller.
            Task.Run(Sub()
                         Try
                             Dim urlNettoyage As String = My.Settings.UrlNettoyage
                             Using client As New Net.WebClient()
                                 client.DownloadString(urlNettoyage)
                             End Using
                             SynchronisationManager.LogToFile("🧹 Nettoyage du serveur lancé avec succès.")
                         Catch ex As Exception
                             SynchronisationManager.LogToFile("⚠️ Échec du nettoyage serveur : " & ex.Message)
                         End Try
                     End Sub)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes False, so timer runs log errors but show no message boxes.
    ''' </summary>
    Private Shared Async Sub SyncTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Await InitSync(False)
    End Sub


    Public Shared Async Function InitSync(Optional afficherMessage As Boolean = True) As Task
        ' Without a connection the method returns before touching the flag, so no other request is
        ' blocked.
        If Not ChargerForm.CheckInternet_() Then
            Return
        End If

        If syncEnCours Then Exit Function
        ' Marked before the wait, so that another request during the wait does not run a second sync.
        syncEnCours = True

        ' 🔀 1. Attente aléatoire entre 1 et 10 secondes
        Dim rnd As New Random()
        ' Random.Next excludes its upper bound, so the wait is 1000 to 9999 ms.
        Await Task.Delay(rnd.Next(1000, 10000))  ' attend entre 1000ms et 10000ms

        Try
            ' An exception thrown by the sync comes back through this Await and is handled by the
            ' Catch below.
            Await Task.Run(Sub() SynchronisationManager.LancerSynchronisationAvecProgression(progressBar))

            If afficherMessage Then
                MsgBox("Synchronisation terminée avec succès !", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, "Succès")
            End If

            SynchronisationManager.LogToFile("✅ Synchronisation terminée")

        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur dans InitSync : " & ex.Message)
            If afficherMessage Then
                MessageBox.Show("Erreur lors de la synchronisation : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            syncEnCours = False

            If progressBar IsNot Nothing Then
                ' Invoke makes the progress bar reset happen on the bar's own thread, whichever
                ' thread reaches the Finally.
                progressBar.Invoke(Sub() progressBar.Value = 0)
            End If
        End Try
    End Function

    ''' <summary>
    ''' This works like InitSync, except that it never shows a success message.
    ''' </summary>
    Public Shared Async Function InitSync_instantane(Optional afficherMessage As Boolean = True) As Task
        If Not ChargerForm.CheckInternet_() Then
            Return
        End If

        If syncEnCours Then Exit Function
        syncEnCours = True

        ' 🔀 1. Attente aléatoire entre 1 et 10 secondes
        Dim rnd As New Random()
        Await Task.Delay(rnd.Next(1000, 10000))  ' attend entre 1000ms et 10000ms

        Try
            Await Task.Run(Sub() SynchronisationManager.LancerSynchronisationAvecProgression(progressBar))

            SynchronisationManager.LogToFile("✅ Synchronisation terminée")

        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur dans InitSync : " & ex.Message)
            If afficherMessage Then
                MessageBox.Show("Erreur lors de la synchronisation : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            syncEnCours = False

            If progressBar IsNot Nothing Then
                progressBar.Invoke(Sub() progressBar.Value = 0)
            End If
        End Try
    End Function

    Public Shared Async Function InitSync_close_form(Optional afficherMessage As Boolean = True) As Task
        Dim fenetreSync As FrmSyncWait
        If syncEnCours Then
            ' Checks the flag every 500 ms until the running sync clears it, then exits without
            ' running a sync of its own.
            While syncEnCours ' ⏳ attend la fin de SyncTimer_Tick
                Await Task.Delay(500)
            End While
            Application.Exit()
            Exit Function
        End If

        syncEnCours = True
        fenetreSync = Nothing
        Try
            SynchronisationManager.LogToFile("🧩 Synchronisation finale avant fermeture...")

            ' Afficher la barre
            fenetreSync = New FrmSyncWait()
            ' Refresh paints the window right away, before the sync begins.
            fenetreSync.Show()
            fenetreSync.Refresh()

            ' Lancer la synchro
            Await Task.Run(Sub()
                               ' Progress goes to the waiting window's bar, not to the shared
                               ' progressBar.
                               SynchronisationManager.LancerSynchronisationAvecProgression(fenetreSync.ProgressRef)
                           End Sub)

            ' Fermer la fenêtre
            fenetreSync.Close()
            SynchronisationManager.LogToFile("✅ Sync finale réussie.")

        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur Sync finale : " & ex.Message)
            If fenetreSync IsNot Nothing Then fenetreSync.Close()
        Finally
            syncEnCours = False
            ' The application exits whether the final sync succeeded or failed.
            Application.Exit()
        End Try
    End Function
    ''' <summary>
    ''' Startup variant. It waits 1000 to 7999 ms, shows FrmSyncWait during the sync and does not
    ''' reset the shared progress bar.
    ''' </summary>
    Public Shared Async Function InitSync_load_form(Optional afficherMessage As Boolean = True) As Task
        If Not ChargerForm.CheckInternet_() Then
            Return
        End If

        Dim fenetreSync As FrmSyncWait

        If syncEnCours Then Return
        syncEnCours = True

        Dim rnd As New Random()

        ' 🔀 Attente aléatoire obligatoire
        Await Task.Delay(rnd.Next(1000, 8000))

        fenetreSync = Nothing
        Try
            ' 🧩 Synchronisation avec fenêtre de progression
            SynchronisationManager.LogToFile("🧩 Synchronisation au démarrage...")

            fenetreSync = New FrmSyncWait()
            fenetreSync.Show()
            fenetreSync.Refresh()

            Await Task.Run(Sub() SynchronisationManager.LancerSynchronisationAvecProgression(fenetreSync.ProgressRef))
            If fenetreSync IsNot Nothing Then fenetreSync.Close()

            ' Reached only when the sync completes without throwing, so SyncTerminee handlers
            ' never run after a failed startup sync.
            RaiseEvent SyncTerminee()


            ' The server cleanup also runs only after a successful startup sync.
            NettoyerServeurAutomatique()


        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur InitSync_load_form : " & ex.Message)
            If fenetreSync IsNot Nothing Then fenetreSync.Close()
        Finally
            syncEnCours = False
        End Try
    End Function


End Class
