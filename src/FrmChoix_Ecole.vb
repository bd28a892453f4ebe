''' <summary>
''' Lets the user pick a school year, a school and a cycle, then passes them to Form1 after a short
''' progress animation. On load it initialises the database, fills the year list, fills coEcole
''' through Afficher_les_Ecoles and selects the first entries. It then applies a remembered choice
''' from My.Settings when one exists. Validation saves the choice, or wipes settings, and starts
''' Timer1, whose ticks drive Progress_B until Valider_Ecole runs. Subscribing to
''' SyncManager.SyncTerminee refills coEcole after a sync, and closing the form unsubscribes.
''' </summary>
Public Class FrmChoix_Ecole


    Private Sub btnValider_user_Click(sender As Object, e As EventArgs) Handles btnValider_user.Click
        If coannee_scolaire.Text = "" Or coEcole.Text = "" Or CoCycle.Text = "" Then
            MsgBox("Veuillez choisir une année scolaire, une ecole et un cycle dans les champs correspondants", MsgBoxStyle.Critical, "Avertissement")
            Exit Sub
        End If


        Form1.Lab_annee.Text = coannee_scolaire.Text

        If CheckBox1.Checked = True Then
            Retenir_ma_derniereEcole(coEcole.Text, CoCycle.Text, coannee_scolaire.Text)
        Else
            reset_derniereEcole()
        End If
        ' Valider_Ecole is not called here; it runs from Timer1_Tick once Progress_B reaches 100,
        ' so after 100 ticks.
        Timer1.Start()
    End Sub

    Public Sub load_annee()
        coannee_scolaire.Items.Clear()

        Dim anneeActuelle As Integer = Now().Year
        ' Start is two years back but is incremented before use, so in 2024 the items run from
        ' 2023-2024 to 2027-2028.
        Dim anneeDebut As Integer = anneeActuelle - 2

        For i As Integer = 0 To 4
            anneeDebut = anneeDebut + 1
            Dim anneeFin As Integer = anneeDebut + 1
            Dim intervalleAnnee As String = anneeDebut & "-" & anneeFin
            coannee_scolaire.Items.Add(intervalleAnnee)
        Next
    End Sub

    Public Sub Retrouver_de_mon_Ecole()
        Try
            Dim Cycle As String = My.Settings.Cycle.ToString
            Dim AnneeScolaire As String = My.Settings.AnneScolaire.ToString
            Dim Nom_Ecole As String = My.Settings.DerniereEcole.ToString

            ' The restore happens only when all three saved values are non-empty.
            If String.IsNullOrEmpty(Nom_Ecole) Or String.IsNullOrEmpty(AnneeScolaire) Or String.IsNullOrEmpty(Cycle) Then
            Else
                Form1.Lab_annee.Text = AnneeScolaire
                Verifier_les_Identifiants(Form1.lab_IdEcole, Form1.lab_nom_Ecole, Form1.Lab_Cycle, Cycle, Nom_Ecole)
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Public Sub Retenir_ma_derniereEcole(Nom_ecole As String, cycle As String, annee As String)
        My.Settings.DerniereEcole = Nom_ecole
        My.Settings.Cycle = cycle
        My.Settings.AnneScolaire = annee
        My.Settings.Save()
    End Sub

    Public Sub reset_derniereEcole()
        ' Reset returns every setting to its default, not just the three written by
        ' Retenir_ma_derniereEcole.
        My.Settings.Reset()
    End Sub

    Private Sub FrmChoix_Ecole_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CommandClass_.InitDatabase()
        load_annee()
        AddHandler SyncManager.SyncTerminee, AddressOf OnSyncTerminee
        Afficher_les_Ecoles(coEcole)
        ' Index 0 is the year that starts in the previous calendar year.
        coannee_scolaire.SelectedIndex = 0

        CoCycle.SelectedIndex = 0

        Me.ActiveControl = coEcole
        coEcole.Focus()

        ' This runs last, so a remembered year overrides Form1.Lab_annee.
        Retrouver_de_mon_Ecole()

    End Sub

    Private Sub OnSyncTerminee()
        ' The sync event may be raised off the UI thread, so Invoke moves the refill onto it.
        If Me.InvokeRequired Then
            Me.Invoke(Sub()
                          Afficher_les_Ecoles(coEcole)
                      End Sub)
        Else
            Afficher_les_Ecoles(coEcole)
        End If
    End Sub

    Private Sub FrmChoix_Ecole_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Unsubscribing stops later syncs from calling into a closed form.
        RemoveHandler SyncManager.SyncTerminee, AddressOf OnSyncTerminee
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Progress_B.Visible = True
        Progress_B.Increment(1)

        If Progress_B.Value = 100 Then
            Timer1.Stop()
            Valider_Ecole(Form1.lab_IdEcole, Form1.lab_nom_Ecole, Form1.Lab_Cycle, CoCycle.Text, coEcole.Text)
            Progress_B.Visible = False
            ' Resetting to zero lets the next validation replay the full progress run.
            Progress_B.Value = 0
        End If
    End Sub

    Private Sub coEcole_TextChanged(sender As Object, e As EventArgs) Handles coEcole.TextChanged

    End Sub

    Private Sub btnModifier_user_Click(sender As Object, e As EventArgs) Handles btnModifier_user.Click
        Dim result As String = MsgBox("Voulez-vous quitter le programme", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Closing")
        If result = vbYes Then
            Application.Exit()
        End If
    End Sub

    Private Sub Guna2ImageButton8_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton8.Click
        CommandClass_.InitDatabase()
        load_annee()
        ' Removing before adding keeps only one subscription across repeated refreshes.
        RemoveHandler SyncManager.SyncTerminee, AddressOf OnSyncTerminee
        AddHandler SyncManager.SyncTerminee, AddressOf OnSyncTerminee
        Afficher_les_Ecoles(coEcole)
        coannee_scolaire.SelectedIndex = 0

        CoCycle.SelectedIndex = 0

        Me.ActiveControl = coEcole
        coEcole.Focus()
    End Sub

    Private Sub coannee_scolaire_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coannee_scolaire.SelectedIndexChanged

    End Sub
End Class
