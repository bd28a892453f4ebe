' Lets the user pick a parent from the SQLite parent table and hands the chosen id back through
' SelectedParentID. On load, the parent grid is filtered by the student's name and postnom taken
' from Form1, and typing in txtRecherche re-runs the search with the typed text. A single click on
' a parent lists that parent's children and their class in dgvEnfants. A double click on either
' grid stores the parent id, sets DialogResult to OK and closes the form. Every query runs on the
' shared CommandClass_.con after ChargerForm.cc.Connect().
Imports System.Data.SQLite

Public Class FrmRechercheParent
    ''' <summary>
    ''' Stays empty unless a row was double-clicked, so callers should read it only after an OK
    ''' result.
    ''' </summary>
    Public SelectedParentID As String = ""
    Private Sub FrmRechercheParent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reads the student's name fields straight from Form1, so the form expects those text
        ' boxes to be filled before it opens.
        Dim NomEleve As String = Form1.txtnom_E_Ins.Text
        Dim postnomElve As String = Form1.txtpostnom_E_Ins.Text
        ChargerParentsParDefaut(NomEleve, postnomElve)
    End Sub
    ''' <summary>
    ''' Used for the initial load. When both terms are empty, no filter is appended and every parent
    ''' with is_deleted = 0 is listed.
    ''' </summary>
    Sub ChargerParentsParDefaut(Optional nom As String = "", Optional postnom As String = "")
        Try
            ' Chargement avec filtre
            ChargerForm.cc.Connect()
            Dim query As String = "SELECT idparent, pere, mere, contact, adresse FROM parent WHERE is_deleted = 0"

            ' Ajout conditionnel du filtre
            If Not String.IsNullOrEmpty(nom) Or Not String.IsNullOrEmpty(postnom) Then
                ' Each term is compared with both pere and mere, and UPPER on both sides makes the
                ' match ignore case.
                query &= " AND (UPPER(pere) LIKE UPPER(@nom) OR UPPER(mere) LIKE UPPER(@nom) " &
                     " OR UPPER(pere) LIKE UPPER(@pnom) OR UPPER(mere) LIKE UPPER(@pnom))"
            End If

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                ' An empty term is bound to DBNull. LIKE against NULL is never true, so that half
                ' of the OR drops out and only the other term filters. Example: nom "abc" and
                ' postnom "" give @nom = "%abc%" and @pnom = NULL, so a parent is kept when pere
                ' or mere contains ABC.
                cmd.Parameters.AddWithValue("@nom", If(String.IsNullOrEmpty(nom), CObj(DBNull.Value), CObj("%" & nom.Trim() & "%")))
                cmd.Parameters.AddWithValue("@pnom", If(String.IsNullOrEmpty(postnom), CObj(DBNull.Value), CObj("%" & postnom.Trim() & "%")))

                Dim dt As New DataTable()
                Dim adapter As New SQLiteDataAdapter(cmd)
                adapter.Fill(dt)

                ' The column lookups below rely on the exact column names in the SELECT; renaming
                ' one there breaks the header setup.
                dgvParents.DataSource = dt
                'Masquer les ID et renommer les entêtes pour un affichage clair
                If dgvParents.ColumnCount > 0 Then
                    ' Masquer la colonne ID si elle existe
                    If dgvParents.Columns.Contains("idparent") Then
                        dgvParents.Columns("idparent").Visible = False
                    End If

                    ' Renommer les colonnes pour l'affichage
                    dgvParents.Columns("pere").HeaderText = "NOM DU PERE"
                    dgvParents.Columns("mere").HeaderText = "NOM DE LA MERE"
                    dgvParents.Columns("contact").HeaderText = "TELEPHONE / CONTACT"
                    dgvParents.Columns("adresse").HeaderText = "ADRESSE PHYSIQUE"

                    ' Ajuster la largeur des colonnes
                    dgvParents.Columns("pere").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    dgvParents.Columns("mere").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    dgvParents.Columns("contact").Width = 150
                    dgvParents.Columns("adresse").Width = 200

                    ' Mise en forme
                    dgvParents.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(245, 245, 245)
                    dgvParents.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    ' Hides the grid's blank new-row placeholder, so no row without an idparent
                    ' can be clicked.
                    dgvParents.AllowUserToAddRows = False
                End If
            End Using

        Catch ex As Exception
            MsgBox("Erreur lors de la recherche des parents : " & ex.Message, MsgBoxStyle.Critical)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the default loader, both terms are always wrapped in % and never bound to DBNull.
    ''' When both are empty, the filter is not appended, so the parameters go unused and all
    ''' non-deleted parents are listed.
    ''' </summary>
    Sub ChargerParentsPar_nom(Optional nom As String = "", Optional postnom As String = "")
        Try
            ' Chargement avec filtre
            ChargerForm.cc.Connect()
            Dim query As String = "SELECT idparent, pere, mere, contact, adresse FROM parent WHERE is_deleted = 0"

            ' Ajout conditionnel du filtre
            If Not String.IsNullOrEmpty(nom) Or Not String.IsNullOrEmpty(postnom) Then
                query &= " AND (UPPER(pere) LIKE UPPER(@nom) OR UPPER(mere) LIKE UPPER(@nom) " &
                     " OR UPPER(pere) LIKE UPPER(@pnom) OR UPPER(mere) LIKE UPPER(@pnom))"
            End If

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.AddWithValue("@nom", "%" & nom.Trim() & "%")
                cmd.Parameters.AddWithValue("@pnom", "%" & postnom.Trim() & "%")

                Dim dt As New DataTable()
                Dim adapter As New SQLiteDataAdapter(cmd)
                adapter.Fill(dt)

                dgvParents.DataSource = dt
                'Masquer les ID et renommer les entêtes pour un affichage clair
                If dgvParents.ColumnCount > 0 Then
                    ' Masquer la colonne ID si elle existe
                    If dgvParents.Columns.Contains("idparent") Then
                        dgvParents.Columns("idparent").Visible = False
                    End If

                    ' Renommer les colonnes pour l'affichage
                    dgvParents.Columns("pere").HeaderText = "NOM DU PERE"
                    dgvParents.Columns("mere").HeaderText = "NOM DE LA MERE"
                    dgvParents.Columns("contact").HeaderText = "TELEPHONE / CONTACT"
                    dgvParents.Columns("adresse").HeaderText = "ADRESSE PHYSIQUE"

                    ' Ajuster la largeur des colonnes
                    dgvParents.Columns("pere").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    dgvParents.Columns("mere").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    dgvParents.Columns("contact").Width = 150
                    dgvParents.Columns("adresse").Width = 200

                    ' Mise en forme
                    dgvParents.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(245, 245, 245)
                    dgvParents.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    dgvParents.AllowUserToAddRows = False
                End If
            End Using

        Catch ex As Exception
            MsgBox("Erreur lors de la recherche des parents : " & ex.Message, MsgBoxStyle.Critical)
        Finally
        End Try
    End Sub
    Private Sub txtRecherche_TextChanged(sender As Object, e As EventArgs) Handles txtRecherche.TextChanged
        ' The same text is passed as both terms, so a parent matches when pere or mere contains
        ' the typed text. The search runs on every keystroke, and an empty box lists every parent.
        Dim NomEleve As String = txtRecherche.Text
        Dim postnomElve As String = txtRecherche.Text
        ChargerParentsPar_nom(NomEleve, postnomElve)
    End Sub

    Private Sub dgvParents_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvParents.CellDoubleClick, dgvEnfants.CellDoubleClick
        ' A RowIndex of -1 is the header row, so clicks on headers are ignored.
        If e.RowIndex >= 0 Then
            ' SelectedParentID is set before DialogResult, so it is already filled when a modal
            ' ShowDialog returns OK. A child's row stands for the parent whose children are shown.
            SelectedParentID = If(sender Is dgvParents, dgvParents.Rows(e.RowIndex), dgvParents.CurrentRow).Cells("idparent").Value.ToString()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub dgvParents_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvParents.CellClick
        If e.RowIndex >= 0 Then
            Try
                ' The id comes from the hidden idparent column, which is still readable although
                ' it is not visible.
                Dim idParentChoisi As String = dgvParents.Rows(e.RowIndex).Cells("idparent").Value.ToString

                ChargerForm.cc.Connect()
                ' One row is returned per non-deleted admission. A child with several admissions
                ' appears several times, and a child with no admission does not appear.
                Dim queryEnfants As String =
                "SELECT e.Nom, e.Postnom, p.Sigle FROM Eleve e INNER JOIN Admission a ON a.IdEleve = e.IdEleve INNER JOIN Promotion p ON p.IdPromotion = a.IdPromotion WHERE e.idparent = @idp And a.is_deleted = 0"

                Using cmd As New SQLiteCommand(queryEnfants, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@idp", idParentChoisi)

                    Dim dtEnfants As New DataTable()
                    Using adapter As New SQLiteDataAdapter(cmd)
                        adapter.Fill(dtEnfants)
                    End Using

                    dgvEnfants.DataSource = dtEnfants

                    ' Formater l'affichage des enfants
                    If dgvEnfants.ColumnCount > 0 Then
                        ' Each column is checked before use, so a change in the SELECT's columns
                        ' skips that formatting instead of failing.
                        If dgvEnfants.Columns("Nom") IsNot Nothing Then dgvEnfants.Columns("Nom").Width = 100
                        If dgvEnfants.Columns("Postnom") IsNot Nothing Then dgvEnfants.Columns("Postnom").Width = 100
                        If dgvEnfants.Columns("Sigle") IsNot Nothing Then dgvEnfants.Columns("Sigle").HeaderText = "Classe"
                    End If
                End Using

            Catch ex As Exception
                MsgBox("Erreur lors de l'affichage de la filiation : " & ex.Message, MsgBoxStyle.Critical)
            Finally
                ' The shared connection is closed after each child lookup, and the next query
                ' reopens it through ChargerForm.cc.Connect().
                If CommandClass_.con.State = ConnectionState.Open Then
                    CommandClass_.con.Close()
                End If
            End Try
        End If
    End Sub

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        ' Closing here does not set DialogResult to OK. A caller that used ShowDialog gets Cancel,
        ' and SelectedParentID keeps its previous value.
        Me.Close()
    End Sub
End Class
