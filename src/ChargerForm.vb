' Loads school data from SQLite into the application's WinForms and Guna2 controls: students,
' payments, promotions, courses, fees and grades. The database routines call cc.Connect
' (chercherIdpromotion only when con is closed), build a parameterized SQLiteCommand on the shared
' connection con, and read rows straight into a grid, combo box, list box, text box or return
' value. Several queries take the current cycle and school from labels on Form1, so those labels
' must be filled before these routines run. chercherIdpromotion closes con when it finishes, and
' the other routines connect again on entry. The lister, lookup and Select routines report errors
' in a message box, while chargerCours_param, chargerCours_a_Coter, both charger_Option_Section
' routines, charger_classe_dans_listbox and chargerCotes_ let errors reach the caller;
' RemoveDiacritics and SafeToDouble are standalone text and number helpers.
Imports System.Data.SQLite
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports RENNEREX.ChargerForm
Imports RENNEREX.CommandClass_
Imports Guna.UI2.WinForms

Partial Module ChargerForm
    ''' <summary>
    ''' Shared CommandClass_ instance whose Connect method every database routine here calls before
    ''' running a command on con, so changing it affects how all of them reach the database.
    ''' </summary>
    Public cc As New CommandClass_


    ''' <summary>
    ''' Returns True only when a request to the address in My.Settings.UrlInternet gets a response;
    ''' any exception from GetResponse, such as a timeout or an HTTP error status, leaves result at
    ''' its default False. The Uri and the request are built before the Try, so a malformed setting
    ''' throws to the caller instead of returning False.
    ''' </summary>
    Function CheckInternet_() As Boolean

        Dim result As Boolean

        Dim URL As New Uri(My.Settings.UrlInternet)

        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(URL)

        Try

            Dim response As System.Net.WebResponse = request.GetResponse()

            ' Only reachability matters, so the response is closed at once and its body is never
            ' read.
            response.Close()

            response = Nothing

            result = True

        Catch exc As Exception

            request = Nothing

        End Try

        Return result

    End Function

    ''' <summary>
    ''' Calls cc.Connect only after CheckInternet_ succeeds; otherwise the user gets a message and
    ''' no connection attempt is made.
    ''' </summary>
    Public Sub check_()
        If CheckInternet_() = True Then
            cc.Connect()
        Else
            MsgBox("Veuillesz verifier votre connexion internet", vbOKOnly, "Saving")
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Fills grid dt with one row per admitted, non-deleted student of the given school, promotion
    ''' and school year, using two cells: the id and a display name. Rows are added by position, so
    ''' dt needs at least two columns in that order.
    ''' </summary>
    Public Sub lister_Eleves_A_coter(dt As Guna2DataGridView, ByVal ecole As String, ByVal promotion As String,
                                   ByVal annee_scolaire As String)

        Try
            cc.Connect()
            dt.Rows.Clear()
            Dim sqlCmd As New SQLiteCommand
            Dim sdr As SQLiteDataReader
            ' Although admission is LEFT JOINed, the WHERE clause tests a's columns, so students
            ' with no matching admission row drop out, and a student with two matching admission
            ' rows appears twice.
            Dim sql As String = "
        SELECT e.*
        FROM Eleve e
            LEFT JOIN admission a ON e.IdEleve = a.IdEleve
            WHERE a.annee_scolaire = @An_sc AND a.IdEcole=@IdEcole AND a.IdPromotion=@Idpromotion AND e.is_deleted = 0 AND a.is_deleted=0
        "

            sqlCmd.CommandText = sql
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            sqlCmd.Parameters.AddWithValue("@IdEcole", ecole)
            sqlCmd.Parameters.AddWithValue("@Idpromotion", promotion)
            sqlCmd.Connection = con
            Using sqlCmd
                sdr = sqlCmd.ExecuteReader
                Using sdr
                    While sdr.Read()

                        ' The name parts are joined with four and then three spaces, so "Mbala",
                        ' "Tshi", "Paul" shows as "Mbala    Tshi   Paul".
                        dt.Rows.Add(sdr("IdEleve"), sdr("Nom") & "    " & sdr("Postnom") & "   " & sdr("prenom"))

                    End While
                    sdr.Close()
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Works like lister_Eleves_A_coter but returns contact columns and the promotion's Sigle, and
    ''' also filters on the cycle in Form1.Lab_Cycle. The grid receives six cells in the order id,
    ''' full name, Sigle, Contact1, Contact2, Email.
    ''' </summary>
    Public Sub lister_Eleves_dans_promotion_pourCommunication(dt As Guna2DataGridView, ByVal ecole As String, ByVal promotion As String,
                                   ByVal annee_scolaire As String)

        Try
            cc.Connect()
            dt.Rows.Clear()
            Dim sqlCmd As New SQLiteCommand
            Dim sdr As SQLiteDataReader
            ' NomComplet wraps only postnom in IFNULL. A missing postnom leaves two spaces ("Mbala
            ' Paul"), while a NULL nom or prenom makes the whole SQLite concatenation NULL.
            Dim sql As String = "
        SELECT e.IdEleve, e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet, e.Contact1, e.Contact2, e.Email, p.Sigle
        FROM Eleve e
            LEFT JOIN admission a ON e.IdEleve = a.IdEleve
            LEFT JOIN promotion p ON a.Idpromotion = p.Idpromotion
            WHERE a.annee_scolaire = @An_sc AND a.IdEcole=@IdEcole  AND a.cycle=@cycle AND p.IdPromotion=@Idpromotion AND e.is_deleted = 0 AND a.is_deleted = 0
        "

            sqlCmd.CommandText = sql
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            sqlCmd.Parameters.AddWithValue("@IdEcole", ecole)
            sqlCmd.Parameters.AddWithValue("@Idpromotion", promotion)
            ' The cycle is read from the label at call time, so a stale or empty label silently
            ' changes which students are returned.
            sqlCmd.Parameters.AddWithValue("@cycle", Form1.Lab_Cycle.Text)
            sqlCmd.Connection = con
            Using sqlCmd
                sdr = sqlCmd.ExecuteReader
                Using sdr
                    While sdr.Read()

                        ' Ajoutez une ligne avec les données requises
                        dt.Rows.Add(
                            sdr("IdEleve"),
                            sdr("NomComplet"),
                            sdr("Sigle"),
                            sdr("Contact1"),
                            sdr("Contact2"),
                            sdr("Email")
                        )

                    End While
                    sdr.Close()
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same six-cell layout but picks students by exact NomComplet, which SQLite lets the
    ''' WHERE clause reference by its result alias. The argument must match the concatenation
    ''' character for character, including the double space when postnom is NULL.
    ''' </summary>
    Public Sub lister_Eleves_pourCommunication(dt As Guna2DataGridView, ByVal ecole As String, ByVal NomComplet As String,
                                   ByVal annee_scolaire As String)

        Try
            cc.Connect()
            dt.Rows.Clear()
            Dim sqlCmd As New SQLiteCommand
            Dim sdr As SQLiteDataReader
            Dim sql As String = "
        SELECT e.IdEleve, e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet, e.Contact1, e.Contact2, e.Email, p.Sigle
        FROM Eleve e
            LEFT JOIN admission a ON e.IdEleve = a.IdEleve
            LEFT JOIN promotion p ON a.Idpromotion = p.Idpromotion
            WHERE a.annee_scolaire = @An_sc AND a.IdEcole=@IdEcole  AND a.cycle=@cycle AND NomComplet=@NomComplet AND e.is_deleted = 0 AND a.is_deleted = 0
        "

            sqlCmd.CommandText = sql
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            sqlCmd.Parameters.AddWithValue("@IdEcole", ecole)
            sqlCmd.Parameters.AddWithValue("@NomComplet", NomComplet)
            sqlCmd.Parameters.AddWithValue("@cycle", Form1.Lab_Cycle.Text)
            sqlCmd.Connection = con
            Using sqlCmd
                sdr = sqlCmd.ExecuteReader
                Using sdr
                    While sdr.Read()

                        ' Ajoutez une ligne avec les données requises
                        dt.Rows.Add(
                            sdr("IdEleve"),
                            sdr("NomComplet"),
                            sdr("Sigle"),
                            sdr("Contact1"),
                            sdr("Contact2"),
                            sdr("Email")
                        )

                    End While
                    sdr.Close()
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Lists every student of the school, year and Form1 cycle with no promotion filter, using the
    ''' same six cells; Sigle comes from each student's own admission row.
    ''' </summary>
    Public Sub lister_Tous_les_Eleves_pourCommunication(dt As Guna2DataGridView, ByVal ecole As String, ByVal annee_scolaire As String)

        Try
            cc.Connect()
            dt.Rows.Clear()
            Dim sqlCmd As New SQLiteCommand
            Dim sdr As SQLiteDataReader
            Dim sql As String = "
        SELECT e.IdEleve, e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet, e.Contact1, e.Contact2, e.Email, p.Sigle
        FROM Eleve e
            LEFT JOIN admission a ON e.IdEleve = a.IdEleve
            LEFT JOIN promotion p ON a.Idpromotion = p.Idpromotion
            WHERE a.annee_scolaire = @An_sc AND a.IdEcole=@IdEcole  AND a.cycle=@cycle  AND e.is_deleted = 0 AND a.is_deleted = 0
        "

            sqlCmd.CommandText = sql
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            sqlCmd.Parameters.AddWithValue("@IdEcole", ecole)
            sqlCmd.Parameters.AddWithValue("@cycle", Form1.Lab_Cycle.Text)
            sqlCmd.Connection = con
            Using sqlCmd
                sdr = sqlCmd.ExecuteReader
                Using sdr
                    While sdr.Read()

                        ' Ajoutez une ligne avec les données requises
                        dt.Rows.Add(
                            sdr("IdEleve"),
                            sdr("NomComplet"),
                            sdr("Sigle"),
                            sdr("Contact1"),
                            sdr("Contact2"),
                            sdr("Email")
                        )

                    End While
                    sdr.Close()
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Fills dt with one row per payment rather than per student. The cells are Idpaiement,
    ''' IdEleve, full name, Description, montant and Date_, in that order.
    ''' </summary>
    Public Sub lister_Eleves_dans_paiement(dt As Guna2DataGridView, ByVal ecole As String,
                                   ByVal annee_scolaire As String, ByVal NomComplet As String)

        Try
            If NomComplet = "" Then

                dt.Rows.Clear()
            End If

            cc.Connect()
            dt.Rows.Clear()
            Dim sqlCmd As New SQLiteCommand
            Dim sdr As SQLiteDataReader
            ' p.annee_scolaire = a.annee_scolaire pairs each payment only with the admission of
            ' the same year. Because WHERE tests p's columns, students without payments are
            ' excluded despite the LEFT JOIN.
            Dim sql As String = "
        SELECT e.IdEleve, e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet, p.Idpaiement, p.Description, p.montant, p.Date_
        FROM Eleve e
            LEFT JOIN admission a ON e.IdEleve = a.IdEleve
            LEFT JOIN paiement p ON a.IdEleve = p.IdEleve
            WHERE  p.annee_scolaire= a.annee_scolaire AND p.annee_scolaire = @An_sc AND p.IdEcole=@IdEcole  AND e.is_deleted = 0 AND NomComplet  LIKE @NomComplet
        "

            sqlCmd.CommandText = sql
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddWithValue("@An_sc", annee_scolaire)
            sqlCmd.Parameters.AddWithValue("@IdEcole", ecole)
            ' The surrounding % signs make a substring match: "bal" finds "Mbala  Paul". An empty
            ' NomComplet gives "%%", which matches every non-NULL name, so all payments of the
            ' year are listed.
            sqlCmd.Parameters.AddWithValue("@NomComplet", "%" & NomComplet & "%")
            sqlCmd.Connection = con
            Using sqlCmd
                sdr = sqlCmd.ExecuteReader
                Using sdr
                    While sdr.Read()

                        dt.Rows.Add(sdr("Idpaiement"), sdr("IdEleve"), sdr("NomComplet"), sdr("Description"), sdr("Montant"), sdr("Date_"))

                    End While
                    sdr.Close()
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' The join with Cotation gives one row per grade row, so the same name can be added several
    ''' times.
    ''' </summary>
    Public Sub autocompleteNom_eleve_delibe(ByVal an_sc As String, ByVal ecole As String, ByVal Idpromotion As String, ByVal t As Guna2TextBox)
        Try
            cc.Connect()


            ' Suggestions go into a fresh collection that is assigned to t only after every row is
            ' read. An error while reading therefore skips the assignment and leaves t's previous
            ' autocomplete source in place.
            Dim suggestions As New AutoCompleteStringCollection()
            Dim sql = "SELECT e.nom, e.postnom, e.prenom 
                                    FROM Eleve e, Admission a, Cotation c
                                     WHERE e.IdEleve=a.IdEleve AND a.IdEleve=c.IdEleve AND c.Annee_scolaire=@An_sc  AND c.IdEcole=@IdEcole AND a.Idpromotion=@Idpromotion   AND a.is_deleted=0
                                    "
            Using command As New SQLiteCommand(sql, con)
                With command.Parameters
                    .AddWithValue("@An_sc", an_sc)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@Idpromotion", Idpromotion)
                End With
                Using reader As SQLiteDataReader = command.ExecuteReader()

                    ' Add data to the AutoCompleteStringCollection
                    While reader.Read()
                        ' The name is built with single spaces, "nom postnom prenom", which
                        ' differs from the four- and three-space grid text in
                        ' lister_Eleves_A_coter.
                        suggestions.Add(CStr(reader("nom") & " " & reader("Postnom") & " " & reader("prenom")))


                    End While
                End Using
            End Using

            ' Configure the AutoComplete properties of the TextBox
            t.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            t.AutoCompleteSource = AutoCompleteSource.CustomSource
            t.AutoCompleteCustomSource = suggestions
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Returns the Idpromotion of the first non-deleted promotion with this Sigle in the school. It
    ''' returns String.Empty when nothing matches, or when the query fails after the error has been
    ''' shown.
    ''' </summary>
    Public Function chercherIdpromotion(ByVal promotion As String, ByVal ecole As String) As String
        Dim idPromotion As String = String.Empty

        Try

            Try
                ' Connects only when con is closed, whereas the other routines call cc.Connect
                ' unconditionally.
                If con.State = ConnectionState.Closed Then
                    cc.Connect()
                End If

                Dim sql As String = "SELECT Idpromotion FROM promotion WHERE Sigle = @promotion AND IdEcole = @IdEcole AND is_deleted = 0 LIMIT 1"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@promotion", promotion)
                    cmd.Parameters.AddWithValue("@IdEcole", ecole)

                    ' Utiliser ExecuteScalar pour obtenir une seule valeur
                    Dim result As Object = cmd.ExecuteScalar()

                    ' ExecuteScalar gives Nothing when no row is returned and DBNull when the
                    ' column is NULL, and both leave the empty-string result.
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        idPromotion = result.ToString()
                    End If
                End Using

            Catch ex As Exception
                MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
            End Try

        Finally
            ' The outer Finally closes con whatever happened, so any code that runs afterwards
            ' must connect again.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

        Return idPromotion
    End Function


    ''' <summary>
    ''' Looks up the IdFrais for a fee name in the school, year and Form1 cycle. It returns Nothing
    ''' when no row matches or the query fails, and when several rows match the loop keeps the last
    ''' row's id.
    ''' </summary>
    Public Function chercherIdFrais(ByVal Denom As String, ByVal ecole As String, ByVal annee_scolaire As String) As String
        Dim idfrais As String
        Try

            cc.Connect()
            Dim sql As String = "
        SELECT IdFrais
        FROM Frais
        WHERE Denom=@Denom AND IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Cycle=@Cycle AND is_deleted=0
        "
            Using cmdd As New SQLiteCommand(sql, con)
                With cmdd.Parameters()
                    .AddWithValue("@Denom", Denom)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@An_sc", annee_scolaire)
                    .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                End With
                Using reader As SQLiteDataReader = cmdd.ExecuteReader()
                    While reader.Read()
                        idfrais = CStr(reader("IdFrais").ToString)

                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
        Return idfrais
    End Function

    ''' <summary>
    ''' Reloads combo c with the Sigle of every non-deleted promotion of the school and Form1 cycle,
    ''' and returns the same names as a list in read order.
    ''' </summary>
    Public Function chargerpromotion(ByVal ecole As String, c As Guna2ComboBox) As List(Of String)
        Dim elevesList As New List(Of String)()
        If IsDBNull(ecole) Then
            c.Items.Clear()
        End If
        cc.Connect()

        Dim sql As String = "
        SELECT sigle
        FROM promotion
        WHERE IdEcole=@IdEcole AND Cycle=@Cycle AND is_deleted=0
    "
        c.Items.Clear()

        ' Errors inside this block are shown to the user. The combo then keeps whatever rows were read
        ' before the failure, and the returned list matches it. A failure in cc.Connect above is
        ' outside the Try and reaches the caller.
        Try
            Using cmd As New SQLiteCommand(sql, con)
                cmd.Parameters.AddWithValue("@IdEcole", ecole)
                cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()

                        Dim nom As String = reader("Sigle").ToString()
                        elevesList.Add(nom)
                        c.Items.Add(nom)
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try

        Return elevesList
    End Function

    ''' <summary>
    ''' Reloads ListBox c with the course names of one promotion in a school and returns them as a
    ''' list. There is no Try, so a database error reaches the caller after c has already been
    ''' cleared.
    ''' </summary>
    Public Function chargerCours_param(ByVal ecole As String, ByVal promotion As String,
                                       c As ListBox) As List(Of String)
        Dim elevesList As New List(Of String)()

        cc.Connect()

        Dim sql As String = "
        SELECT cours
        FROM Cours
        WHERE IdEcole=@IdEcole AND Idpromotion=@Idpromotion AND is_deleted=0
    "
        c.Items.Clear()
        Using cmd As New SQLiteCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()

                    Dim nom As String = reader("cours").ToString()
                    elevesList.Add(nom)
                    c.Items.Add(nom)
                End While
            End Using
        End Using

        Return elevesList
    End Function
    ''' <summary>
    ''' Uses the same query and fill logic as chargerCours_param, but targets a Guna2ComboBox.
    ''' </summary>
    Public Function chargerCours_a_Coter(ByVal ecole As String, ByVal promotion As String,
                                       c As Guna2ComboBox) As List(Of String)
        Dim elevesList As New List(Of String)()

        cc.Connect()

        Dim sql As String = "
        SELECT cours
        FROM Cours
        WHERE IdEcole=@IdEcole AND Idpromotion=@Idpromotion AND is_deleted=0
    "
        c.Items.Clear()
        Using cmd As New SQLiteCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()

                    Dim nom As String = reader("cours").ToString()
                    elevesList.Add(nom)
                    c.Items.Add(nom)
                End While
            End Using
        End Using

        Return elevesList
    End Function

    '-------------CHARGER--------------
    Public Function charger_Option_Section(ByVal Table As String, ByVal Denom As String, c As ListBox) As List(Of String)
        Dim elevesList As New List(Of String)()

        cc.Connect()

        ' Table and Denom are spliced into the SQL text because parameters can carry only values,
        ' not identifiers. The table must have an is_deleted column, and Denom is both the
        ' selected column and the one read back, so every non-deleted row's value goes into c and
        ' the list.
        Dim sql As String = $"SELECT  {Denom}    
        FROM {Table}
        WHERE  is_deleted=0
    "
        c.Items.Clear()
        Using cmd As New SQLiteCommand(sql, con)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()

                    Dim nom As String = reader($"{Denom}").ToString()
                    elevesList.Add(nom)
                    c.Items.Add(nom)
                End While
            End Using
        End Using

        Return elevesList
    End Function
    ''' <summary>
    ''' Works like charger_Option_Section but restricts rows to the school and cycle shown in
    ''' Form1.lab_IdEcole and Form1.Lab_Cycle rather than to arguments, so Table must also have
    ''' IdEcole and Cycle columns.
    ''' </summary>
    Public Function charger_classe_dans_listbox(ByVal Table As String, ByVal Denom As String, c As ListBox) As List(Of String)
        Dim elevesList As New List(Of String)()

        cc.Connect()

        Dim sql As String = $"SELECT  {Denom}    
        FROM {Table}
        WHERE IdEcole=@IdEcole AND Cycle=@Cycle AND is_deleted=0
    "
        c.Items.Clear()
        Using cmd As New SQLiteCommand(sql, con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)

            End With
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()

                    Dim nom As String = reader($"{Denom}").ToString()
                    elevesList.Add(nom)
                    c.Items.Add(nom)
                End While
            End Using
        End Using

        Return elevesList
    End Function

    ''' <summary>
    ''' Finds the row of Table whose colname equals param and writes its Id column into label txt1
    ''' and its Denom column into txt2. Only the first row read is used, and the three identifiers
    ''' are spliced into the SQL text.
    ''' </summary>
    Public Sub Select_in_listbox(ByVal Table As String, ByVal Id As String, ByVal Denom As String,
                                 ByVal colname As String, ByVal param As String,
                                 txt1 As Label, txt2 As Guna2TextBox)
        Try
            cc.Connect()
            ' Both fields are cleared before the query, so no match leaves them empty. If
            ' cc.Connect throws, the clear is skipped and the old values stay.
            txt1.Text = ""
            txt2.Text = ""


            Dim sell = $"SELECT {Id}, {Denom} 
                               FROM {Table}
                               WHERE {colname} = @param AND is_deleted = 0"


            Using sqlCmd As New SQLiteCommand(sell, con)
                sqlCmd.Parameters.AddWithValue("@param", param)


                Using rd As SQLiteDataReader = sqlCmd.ExecuteReader()
                    If rd.Read() Then

                        txt1.Text = rd(Id).ToString()
                        txt2.Text = rd(Denom).ToString()

                    End If

                End Using

            End Using

        Catch ex As Exception
            MsgBox("Erreur dans Select_in_listbox : " & ex.Message, MsgBoxStyle.Critical, "Erreur SQL")
        End Try
    End Sub
    ''' <summary>
    ''' Fills five controls from the first matching promotion, in the order IdPromotion,
    ''' Denommination, Sigle, Section, Option_. The parameters are typed as Control, so any control
    ''' with a Text property can be passed.
    ''' </summary>
    Public Sub Select_in_listbox_classe(ByVal IdEcole As String, ByVal Sigle As String, ByVal Cycle As String,
                                 txt1 As Control, txt2 As Control,
                                 txt3 As Control, txt4 As Control, txt5 As Control)
        Try
            cc.Connect()
            txt1.Text = ""
            txt2.Text = ""
            txt3.Text = ""
            txt4.Text = ""
            txt5.Text = ""


            Dim sell = $"SELECT *
                               FROM Promotion
                               WHERE  Sigle=@Sigle  AND IdEcole=@IdEcole AND Cycle=@Cycle  AND is_deleted = 0"


            Using sqlCmd As New SQLiteCommand(sell, con)
                With sqlCmd.Parameters
                    .AddWithValue("@Sigle", Sigle)
                    .AddWithValue("@IdEcole", IdEcole)
                    .AddWithValue("@Cycle", Cycle)
                End With
                Using rd As SQLiteDataReader = sqlCmd.ExecuteReader()
                    If rd.Read() Then

                        txt1.Text = rd($"IdPromotion").ToString()
                        txt2.Text = rd($"Denommination").ToString()
                        txt3.Text = rd($"Sigle").ToString()
                        txt4.Text = rd($"Section").ToString()
                        txt5.Text = rd($"Option_").ToString()

                    End If

                End Using

            End Using

        Catch ex As Exception
            MsgBox("Erreur dans Select_in_listbox : " & ex.Message, MsgBoxStyle.Critical, "Erreur SQL")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same unfiltered identifier-spliced query as charger_Option_Section, but fills a
    ''' Guna2ComboBox.
    ''' </summary>
    Public Function charger_Option_Section_param(ByVal Table As String, ByVal Denom As String,
                                                 c As Guna2ComboBox) As List(Of String)
        Dim elevesList As New List(Of String)()

        cc.Connect()

        Dim sql As String = $"SELECT  {Denom}    
        FROM {Table}
        WHERE  is_deleted=0
    "
        c.Items.Clear()
        Using cmd As New SQLiteCommand(sql, con)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()

                    Dim nom As String = reader($"{Denom}").ToString()
                    elevesList.Add(nom)
                    c.Items.Add(nom)
                End While
            End Using
        End Using

        Return elevesList
    End Function

    ''' <summary>
    ''' Fills grid c with one row per grade row for the course, promotion, school and year, joined
    ''' to Eleve for the name. Each row has 14 cells, IdEleve, full name, P1 to P3, Examen1, P4 to
    ''' P6, Examen2, P7 to P9 and Examen3, so the grid columns must follow that order.
    ''' </summary>
    Public Function chargerCotes_(ByVal ecole As String, ByVal promotion As String, ByVal cours As String, ByVal Annee_scolaire As String, c As Guna2DataGridView) As List(Of String)
        Dim elevesList As New List(Of String)()

        cc.Connect()

        Dim sql As String = "
        SELECT c.*, e.nom, e.postnom, e.prenom
        FROM Cotation c, Eleve e
        WHERE c.IdEcole=@IdEcole AND c.Idpromotion=@Idpromotion AND c.Cours=@Cours  AND c.IdEleve=e.IdEleve AND c.Annee_scolaire=@An_sc AND c.is_deleted=0
    "
        c.Rows.Clear()
        Using cmd As New SQLiteCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdEcole", ecole)
            cmd.Parameters.AddWithValue("@Idpromotion", promotion)
            cmd.Parameters.AddWithValue("@Cours", cours)
            cmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()

                    ' ToString on a DBNull value returns an empty string, so grades not yet
                    ' entered show as blank cells instead of raising an error.
                    c.Rows.Add(reader("IdEleve").ToString(), reader("nom").ToString() + " " + reader("postnom").ToString() + " " + reader("prenom").ToString(), reader("P1").ToString, reader("P2").ToString, reader("P3").ToString, reader("Examen1").ToString, reader("P4").ToString, reader("P5").ToString, reader("P6").ToString, reader("Examen2").ToString, reader("P7").ToString, reader("P8").ToString, reader("P9").ToString, reader("Examen3").ToString)

                End While
            End Using
        End Using

        Return elevesList
    End Function

    ''' <summary>
    ''' Strips accents. FormD splits "é" into "e" plus a combining acute, which is a NonSpacingMark
    ''' and is dropped, then FormC recomposes the rest, so "Élève" becomes "Eleve". Letters with no
    ''' decomposition, such as "ø", stay as they are, and null or empty input is returned unchanged.
    ''' </summary>
    Function RemoveDiacritics(ByVal text As String) As String
        If String.IsNullOrEmpty(text) Then
            Return text
        End If

        ' Normalize the text and remove diacritical marks
        Dim normalizedString As String = text.Normalize(NormalizationForm.FormD)
        Dim builder As New StringBuilder()

        For Each c As Char In normalizedString
            Dim unicodeCategory As UnicodeCategory = CharUnicodeInfo.GetUnicodeCategory(c)
            If unicodeCategory <> UnicodeCategory.NonSpacingMark Then
                builder.Append(c)
            End If
        Next

        Return builder.ToString().Normalize(NormalizationForm.FormC)
    End Function

    ' Vérifie si la valeur entrée est un nombre valide
    Function SafeToDouble(value As Object) As Double
        ' Nothing, DBNull and blank or whitespace strings return 0 before any parsing.
        If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString().Trim() = "" Then
            Return 0
        End If

        Dim result As Double = 0
        ' TryParse uses the current culture and sets result to 0 on failure. With a French culture
        ' "12,5" gives 12.5, under en-US the comma is read as a thousands separator and gives 125,
        ' and "abc" gives 0.
        Double.TryParse(value.ToString(), result)
        Return result
    End Function


End Module
