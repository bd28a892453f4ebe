' Looks up pupils, schools and fees in a SQLite database and writes what it finds into WinForms
' and Guna controls that the caller passes in. Each routine first calls cc.Connect(), then builds
' a parameterized SQLiteCommand on CommandClass_.con, reads rows with a data reader and fills text
' boxes, labels, list boxes or combo boxes. Several routines take the school, year and cycle
' straight from Form1's labels. The three school-name routines share LireJusquAEcole, which moves
' the reader to the row whose name matches the typed text. The fee routines resolve an IdFrais
' from Frais before they query Paiement and Tranche with it.
Imports System.Data.SQLite
Imports Guna.UI2.WinForms

Partial Module ChargerForm

    ''' <summary>
    ''' Finds the first pupil admitted in the current school, year and cycle (read from Form1's
    ''' lab_IdEcole, Lab_annee and Lab_Cycle) whose full name contains NomComplet. It copies that
    ''' pupil's id, name parts and promotion sigle into the five boxes. The boxes are emptied before
    ''' the blank check, so a blank or failed search leaves them empty.
    ''' </summary>
    Public Sub Rechercher_Eleve_Dans_Finance(ByVal NomComplet As String, ByVal txtID As Guna2TextBox, ByVal txtnom As Guna2TextBox,
                                        ByVal txtpostnom As Guna2TextBox, ByVal txtprenom As Guna2TextBox,
                                        ByVal txtpromotion As Guna2TextBox)
        cc.Connect()
        Try
            ' Réinitialiser les champs
            txtID.Text = ""
            txtnom.Text = ""
            txtpostnom.Text = ""
            txtprenom.Text = ""
            txtpromotion.Text = ""

            If String.IsNullOrWhiteSpace(NomComplet) Then
                MsgBox("Veuillez entrer un nom ou une partie du nom à rechercher.",
                   vbExclamation, "Attention")
                Return
            End If

            ' NomComplet is built as nom, space, postnom, space, prenom, and a missing postnom
            ' becomes an empty string; the WHERE clause filters on this alias. For example nom
            ' "Ab", postnom NULL and prenom "Cd" give "Ab  Cd" with two spaces, so typing "Ab Cd"
            ' finds nothing while "Ab" or "Cd" alone matches. Both soft-delete flags must be 0,
            ' and the INNER JOINs drop pupils without an admission or promotion row.
            Dim query As String = "
            SELECT e.IdEleve,  
                   e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet, 
                   e.nom, e.Postnom, e.prenom, p.Sigle
            FROM Eleve e
            INNER JOIN Admission a ON e.IdEleve = a.IdEleve
            INNER JOIN Promotion p ON a.IdPromotion = p.IdPromotion
            WHERE a.IdEcole = @IdEcole 
              AND a.Annee_scolaire = @An_sc 
              AND a.is_deleted = 0 
              AND e.is_deleted = 0
              AND a.Cycle = @Cycle
              AND NomComplet LIKE @NomComplet
        "

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                    .AddWithValue("@An_sc", Form1.Lab_annee.Text)
                    .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                    ' Wrapping the text in % makes LIKE a contains test, so "mbu" matches any full
                    ' name that holds "mbu" anywhere. A % or _ typed by the user also acts as a
                    ' wildcard.
                    .AddWithValue("@NomComplet", "%" & NomComplet & "%")
                End With

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' The query has no ORDER BY, so SQLite decides which of several matching
                    ' pupils comes first, and only that one is loaded.
                    If reader.Read() Then
                        txtID.Text = reader("IdEleve").ToString()
                        txtnom.Text = reader("Nom").ToString()
                        txtpostnom.Text = reader("Postnom").ToString()
                        txtprenom.Text = reader("Prenom").ToString()
                        txtpromotion.Text = reader("Sigle").ToString()


                    Else
                        MsgBox("Aucun élève trouvé pour ce nom.", vbInformation, "Résultat")
                    End If
                End Using
            End Using

        Catch ex As Exception
            ' A failure inside the Try is shown in a message box, and the boxes keep whatever was
            ' written into them before the error.
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Runs the same search as Rechercher_Eleve_Dans_Finance but without the cycle filter, so it
    ''' finds pupils of every cycle in the school and year. It also sets the sex combo box and the
    ''' Photo_E_Reor picture on Form1.
    ''' </summary>
    Public Sub Rechercher_Eleve_Dans_Reorientation(ByVal NomComplet As String, ByVal txtID As Guna2TextBox, ByVal txtnom As Guna2TextBox,
                                        ByVal txtpostnom As Guna2TextBox, ByVal txtprenom As Guna2TextBox,
                                        ByVal txtpromotion As Guna2TextBox, ByVal coSexe As Guna2ComboBox)
        cc.Connect()
        Try
            ' Réinitialiser les champs
            txtID.Text = ""
            txtnom.Text = ""
            txtpostnom.Text = ""
            txtprenom.Text = ""
            txtpromotion.Text = ""
            ' Index -1 clears the selection, so the previous pupil's sex does not stay shown when
            ' this search fails.
            coSexe.SelectedIndex = -1 ' Désélectionner la ComboBox
            Form1.Photo_E_Reor.Image = Nothing


            If String.IsNullOrWhiteSpace(NomComplet) Then
                MsgBox("Veuillez entrer un nom ou une partie du nom à rechercher.",
                   vbExclamation, "Attention")
                Return
            End If

            Dim query As String = "
            SELECT e.IdEleve,  
                   e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet, 
                   e.nom, e.Postnom, e.prenom, e.Sexe, e.photo, p.Sigle
            FROM Eleve e
            INNER JOIN Admission a ON e.IdEleve = a.IdEleve
            INNER JOIN Promotion p ON a.IdPromotion = p.IdPromotion
            WHERE a.IdEcole = @IdEcole 
              AND a.Annee_scolaire = @An_sc 
              AND a.is_deleted = 0 
              AND e.is_deleted = 0
              AND NomComplet LIKE @NomComplet
        "

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                    .AddWithValue("@An_sc", Form1.Lab_annee.Text)
                    .AddWithValue("@NomComplet", "%" & NomComplet & "%")
                End With

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' Only the first matching pupil is loaded. The photo box is cleared beforehand
                    ' and set only when a photo exists.
                    If reader.Read() Then
                        txtID.Text = reader("IdEleve").ToString()
                        txtnom.Text = reader("Nom").ToString()
                        txtpostnom.Text = reader("Postnom").ToString()
                        txtprenom.Text = reader("Prenom").ToString()
                        txtpromotion.Text = reader("Sigle").ToString()
                        coSexe.Text = reader("Sexe").ToString()

                        ' Charger la photo si elle existe
                        If Not IsDBNull(reader("Photo")) Then
                            ' DirectCast throws when the stored value is not a Byte array, and the
                            ' Catch below then reports it.
                            Dim imgBytes As Byte() = DirectCast(reader("Photo"), Byte())
                            Using ms As New System.IO.MemoryStream(imgBytes)
                                Using img As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                                    ' Image.FromStream needs its stream to stay open for the
                                    ' image's lifetime. The picture is therefore copied into a new
                                    ' Bitmap, which stays valid after the Using blocks dispose ms
                                    ' and img.
                                    Form1.Photo_E_Reor.Image = New System.Drawing.Bitmap(img)
                                End Using
                            End Using
                        End If
                    Else
                        MsgBox("Aucun élève trouvé pour ce nom.", vbInformation, "Résultat")
                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Fills L with one "full name decision" line for each deliberation of each admitted pupil in
    ''' the given school and year, across all promotions. A blank idecole clears the list and shows
    ''' a warning without running the query.
    ''' </summary>
    Public Sub Lister_Eleves_dans_classePalmares(idecole As String, annee As String, ByVal L As ListBox)
        cc.Connect()
        Try

            L.Items.Clear()

            If String.IsNullOrWhiteSpace(idecole) Then
                MsgBox("Aucun Resultat.", vbExclamation, "Avertissement")

                Return
            End If

            ' Deliberation is joined on IdEleve and then limited to the pupil's admitted
            ' promotion, school and year, so a decision from another year or class is not listed.
            ' A pupil with several matching deliberation rows appears once per row.
            Dim query As String = "
            SELECT e.IdEleve,  
                   e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet , d.Decision
                  
            FROM Eleve e
            INNER JOIN Admission a ON e.IdEleve = a.IdEleve
            INNER JOIN Deliberation d ON a.IdEleve = d.IdEleve
            WHERE a.IdEcole = @IdEcole 
              AND a.Annee_scolaire = @An_sc 
              AND d.IdPromotion = a.IdPromotion
              AND d.IdEcole = a.IdEcole
              AND d.Annee_scolaire= a.Annee_scolaire
              AND a.is_deleted = 0 
              AND e.is_deleted = 0          
        "

            ' Ajout des élèves à la ListBox

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", idecole)
                    .AddWithValue("@An_sc", annee)

                End With

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    Do While reader.Read()
                        ' For example NomComplet "Nom Postnom Prenom" and Decision "D" give the
                        ' entry "Nom Postnom Prenom D".
                        L.Items.Add(reader("NomComplet").ToString() & " " & reader("Decision").ToString())
                    Loop
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Produces the same listing as Lister_Eleves_dans_classePalmares, narrowed to one promotion by
    ''' idpromotion. It has no Try, so a query error goes up to the caller instead of appearing in a
    ''' message box.
    ''' </summary>
    Public Sub Lister_Eleves_dans_classePalmares_Par_classe(idecole As String, annee As String, idpromotion As String, ByVal L As ListBox)
        cc.Connect()
        ' Vider la ListBox avant de charger de nouvelles données
        L.Items.Clear()

        If String.IsNullOrWhiteSpace(idecole) Then
            MsgBox("Aucun Resultat.", vbExclamation, "Avertissement")
            Return
        End If

        ' The join on Promotion adds no column, but it keeps only admissions whose IdPromotion
        ' exists in Promotion.
        Dim query As String = "
                SELECT e.IdEleve,  
                       e.nom || ' ' || IFNULL(e.postnom,'') || ' ' || e.prenom AS NomComplet, d.Decision
                FROM Eleve e
                INNER JOIN Admission a ON e.IdEleve = a.IdEleve
                INNER JOIN Deliberation d ON a.IdEleve = d.IdEleve
                INNER JOIN Promotion p ON a.IdPromotion = p.IdPromotion
                WHERE a.IdEcole = @IdEcole 
                  AND a.Annee_scolaire = @An_sc 
                  AND a.IdPromotion = @IdPromotion
                  AND d.IdPromotion = a.IdPromotion
                  AND d.IdEcole = a.IdEcole
                  AND d.Annee_scolaire= a.Annee_scolaire
                  AND a.is_deleted = 0 
                  AND e.is_deleted = 0

            "

        ' Ajout des élèves à la ListBox

        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdEcole", idecole)
                .AddWithValue("@An_sc", annee)
                .AddWithValue("@IdPromotion", idpromotion)

            End With

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                Do While reader.Read()
                    L.Items.Add(reader("NomComplet").ToString() & " " & reader("Decision").ToString())
                Loop
            End Using
        End Using

    End Sub


    ''' <summary>
    ''' Reads on from the current row until the typed name begins with the stored school name,
    ''' ignoring case and surrounding spaces. With no such row, "École non reconnue" is shown and
    ''' False is returned.
    ''' </summary>
    Private Function LireJusquAEcole(reader As SQLiteDataReader, NomEcole As String) As Boolean
        ' The current row is tested before any Read, so the caller must already have read the
        ' first row. On success the reader stays on the matching row, and the caller then reads
        ' IdEcole and Nom_Ecole from it.
        Do While Not NomEcole.Trim().ToLower().StartsWith(reader("Nom_Ecole").ToString().Trim().ToLower())
            If Not reader.Read() Then
                MsgBox("École non reconnue", vbCritical, "Avertissement")
                Return False
            End If
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Turns the typed school name into its IdEcole, writes the id and the stored name into the two
    ''' labels and cyc into Cycle, then opens FrmConnexion in Form1. The two labels are emptied
    ''' first, so a failed lookup leaves them blank.
    ''' </summary>
    Public Sub Valider_Ecole(ByVal Idecole As Label, ByVal LabEcole As Label, ByVal Cycle As Label, cyc As String, ByVal NomEcole As String)
        LabEcole.Text = ""
        Idecole.Text = ""
        cc.Connect()
        Dim query As String = "
        SELECT IdEcole, Nom_Ecole
        FROM Ecole
        WHERE LOWER(Nom_Ecole) LIKE @Nom_Ecole AND is_deleted=0
    "
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            ' SQLite's LOWER and LIKE ignore case only for ASCII letters. Typing "école x"
            ' therefore finds no row for a stored "École X", even though the later .NET ToLower
            ' check would accept it.
            cmd.Parameters.AddWithValue("@Nom_Ecole", "%" & NomEcole & "%")

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    ' The LIKE above only keeps names that contain the typed text, and this check
                    ' also requires the typed text to begin with the stored name. Together they
                    ' accept only a name equal to the stored one, ignoring case and surrounding
                    ' spaces. For example, typing "alpha" when the stored name is "Lycée Alpha"
                    ' passes the LIKE but fails here. Each row returned is compared until one
                    ' matches.
                    If Not LireJusquAEcole(reader, NomEcole) Then Return
                    Dim IdEcoleLu As String = reader("IdEcole").ToString()

                    ' Stocker dans les Labels
                    Idecole.Text = IdEcoleLu
                    LabEcole.Text = reader("Nom_Ecole").ToString()
                    Cycle.Text = cyc
                    ' Blocks the calling thread for one second before the child form opens; when
                    ' this runs on the UI thread, the window does not repaint during that second.
                    System.Threading.Thread.Sleep(1000)
                    Form1.Openchildreform(New FrmConnexion())
                Else
                    MsgBox("École introuvable ou supprimée", vbCritical, "Avertissement")
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Does the same lookup and label filling as Valider_Ecole and also opens FrmConnexion. When no
    ''' row contains the typed text it shows no message and only leaves the two labels cleared.
    ''' </summary>
    Public Sub Verifier_les_Identifiants(ByVal Idecole As Label, ByVal LabEcole As Label, ByVal Cycle As Label, cyc As String, ByVal NomEcole As String)
        LabEcole.Text = ""
        Idecole.Text = ""
        cc.Connect()
        Dim query As String = "
        SELECT IdEcole, Nom_Ecole
        FROM Ecole
        WHERE LOWER(Nom_Ecole) LIKE @Nom_Ecole AND is_deleted=0
    "
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@Nom_Ecole", "%" & NomEcole & "%")

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    ' Same rule as in Valider_Ecole: the typed name must match the stored name
                    ' apart from case and surrounding spaces, and each row read is compared until
                    ' one matches.
                    If Not LireJusquAEcole(reader, NomEcole) Then Return
                    Dim IdEcoleLu As String = reader("IdEcole").ToString()

                    ' Stocker dans les Labels
                    Idecole.Text = IdEcoleLu
                    LabEcole.Text = reader("Nom_Ecole").ToString()
                    Cycle.Text = cyc
                    System.Threading.Thread.Sleep(1000)
                    Form1.Openchildreform(New FrmConnexion())
                Else

                End If
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Writes into tb the IdEcole of the school whose stored name matches NomEcole. tb may be any
    ''' Control, since only its Text is set. tb is emptied first, so it stays empty when nothing
    ''' matches.
    ''' </summary>
    Public Sub Retourner_nom_IdEcole(ByVal tb As Control, ByVal NomEcole As String)
        tb.Text = ""
        cc.Connect()
        Dim query As String = "
        SELECT IdEcole, Nom_Ecole
        FROM Ecole
        WHERE LOWER(Nom_Ecole) LIKE @Nom_Ecole AND is_deleted=0
    "
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@Nom_Ecole", "%" & NomEcole & "%")

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    'verifier si le nom saisi est exactement pareil avec celui recupéré dans la BDD
                    If Not LireJusquAEcole(reader, NomEcole) Then Return
                    Dim IdEcole As String = reader("IdEcole").ToString()
                    tb.Text = IdEcole

                Else
                    MsgBox("École introuvable ou supprimée", vbCritical, "Avertissement")
                End If
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Does the reverse of Retourner_nom_IdEcole: it looks up the name of a non-deleted school by
    ''' its exact IdEcole and writes it to tb, or leaves tb empty and shows a warning.
    ''' </summary>
    Public Sub Retourner_nom_Ecole(ByVal tb As Control, ByVal idEcole As String)
        tb.Text = ""
        cc.Connect()
        Dim query As String = "
        SELECT Nom_Ecole
        FROM Ecole
        WHERE IdEcole = @IdEcole AND is_deleted=0
    "
        Using cmd As New SQLiteCommand(query, CommandClass_.con)
            cmd.Parameters.AddWithValue("@IdEcole", idEcole)

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    Dim NomEcole As String = reader("Nom_Ecole").ToString()
                    tb.Text = NomEcole

                Else
                    MsgBox("École introuvable ou supprimée", vbCritical, "Avertissement")

                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns True when an admission row for Matricule exists in the current school and year
    ''' (taken from Form1's labels) and its IdEleve, read as text, starts with Matricule. p starts
    ''' False, so when no row comes back the result is False. The query does not test is_deleted, so
    ''' soft-deleted admissions also count.
    ''' </summary>
    Public Function TrouverAdmission(Matricule As String) As Boolean
        cc.Connect()
        Dim p As Boolean
        Dim req_dmin As String = "Select IdEleve From  Admission  where Annee_scolaire=@An_sc And IdEleve=@IdEleve AND IdEcole=@IdEcole"
        Using cmd As New SQLiteCommand(req_dmin, CommandClass_.con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@An_sc", Form1.Lab_annee.Text)
                .AddWithValue("@IdEleve", Matricule)
                .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)

            End With
            Using Lecture As SQLiteDataReader = cmd.ExecuteReader
                While Lecture.Read
                    ' The loop does not stop at the first match, but p only ever changes from
                    ' False to True, so extra rows cannot undo a match.
                    If Lecture.GetString(0).StartsWith(Matricule) Then

                        p = True

                    Else
                    End If
                End While
            End Using
        End Using
        Return p

    End Function

    ''' <summary>
    ''' Loads the Denom of every non-deleted fee for the cycle, year and school into the list box
    ''' and both combo boxes. All three are cleared, then filled in the same row order, so the same
    ''' index points to the same fee in each control.
    ''' </summary>
    Public Sub Lister_Type_Frais(ByVal Lb As ListBox, ByVal cb As ComboBox, ByVal cb2 As ComboBox, ByVal annee_scolaire As String, ByVal ecole As String, ByVal cycle As String)
        Try
            cc.Connect()
            Lb.Items.Clear()
            cb.Items.Clear()
            cb2.Items.Clear()

            Dim query As String = "SELECT f.* 
                                    FROM Frais f
                                     WHERE f.cycle=@cycle AND f.Annee_scolaire=@An_sc  AND f.IdEcole=@IdEcole AND f.is_deleted=0
                                    "

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                With cmd.Parameters
                    .AddWithValue("@An_sc", annee_scolaire)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@cycle", cycle)
                End With

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Lb.Items.Add(reader("Denom"))
                        cb.Items.Add(reader("Denom"))
                        cb2.Items.Add(reader("Denom"))

                    End While

                End Using
            End Using
        Catch ex As Exception
            ' On error the controls keep the rows added before the failure, and the message uses
            ' the information icon.
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try

    End Sub


    ''' <summary>
    ''' Shows a pupil's payment state for the fee named Denom as "paid/total" in txtFrais and lists
    ''' that fee's tranches in cb. It runs three queries in a fixed order: the fee row gives
    ''' IdFrais, amount and currency; that IdFrais then selects the pupil's payments; and finally it
    ''' selects the fee's tranches.
    ''' </summary>
    Public Sub Retrouver_frais_Dans_Eleve(ByVal Denom As String, ByVal annee_scolaire As String, ByVal ecole As String, ByVal cycle As String, ByVal idEleve As String,
                                     cb As Guna.UI2.WinForms.Guna2ComboBox, ByVal txtFrais As Guna.UI2.WinForms.Guna2TextBox)

        Try
            cc.Connect()
            cb.Items.Clear()
            txtFrais.Text = ""
            Dim somme As Double = 0
            Dim Fsolde As Double = 0
            Dim Devise As String
            Dim DeviseTotal As String
            Dim Idfrais As String = ""
            Dim q1 As String = "SELECT f.Solde, f.IdFrais,f.Devise From Frais f 
                                WHERE  f.Denom=@Denom  AND f.Annee_scolaire=@An_sc
                                            AND f.IdEcole=@IdEcole 
                                            AND f.cycle=@cycle 
                                            AND f.is_deleted=0
                                    "
            Using cmd1 As New SQLiteCommand(q1, CommandClass_.con)
                With cmd1.Parameters
                    .Clear()
                    .AddWithValue("@An_sc", annee_scolaire)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@cycle", cycle)
                    .AddWithValue("@Denom", Denom)

                End With
                Using Lecture1 As SQLiteDataReader = cmd1.ExecuteReader
                    ' When several fees share the Denom, the values of the last row read are kept.
                    ' When none match, Idfrais stays "" and Fsolde stays 0.
                    While Lecture1.Read
                        Fsolde = SafeToDouble(Lecture1.Item("Solde"))
                        ' Joining the Double to the currency gives text such as "150USD" for Solde
                        ' 150 and Devise "USD". The number is formatted with the current culture,
                        ' so 150.5 may appear as "150,5USD".
                        DeviseTotal = Fsolde & Lecture1.Item("Devise")
                        Idfrais = Lecture1.Item("IdFrais")
                    End While
                End Using
            End Using

            ' SUM without GROUP BY returns one row even when no payment matches. It adds montant
            ' across every matching row whatever its Devise, and the Devise column comes from one
            ' of those rows.
            Dim q As String = "SELECT  SUM(p.montant) as TotalPayer, Devise
                                    FROM Paiement p
                                     WHERE  p.cycle=@cycle
                                            AND p.Annee_scolaire=@An_sc                                         
                                            AND p.IdEleve=@IdEleve
                                            AND p.IdEcole=@IdEcole
                                            AND p.Idfrais=@IdFrais
                                            AND p.is_deleted=0                                          
                                    "
            Using cmd As New SQLiteCommand(q, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@An_sc", annee_scolaire)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@cycle", cycle)
                    .AddWithValue("@Denom", Denom)
                    .AddWithValue("@IdEleve", idEleve)
                    .AddWithValue("@IdFrais", Idfrais)
                End With
                Using Lecture As SQLiteDataReader = cmd.ExecuteReader
                    While Lecture.Read
                        ' For example, payments of 50 and 30 in USD give somme 80 and Devise
                        ' "80USD".
                        somme = SafeToDouble(Lecture.Item("TotalPayer"))
                        Devise = somme & Lecture.Item("Devise")

                    End While
                End Using


            End Using
            ' With the values above, txtFrais shows "80USD/150USD": the amount paid, a slash, then
            ' the fee total.
            txtFrais.Text = Devise & "/" & DeviseTotal

            ' Uses the IdFrais found by the first query, so the tranche list belongs to the last
            ' fee row read for Denom.
            Dim r As String = "SELECT tranche FROM Tranche
                                     WHERE IdFrais=@IdFrais
                                           AND IdEcole=@IdEcole
                                           AND cycle=@cycle
                                           AND  Annee_scolaire=@An_sc
                                           AND is_deleted=0
                                    "
            Using cmd As New SQLiteCommand(r, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@An_sc", annee_scolaire)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@cycle", cycle)
                    .AddWithValue("@IdFrais", Idfrais)
                End With

                Using Lecture As SQLiteDataReader = cmd.ExecuteReader
                    While Lecture.Read
                        cb.Items.Add(Lecture.Item("tranche"))


                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Fills cb with the tranches of the fee named Denom for the given year, school and cycle. It
    ''' first resolves IdFrais from Frais the same way Retrouver_frais_Dans_Eleve does, but ignores
    ''' the amount and currency.
    ''' </summary>
    Public Sub Afficher_Tranche_du_Frais(ByVal Denom As String, ByVal annee_scolaire As String, ByVal ecole As String, ByVal cycle As String,
                                     cb As Guna.UI2.WinForms.Guna2ComboBox)

        Try
            cc.Connect()
            cb.Items.Clear()

            Dim Idfrais As String = ""
            Dim q1 As String = "SELECT f.Solde, f.IdFrais,f.Devise From Frais f 
                                WHERE  f.Denom=@Denom  AND f.Annee_scolaire=@An_sc
                                            AND f.IdEcole=@IdEcole 
                                            AND f.cycle=@cycle 
                                            AND f.is_deleted=0
                                    "
            Using cmd1 As New SQLiteCommand(q1, CommandClass_.con)
                With cmd1.Parameters
                    .Clear()
                    .AddWithValue("@An_sc", annee_scolaire)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@cycle", cycle)
                    .AddWithValue("@Denom", Denom)

                End With
                Using Lecture1 As SQLiteDataReader = cmd1.ExecuteReader
                    While Lecture1.Read
                        ' When several fees share the Denom, the last row read decides which
                        ' IdFrais selects the tranches below.
                        Idfrais = Lecture1.Item("IdFrais")
                    End While
                End Using
            End Using


            Dim r As String = "SELECT tranche FROM Tranche
                                     WHERE IdFrais=@IdFrais
                                           AND IdEcole=@IdEcole
                                           AND cycle=@cycle
                                           AND  Annee_scolaire=@An_sc
                                           AND is_deleted=0
                                    "
            Using cmd As New SQLiteCommand(r, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@An_sc", annee_scolaire)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@cycle", cycle)
                    .AddWithValue("@IdFrais", Idfrais)

                End With

                Using Lecture As SQLiteDataReader = cmd.ExecuteReader
                    While Lecture.Read
                        cb.Items.Add(Lecture.Item("tranche"))


                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string when no fee matches. When several fees share the Denom, the last
    ''' row read wins.
    ''' </summary>
    Public Function ChercherIdFrais_dans_Insolvable(ecole As String, annee_scolaire As String, cycle As String, Denom As String) As String
        Dim Idfrais As String = ""
        cc.Connect()
        Dim q1 As String = "SELECT  f.IdFrais, f.Devise From Frais f 
                                WHERE  f.Denom=@Denom  AND f.Annee_scolaire=@An_sc
                                            AND f.IdEcole=@IdEcole 
                                            AND f.cycle=@cycle 
                                            AND f.is_deleted=0
                                    "
        Using cmd1 As New SQLiteCommand(q1, CommandClass_.con)
            With cmd1.Parameters
                .Clear()
                .AddWithValue("@An_sc", annee_scolaire)
                .AddWithValue("@IdEcole", ecole)
                .AddWithValue("@cycle", cycle)
                .AddWithValue("@Denom", Denom)

            End With
            Using Lecture1 As SQLiteDataReader = cmd1.ExecuteReader
                While Lecture1.Read
                    ' ToString gives text even when IdFrais is stored as a number, which fits the
                    ' function's String return type.
                    Idfrais = Lecture1("IdFrais").ToString()
                End While
            End Using
        End Using
        Return Idfrais
    End Function
End Module
