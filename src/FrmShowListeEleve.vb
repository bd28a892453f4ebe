Imports System.Data.SQLite

''' <summary>
''' Borderless list shown under the admission search box: the pupils of the current school
''' whose name matches the typed text. Picking one raises EleveSelectionne.
''' </summary>
Public Class FrmShowListeEleve
    ''' <summary>
    ''' Carries the Eleve built by FiltrerListe and kept in the chosen item's Tag.
    ''' </summary>
    Public Event EleveSelectionne(eleve As Eleve)

    ''' <summary>
    ''' Empties and refills the list on each call, through the shared connection that Form1.cc opens
    ''' and this method closes at its end.
    ''' </summary>
    Public Sub FiltrerListe(text As String)
        lvEleves.Items.Clear()
        Form1.cc.Connect()
        ' The IFNULLs keep a NULL Postnom or Prenom from making the whole name NULL and dropping
        ' the row. Typing "kas" sends "%kas%", which matches any pupil whose joined name contains
        ' it; empty text sends "%%" and lists every pupil whose Nom is not NULL.
        Using cmd As New SQLiteCommand("SELECT ideleve, Nom, Postnom, Prenom, Sexe, Lieu_nais, Date_nais, Nationalite, Pere, Mere, Email, Contact1, Contact2, Photo, Dossier FROM eleve
            WHERE IdEcole = @IdEcole AND IFNULL(is_deleted, 0) = 0 AND (Nom || ' ' || IFNULL(Postnom, '') || ' ' || IFNULL(Prenom, '')) LIKE @texte
            ORDER BY Nom, Postnom, Prenom", CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
            cmd.Parameters.AddWithValue("@texte", "%" & text.Trim() & "%")
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim el As New Eleve With {
                        .IdEleve = r("ideleve").ToString, .Nom = r("Nom").ToString, .Postnom = r("Postnom").ToString,
                        .Prenom = r("Prenom").ToString, .Sexe = r("Sexe").ToString, .Lieu_nais = r("Lieu_nais").ToString,
                        .Nationalite = r("Nationalite").ToString, .Pere = r("Pere").ToString, .Mere = r("Mere").ToString,
                        .Email = r("Email").ToString, .Contact1 = r("Contact1").ToString, .Contact2 = r("Contact2").ToString}
                    ' An exact dd/MM/yyyy read is tried first, then the current culture's parse.
                    ' When both fail, Date_Nais is left unset.
                    Dim naissance As Date
                    ' The registration saves the date as dd/MM/yyyy, whatever the culture.
                    If Date.TryParseExact(r("Date_nais").ToString, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, naissance) OrElse
                        Date.TryParse(r("Date_nais").ToString, naissance) Then el.Date_Nais = naissance
                    If Not IsDBNull(r("Photo")) Then el.photo = CType(r("Photo"), Byte())
                    If Not IsDBNull(r("Dossier")) Then el.Dossier = CType(r("Dossier"), Byte())
                    ' The first column shows the id and the second shows the full name.
                    Dim item As New ListViewItem(el.IdEleve)
                    item.SubItems.Add($"{el.Nom} {el.Postnom} {el.Prenom}")
                    item.Tag = el
                    lvEleves.Items.Add(item)
                End While
            End Using
        End Using
        CommandClass_.con.Close()
    End Sub

    ''' <summary>
    ''' Also handles Click, so a single click picks the pupil. The Count check leaves out any event
    ''' that arrives with no item selected.
    ''' </summary>
    Private Sub lvEleves_ItemActivate(sender As Object, e As EventArgs) Handles lvEleves.ItemActivate, lvEleves.Click
        If lvEleves.SelectedItems.Count = 0 Then Exit Sub
        RaiseEvent EleveSelectionne(CType(lvEleves.SelectedItems(0).Tag, Eleve))
    End Sub
End Class
