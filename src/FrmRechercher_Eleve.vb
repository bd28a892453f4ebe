' A search dialog that lists students admitted to the school, cycle and school year shown on
' Form1. The list is filtered by a substring of the student's last name, postnom, first name or
' ID. Typing in the search box, or clicking the image button, reloads the ListView through one
' parameterized SQLite query. A double-click hands the chosen ID to the Form1 passed to the
' constructor. Double-click, the close button and Ctrl+X each cover Form1's child panel with a
' temporary progress overlay, close this dialog, wait briefly, then remove the overlay.
Imports System.ComponentModel
Imports System.Data.SQLite

Public Class FrmRechercher_Eleve
    ''' <summary>
    ''' Only Connect and Enabled_true are called on this instance; the query itself runs on the
    ''' shared CommandClass_.con field.
    ''' </summary>
    Dim cc As New CommandClass_
    ''' <summary>
    ''' Set by the constructor and used only to call ChargerEleve on double-click; filter values are
    ''' read from Form1's default instance instead.
    ''' </summary>
    Private parentForm_ As Form1

    Private Sub FrmRechercher_Eleve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Lets the form's KeyDown handler see Ctrl+X even when the search box or list has focus.
        Me.KeyPreview = True
        ListView1.View = View.Details
        ListView1.FullRowSelect = True
        ListView1.GridLines = True
        ' Column order must match the SubItems order built in ChargerDonnees; the ID is the first
        ' column because the double-click handler reads SubItems(0).
        ListView1.Columns.Add("ID", 350)
        ListView1.Columns.Add("Nom", 150)
        ListView1.Columns.Add("Postom", 150)
        ListView1.Columns.Add("Prenom", 150)
        ListView1.Columns.Add("Lieu de naissance", 150)
        ListView1.Columns.Add("Date de naissance", 120)
        ListView1.Columns.Add("Sexe", 70)
    End Sub

    ''' <summary>
    ''' Fills ListView1 with the students whose admission matches Form1's current school, cycle and
    ''' year and whose name fields or ID contain the given text; an empty argument lists every such
    ''' student.
    ''' </summary>
    Private Sub ChargerDonnees(nom As String)
        Try
            cc.Connect()
            ' The INNER JOIN yields one row per non-deleted matching Admission row, so a student
            ' appears once for each such admission.
            Dim query As String = "SELECT e.IdEleve, e.nom, e.Postnom, e.Prenom, e.lieu_nais, e.Date_nais, e.Sexe FROM Eleve e " &
                                  "INNER JOIN Admission a ON a.IdEleve = e.IdEleve " &
                                  "WHERE a.IdEcole = @IdEcole AND a.Cycle = @Cycle AND a.Annee_scolaire = @An_Sc AND a.is_deleted = 0 " &
                                  "AND (e.nom LIKE @nom OR e.Postnom LIKE @nom OR e.Prenom LIKE @nom OR e.IdEleve LIKE @nom)"
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.Clear()
                ' The one @nom parameter serves all four LIKE tests. Example: " ka " becomes
                ' "%ka%", which matches a last name "Kabila" because SQLite's LIKE ignores ASCII
                ' case. An empty input becomes "%%", which matches any non-null value.
                cmd.Parameters.AddWithValue("@nom", "%" & nom.Trim() & "%")
                cmd.Parameters.AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                cmd.Parameters.AddWithValue("@An_Sc", Form1.Lab_annee.Text)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' The list is cleared only once ExecuteReader has succeeded, so a failed query
                    ' leaves the previous results on screen.
                    ListView1.Items.Clear()
                    While reader.Read()
                        ' NULL columns are shown as empty text so every row always has all seven
                        ' cells.
                        Dim id_ As String = If(reader("IdEleve") Is DBNull.Value, "", reader("IdEleve").ToString())
                        Dim item As New ListViewItem(id_)
                        item.SubItems.Add(If(reader("nom") Is DBNull.Value, "", reader("nom").ToString()))
                        item.SubItems.Add(If(reader("Postnom") Is DBNull.Value, "", reader("Postnom").ToString()))
                        item.SubItems.Add(If(reader("Prenom") Is DBNull.Value, "", reader("Prenom").ToString()))
                        item.SubItems.Add(If(reader("lieu_nais") Is DBNull.Value, "", reader("lieu_nais").ToString()))
                        item.SubItems.Add(If(reader("Date_nais") Is DBNull.Value, "", reader("Date_nais").ToString()))
                        item.SubItems.Add(If(reader("Sexe") Is DBNull.Value, "", reader("Sexe").ToString()))
                        ListView1.Items.Add(item)
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' Errors are reported to the user and swallowed, so callers continue normally.
            MessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtid_E_Ins_TextChanged(sender As Object, e As EventArgs) Handles txtRechercher.TextChanged
        ' Clearing the box keeps the last results rather than reloading. Whitespace-only text is
        ' not caught here and trims to an empty pattern, which lists every student.
        If txtRechercher.Text = "" Then
            Return
        End If
        Call ChargerDonnees(txtRechercher.Text)
        Return
    End Sub

    Public Sub New(frm As Form1)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        parentForm_ = frm
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub Guna2ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles Guna2ContextMenuStrip1.Opening
    End Sub

    Private Sub ImporterVersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImporterVersToolStripMenuItem.Click
    End Sub

    Private Sub CopierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopierToolStripMenuItem.Click
    End Sub


    Private Sub Guna2ImageButton8_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton8.Click
        ' An empty filter reloads the full list for the current school, cycle and year.
        Call ChargerDonnees("")
    End Sub

    Private Async Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        ' Without this check, SelectedItems(0) would throw when the double-click lands outside any
        ' row.
        If (ListView1.SelectedItems.Count = 0) Then
            Return ' Aucun élément sélectionné
        End If
        Dim mypanelIndicator As New Guna.UI2.WinForms.Guna2Panel
        Dim myIndicator As New Guna.UI2.WinForms.Guna2ProgressIndicator
        Try
            With mypanelIndicator
                ' The size is set before Dock so the centering below can use the panel's
                ' dimensions right away.
                .Size = Form1.PanelchildreenForm.ClientSize
                .Dock = DockStyle.Fill
                .BackColor = Color.FromArgb(242, 245, 250)
                .BorderRadius = 0
                With myIndicator
                    .Size = New Size(160, 160)
                    .AutoStart = True
                    .Location = New Point((mypanelIndicator.Width - .Width) \ 2, (mypanelIndicator.Height - .Height) \ 2) ' Centré automatiquement
                End With
                .Controls.Add(myIndicator)
                Form1.PanelchildreenForm.Controls.Add(mypanelIndicator)
                mypanelIndicator.BringToFront()
                myIndicator.BringToFront()
                ' Forces a paint so the overlay is visible before the synchronous ChargerEleve
                ' call blocks the UI thread.
                mypanelIndicator.Refresh()
                myIndicator.Refresh()
            End With
            ' Column 0 holds IdEleve, as set up in the Load handler.
            Dim id_ As String = ListView1.SelectedItems(0).SubItems(0).Text
            parentForm_.ChargerEleve(id_)
            ' Switches the parent's save button to edit mode for the student just loaded.
            Form1.BtnEnregistrer_ins.Text = "Modifier"
            Form1.BtnEnregistrer_ins.Enabled = True
            ' The dialog closes before the await. The rest of the method still runs on the UI
            ' thread afterwards, because it only touches local variables and Form1 controls.
            Me.Close()
            ' Keeps the overlay visible for 350 ms before it is removed.
            Await Task.Delay(350)
            myIndicator.Stop()
            Form1.PanelchildreenForm.Controls.Remove(mypanelIndicator)
            mypanelIndicator.Dispose()
            Form1.PanelchildreenForm.Refresh()
            cc.Enabled_true(Form1.Panel_identité_E_Ins)
        Catch ex As Exception
            If Form1.PanelchildreenForm.Controls.Contains(mypanelIndicator) Then
                Form1.PanelchildreenForm.Controls.Remove(mypanelIndicator)
            End If
            MessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
        Return
    End Sub

    ''' <summary>
    ''' Uses the same overlay, close and delay sequence as the double-click handler, but loads
    ''' nothing and waits 300 ms.
    ''' </summary>
    Private Async Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Dim mypanelIndicator As New Guna.UI2.WinForms.Guna2Panel
        Dim myIndicator As New Guna.UI2.WinForms.Guna2ProgressIndicator
        Try
            With mypanelIndicator
                .Size = Form1.PanelchildreenForm.ClientSize
                .Dock = DockStyle.Fill
                .BackColor = Color.FromArgb(242, 245, 250)
                With myIndicator
                    .Size = New Size(160, 160)
                    .AutoStart = True
                    .Location = New Point((mypanelIndicator.Width - .Width) \ 2, (mypanelIndicator.Height - .Height) \ 2) ' Centré automatiquement
                End With
                .Controls.Add(myIndicator)
                Form1.PanelchildreenForm.Controls.Add(mypanelIndicator)
                mypanelIndicator.BringToFront()
                mypanelIndicator.Refresh()
            End With
            ' Closing happens while the overlay is showing, so the parent panel is covered until
            ' the delay ends.
            Me.Close()
            Await Task.Delay(300)
            myIndicator.Stop()
            Form1.PanelchildreenForm.Controls.Remove(mypanelIndicator)
            mypanelIndicator.Dispose()
            Form1.PanelchildreenForm.Refresh()
        Catch ex As Exception
            If Form1.PanelchildreenForm.Controls.Contains(mypanelIndicator) Then
                Form1.PanelchildreenForm.Controls.Remove(mypanelIndicator)
            End If
            Me.Close()
        End Try

    End Sub

    Private Async Sub FrmRechercher_Eleve_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+X acts as a keyboard close, reached through KeyPreview.
        If e.Control AndAlso e.KeyCode = Keys.X Then
            ' Marking the key handled keeps the combination from being processed further as an
            ' ordinary keystroke.
            e.Handled = True
            Dim mypanelIndicator As New Guna.UI2.WinForms.Guna2Panel
            Dim myIndicator As New Guna.UI2.WinForms.Guna2ProgressIndicator
            Try
                With mypanelIndicator
                    .Size = Form1.PanelchildreenForm.ClientSize
                    .Dock = DockStyle.Fill
                    .BackColor = Color.FromArgb(242, 245, 250)
                    With myIndicator
                        .Size = New Size(160, 160)
                        .AutoStart = True
                        .Location = New Point((mypanelIndicator.Width - .Width) \ 2, (mypanelIndicator.Height - .Height) \ 2) ' Centré automatiquement
                    End With
                    .Controls.Add(myIndicator)
                    Form1.PanelchildreenForm.Controls.Add(mypanelIndicator)
                    mypanelIndicator.BringToFront()
                    mypanelIndicator.Refresh()
                End With
                Me.Close()
                Await Task.Delay(300)
                myIndicator.Stop()
                Form1.PanelchildreenForm.Controls.Remove(mypanelIndicator)
                mypanelIndicator.Dispose()
                Form1.PanelchildreenForm.Refresh()
            Catch ex As Exception
                If Form1.PanelchildreenForm.Controls.Contains(mypanelIndicator) Then
                    Form1.PanelchildreenForm.Controls.Remove(mypanelIndicator)
                End If
                ' A failure while building the overlay still closes the dialog, so the shortcut
                ' always dismisses it.
                Me.Close()
            End Try
        End If
    End Sub
End Class
