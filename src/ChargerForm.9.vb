' Loads schools, application users, a student's school path and autocomplete lists from SQLite
' into WinForms controls. Each routine calls cc.Connect(), runs one query on the shared
' CommandClass_.con, clears its target control and fills it row by row. A failed query therefore
' leaves the control empty or partly filled and only shows a message box. Grid routines add cells
' by position, so each DataGridView must already hold columns in the Rows.Add order. ListView
' routines buffer rows in a DataTable and hand them to Load_user, which pairs each row with one
' image.
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.IO
Imports Guna.UI2.WinForms

Partial Module ChargerForm
    ''' <summary>
    ''' Lists all schools with is_deleted=0, newest Date_ first; when no such school exists the grid
    ''' is simply left empty.
    ''' </summary>
    Public Sub afficher_Ecole_configure(dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Dim sm = "SELECT * FROM Ecole WHERE is_deleted=0 ORDER BY Date_ DESC"
            Using SM1 As New SQLiteCommand(sm, CommandClass_.con)
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        ' Rows are added by position, so the grid's column order must be id, name,
                        ' manager, contact, city, commune.
                        dt.Rows.Add(DR("IdEcole"), DR("Nom_Ecole"), DR("Gerant"), DR("Contact"), DR("Ville"), DR("Commune"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' The error is reported but not rethrown, so a caller cannot tell a failed load from
            ' an empty result.
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Substring search on the school name: the input is wrapped as %nom%, so "lyc" matches any
    ''' name containing it, and an empty string matches every school with a non-null name. There is
    ''' no ORDER BY, so rows arrive in SQLite's own order.
    ''' </summary>
    Public Sub Rechercher_Ecole_configure(nom As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Dim sm0 As String = "SELECT * FROM Ecole WHERE Nom_ecole LIKE @Nom_ecole   AND is_deleted=0"
            Using SM1 As New SQLiteCommand(sm0, CommandClass_.con)
                SM1.Parameters.Clear()
                ' Any % or _ typed by the user keeps its LIKE meaning as a wildcard, and SQLite's
                ' LIKE ignores case for ASCII letters by default.
                SM1.Parameters.AddWithValue("@Nom_ecole", "%" & nom & "%")
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        dt.Rows.Add(DR("IdEcole"), DR("Nom_Ecole"), DR("Gerant"), DR("Contact"), DR("Ville"), DR("Commune"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Joins each non-deleted user to its school through idecole, so a user whose idecole has no
    ''' Ecole row is not listed. Most recently updated users come first.
    ''' </summary>
    Public Sub afficher_Userconfig(dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Dim sm As String = "SELECT u.idutilisateur, u.prenom, u.Nom, u.profil, u.Date_, e.nom_ecole FROM Utilisateur u, Ecole e WHERE u.idecole=e.idecole AND u.is_deleted=0 ORDER BY u.updated_at DESC"
            Using SM1 As New SQLiteCommand(sm, CommandClass_.con)
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        ' Grid order is id, first name, name, profile, school name, date, which
                        ' differs from the SELECT order; cells are read by column name, so only
                        ' this Rows.Add order has to match the grid.
                        dt.Rows.Add(DR("idutilisateur"), DR("prenom"), DR("Nom"), DR("profil"), DR("nom_ecole"), DR("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same rows and grid layout as afficher_Userconfig, narrowed to users whose Nom or Prenom
    ''' contains Filtre, with one parameter serving both LIKE tests. Without ORDER BY the rows are
    ''' not sorted by update time.
    ''' </summary>
    Public Sub rechecher_Userconfig(Filtre As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Dim sm0 As String = "SELECT  u.idutilisateur, u.prenom, u.Nom, u.profil, u.Date_, e.nom_ecole FROM Utilisateur u, Ecole e WHERE  u.idecole=e.idecole AND (u.Nom LIKE @Filtre OR u.Prenom LIKE @Filtre) AND u.is_deleted=0 "
            Using SM1 As New SQLiteCommand(sm0, CommandClass_.con)
                With SM1.Parameters
                    .AddWithValue("@Filtre", "%" & Filtre & "%")
                End With
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        dt.Rows.Add(DR("idutilisateur"), DR("prenom"), DR("Nom"), DR("profil"), DR("nom_ecole"), DR("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Searches the users of one school by name and fills five cells, without the school name
    ''' column used by the two routines above.
    ''' </summary>
    Public Sub rechercher_User(Idecole As String, Annee_scolaire As String, nom As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Dim sm0 As String = "SELECT * FROM Utilisateur  where IdEcole =@IdEcole AND  is_deleted=0   AND (nom like @nom Or prenom Like @nom) "
            Using SM1 As New SQLiteCommand(sm0, CommandClass_.con)
                With SM1.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", Idecole)
                    .AddWithValue("@nom", "%" & nom & "%")
                End With
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        dt.Rows.Add(DR("idutilisateur"), DR("prenom"), DR("Nom"), DR("profil"), DR("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same name search over the Users table but with no school filter; its key column is idUser
    ''' rather than idutilisateur.
    ''' </summary>
    Public Sub rechercher_User_beltarix(nom As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Dim sm0 As String = "SELECT * FROM Users  where is_deleted=0   AND (nom like @nom Or prenom Like @nom) "
            Using SM1 As New SQLiteCommand(sm0, CommandClass_.con)
                With SM1.Parameters
                    .Clear()
                    .AddWithValue("@nom", "%" & nom & "%")
                End With
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        dt.Rows.Add(DR("idUser"), DR("prenom"), DR("Nom"), DR("profil"), DR("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Loads the users of one school and cycle into a ListView through Load_user, with ImageList4
    ''' and the graduating_student picture for rows whose photo cannot be read.
    ''' </summary>
    Public Sub afficher_User_listview(idEcole As String, Cycle As String, L As ListView)
        Try
            cc.Connect()
            Dim query As String = "SELECT * FROM Utilisateur   WHERE IdEcole = @IdEcole AND Cycle=@Cycle AND is_deleted = 0 "
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", idEcole)
                    .AddWithValue("@Cycle", Cycle)
                End With
                Dim data_table As New DataTable()
                Dim reader As New SQLiteDataAdapter(cmd)
                ' Fill reads every matching row into data_table, and Load_user then works only
                ' from this in-memory copy.
                reader.Fill(data_table)
                Load_user(Form1.ImageList4, L, data_table, My.Resources.graduating_student, "Photo", "Idutilisateur", "Prenom", "Nom")
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur de chargement")
        End Try
    End Sub
    ''' <summary>
    ''' Loads all non-deleted Users, most recently updated first, into the ListView with ImageList5
    ''' and image__2_ as the fallback picture; item ids come from IdUser.
    ''' </summary>
    Public Sub afficher_User_beltarix_listview(L As ListView)
        Try
            cc.Connect()
            Dim query As String = "SELECT * FROM Users   WHERE is_deleted = 0  ORDER BY updated_at DESC"
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                Dim data_table As New DataTable()
                Dim reader As New SQLiteDataAdapter(cmd)
                reader.Fill(data_table)
                Load_user(Form1.ImageList5, L, data_table, My.Resources.image__2_, "Photo", "IdUser", "Prenom", "Nom")
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur de chargement")
        End Try
    End Sub
    ''' <summary>
    ''' Name-filtered form of afficher_User_beltarix_listview, keeping the same order, image list
    ''' and fallback picture.
    ''' </summary>
    Public Sub afficher_User_beltarix_listview_Par_nom(nom As String, L As ListView)
        Try
            cc.Connect()
            Dim query As String = "SELECT * FROM Users   WHERE is_deleted = 0 AND (nom LIKE @nom OR prenom LIKE @nom) ORDER BY updated_at DESC"
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@nom", "%" & nom & "%")
                End With
                Dim data_table As New DataTable()
                Dim reader As New SQLiteDataAdapter(cmd)
                reader.Fill(data_table)
                Load_user(Form1.ImageList5, L, data_table, My.Resources.image__2_, "Photo", "IdUser", "Prenom", "Nom")
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur de chargement")
        End Try
    End Sub
    ''' <summary>
    ''' Adds a name filter (%noms%, tested against Nom or Prenom) to the school and cycle conditions
    ''' of afficher_User_listview; the display path through Load_user is identical.
    ''' </summary>
    Public Sub rechercher_User_listview(idEcole As String, Cycle As String, noms As String, L As ListView)
        Try
            cc.Connect()
            Dim query As String = "SELECT * FROM Utilisateur   WHERE IdEcole = @IdEcole 
                                               AND (Nom LIKE @Nom OR Prenom LIKE @Nom)
                                            AND Cycle=@Cycle AND is_deleted = 0 "
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", idEcole)
                    .AddWithValue("@Cycle", Cycle)
                    .AddWithValue("@Nom", "%" & noms & "%")
                End With
                Dim data_table As New DataTable()
                Dim reader As New SQLiteDataAdapter(cmd)
                reader.Fill(data_table)
                Load_user(Form1.ImageList4, L, data_table, My.Resources.graduating_student, "Photo", "Idutilisateur", "Prenom", "Nom")
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur de chargement")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the ListView and its ImageList from data_table, one item per row. Both collections
    ''' are cleared first, so an empty table (c = -1, the loop never runs) leaves them empty.
    ''' </summary>
    Friend Sub Load_user(ByVal image_list As ImageList, ByVal listview_ As ListView, ByVal data_table As DataTable, ByVal imagzError_ As Image, ByVal column_Pic As String, ByVal column_id As String, ByVal column_name As String, ByVal column_lastname As String)
        Dim img1 As System.Drawing.Image
        Dim image_dim() As Byte
        Dim c, r As Integer
        Dim s As String
        Dim ms As MemoryStream
        Try
            c = data_table.Rows.Count - 1
            image_list.Images.Clear()
            listview_.Items.Clear()
            ' Each pass adds exactly one image, either a decoded photo or imagzError_, so image r
            ' always belongs to row r and the index passed to Items.Add stays aligned. Example:
            ' three rows whose second photo is NULL give images [photo0, fallback, photo2] and
            ' items with image indexes 0, 1, 2.
            For r = 0 To c
                Try
                    ' Load the image from the database.
                    image_dim = data_table.Rows(r).Item(column_Pic)
                    ms = New MemoryStream
                    ms.Write(image_dim, 0, image_dim.Length)
                    img1 = Image.FromStream(ms, True)
                    ' Add the image to the ImageList.
                    image_list.Images.Add(img1)
                Catch ex As Exception
                    image_list.Images.Add(imagzError_)
                End Try
                ' Item text is the id, first name and name joined by single spaces, e.g. "12 A B".
                s = data_table.Rows(r).Item(column_id) & " " & data_table.Rows(r).Item(column_name) & " " & data_table.Rows(r).Item(column_lastname)
                ' The second argument is an index into the ImageList attached to the ListView, so
                ' it points at image_list's pictures only when that list is the one assigned to
                ' listview_.
                listview_.Items.Add(s, r)
                listview_.Refresh()
            Next
        Catch ex As Exception
            ' This outer Catch handles failures outside image decoding, such as a missing id or
            ' name column, and stops filling at that row.
            MsgBox("Erreur : " & ex.Message, vbInformation + vbOKOnly + vbDefaultButton1, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Lists a student's school path: one row per non-deleted Deliberation, paired with the
    ''' Admission of the same promotion and with the promotion and school names.
    ''' </summary>
    Public Sub ParcourEleve(IdEleve As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            ' @IdEleve is bound once and used on both d and a. The comma joins act as inner joins,
            ' so a deliberation with no matching admission, promotion or school is not shown.
            Dim sm0 As String = "SELECT ec.Nom_Ecole,d.Annee_scolaire,p.Denommination, d.decision FROM Deliberation d, Promotion p, Admission a, Ecole ec
                                        WHERE d.IdEleve =@IdEleve 
                                        AND d.IdEleve=a.IdEleve 
                                        AND a.IdEleve=@IdEleve 
                                        AND d.Idpromotion=a.Idpromotion 
                                        AND p.Idpromotion=a.Idpromotion 
                                        AND d.IdEcole=ec.IdEcole 
                                        AND  d.is_deleted=0"
            Using SM1 As New SQLiteCommand(sm0, CommandClass_.con)
                With SM1.Parameters
                    .Clear()
                    .AddWithValue("@IdEleve", IdEleve)
                End With
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        ' Grid order is school year, school name, promotion, decision.
                        dt.Rows.Add(DR("Annee_scolaire"), DR("Nom_Ecole"), DR("Denommination"), DR("decision"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same path as ParcourEleve, but the admission must also be at the deliberation's school
    ''' (d.IdEcole=a.IdEcole), so an admission at another school in the same promotion does not pair
    ''' with the deliberation and add extra rows.
    ''' </summary>
    Public Sub ParcourEleve_Palmares(IdEleve As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Dim sm0 As String = "SELECT ec.Nom_Ecole,d.Annee_scolaire,p.Denommination, d.decision FROM Deliberation d, Promotion p, Admission a, Ecole ec
                                        WHERE d.IdEleve =@IdEleve 
                                        AND d.IdEleve=a.IdEleve 
                                        AND a.IdEleve=@IdEleve 
                                        AND d.Idpromotion=a.Idpromotion 
                                        AND d.IdEcole=ec.IdEcole
                                        AND d.IdEcole=a.IdEcole
                                        AND p.Idpromotion=a.Idpromotion
                                        AND d.Idpromotion=p.Idpromotion
                                        AND  d.is_deleted=0"
            Using SM1 As New SQLiteCommand(sm0, CommandClass_.con)
                With SM1.Parameters
                    .Clear()
                    .AddWithValue("@IdEleve", IdEleve)
                End With
                Using DR As SQLiteDataReader = SM1.ExecuteReader
                    While DR.Read
                        ' The fifth cell always holds the fixed text "Voir les Details".
                        dt.Rows.Add(DR("Annee_scolaire"), DR("Nom_Ecole"), DR("Denommination"), DR("decision"), "Voir les Details")
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Finds a school by name substring; an empty search only clears the grid and skips the query.
    ''' </summary>
    Public Sub Rechercher_Ecole_dans_palmaresmares(ecole As String, dt As DataGridView)
        cc.Connect()
        Try
            If ecole = "" Then
                dt.Rows.Clear()

            Else
                dt.Rows.Clear()
                Dim sm0 = "
            Select  IdEcole, Nom_Ecole, province, ville
                         FROM Ecole
                          Where is_deleted = 0 AND Nom_Ecole LIKE @Ecole
    "
                Using SM1 As New SQLiteCommand(sm0, CommandClass_.con)
                    With SM1.Parameters
                        .Clear()
                        .AddWithValue("@Ecole", "%" & ecole & "%")
                    End With
                    Using DR As SQLiteDataReader = SM1.ExecuteReader
                        ' If rather than While: only the first matching row is added, so a term
                        ' matching three schools still shows one. Without ORDER BY, which one
                        ' comes first is up to SQLite.
                        If DR.Read Then
                            dt.Rows.Add(DR("IdEcole"), DR("Nom_Ecole"), DR("Province"), DR("ville"))
                        End If

                    End Using
                End Using
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Reads every non-deleted school name, returns the names as a list and makes them the text
    ''' box's suggest-and-append autocomplete source.
    ''' </summary>
    Public Function Afficher_les_Ecoles(id As Guna2TextBox) As List(Of String)
        Dim listeEleve As New List(Of String)()

        Dim elevs As New AutoCompleteStringCollection()
        elevs.Clear()
        cc.Connect()
        Dim sqlQuery As String = "
        SELECT Nom_Ecole
        FROM Ecole
        WHERE  is_deleted=0
    "
        Try
            Using SM1 As New SQLiteCommand(sqlQuery, CommandClass_.con)
                Using dr As SQLiteDataReader = SM1.ExecuteReader()
                    While dr.Read()
                        Dim nomComplet As String = dr("Nom_ecole").ToString()
                        listeEleve.Add(nomComplet)
                        elevs.Add(nomComplet)
                        ' These settings are applied inside the loop, so when no school is found
                        ' the text box keeps its previous autocomplete settings; with rows the end
                        ' state is the same as setting them once.
                        id.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                        id.AutoCompleteSource = AutoCompleteSource.CustomSource
                        id.AutoCompleteCustomSource = elevs
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

        ' After an error the list holds only the names read before the failure, possibly none.
        ' Duplicate names are kept in both the list and the collection.
        Return listeEleve
    End Function
    ''' <summary>
    ''' Builds autocomplete names for students admitted to the school, school year and cycle
    ''' currently shown in Form1's lab_IdEcole, Lab_annee and Lab_Cycle labels.
    ''' </summary>
    Public Function Autocomplete_Eleve_Finance(id As Guna2TextBox) As List(Of String)
        Dim listeEleve As New List(Of String)()

        Dim elevs As New AutoCompleteStringCollection()
        elevs.Clear()
        cc.Connect()
        Try
            ' a.is_deleted=e.is_deleted together with a.is_deleted=0 requires both the admission
            ' and the student to be non-deleted.
            Dim sqlQuery As String = "
        SELECT e.nom, e.Postnom, e.prenom
        FROM Eleve e, Admission a
        WHERE e.IdEleve=a.IdEleve AND a.IdEcole=@IdEcole AND a.Annee_scolaire=@An_sc AND a.is_deleted=e.is_deleted  AND a.Cycle=@Cycle AND a.is_deleted=0
    "

            Using SM1 As New SQLiteCommand(sqlQuery, CommandClass_.con)
                With SM1.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                    .AddWithValue("@An_sc", Form1.Lab_annee.Text)
                    .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                End With
                Using dr As SQLiteDataReader = SM1.ExecuteReader()
                    While dr.Read()
                        ' Parts are joined with single spaces, and a NULL postnom becomes "",
                        ' giving two spaces, e.g. "X  Y". This is the same shape that the
                        ' NomComplet expression in TrouveEleve_Dans_Palmares builds.
                        Dim nomComplet As String = dr("Nom").ToString() & " " & dr("postnom").ToString() & " " & dr("prenom").ToString()
                        listeEleve.Add(nomComplet)
                        elevs.Add(nomComplet)
                        id.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                        id.AutoCompleteSource = AutoCompleteSource.CustomSource
                        id.AutoCompleteCustomSource = elevs
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

        Return listeEleve
    End Function
    ''' <summary>
    ''' Offers the sigle of each non-deleted promotion of the school in Form1.lab_IdEcole, both as
    ''' the returned list and as the text box's autocomplete source.
    ''' </summary>
    Public Function Autocomplete_Promotion(id As Guna2TextBox) As List(Of String)
        Dim listeEleve As New List(Of String)()

        Dim elevs As New AutoCompleteStringCollection()
        elevs.Clear()
        cc.Connect()
        Try
            Dim sqlQuery As String = " SELECT sigle
        FROM promotion
        WHERE IdEcole=@IdEcole AND is_deleted=0 "

            Using SM1 As New SQLiteCommand(sqlQuery, CommandClass_.con)
                With SM1.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                    .AddWithValue("@An_sc", Form1.Lab_annee.Text)
                End With
                Using dr As SQLiteDataReader = SM1.ExecuteReader()
                    While dr.Read()
                        Dim nomComplet As String = dr("Sigle").ToString()
                        listeEleve.Add(nomComplet)
                        elevs.Add(nomComplet)
                        id.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                        id.AutoCompleteSource = AutoCompleteSource.CustomSource
                        id.AutoCompleteCustomSource = elevs
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

        Return listeEleve
    End Function
    ' Remplit les champs idEleve, Nom, Postnom et Prenom de l'eleve correspondant au NomComplet
    Public Sub TrouveEleve_Dans_Palmares(nomcomplet As String)
        cc.Connect()
        ' SQLite accepts the alias NomComplet in WHERE, so the match is exact against "nom postnom
        ' prenom", with IFNULL turning a NULL postnom into an empty middle part. A NULL nom or
        ' prenom makes the whole name NULL, so that student never matches.
        Dim sqlQuery As String = "SELECT idEleve, Nom, Postnom, Prenom,nom || ' ' || IFNULL(postnom, '') || ' ' || prenom AS NomComplet FROM eleve 
                                        WHERE NomComplet=@NomComplet
                                                   "

        Using cmd As New SQLiteCommand(sqlQuery, CommandClass_.con)
            cmd.Parameters.AddWithValue("@NomComplet", nomcomplet)

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                ' Only the first match fills the fields; with no match the four text boxes keep
                ' their previous values. No Try surrounds this method, so a database error reaches
                ' the caller.
                If reader.Read() Then
                    Form1.txtidE_p.Text = reader("IdEleve").ToString
                    Form1.txtNomE_p.Text = reader("Nom").ToString
                    Form1.txtPostnomE_P.Text = reader("postnom").ToString
                    Form1.txtPrenomE_P.Text = reader("prenom").ToString
                End If

            End Using
        End Using

    End Sub
End Module
