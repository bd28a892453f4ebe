' Loads school data from an SQLite database into WinForms controls and model objects: fee and
' installment balances, fee details, audit trace lists, student and agent records, school-year
' lists and report page counts. Most methods call cc.Connect and then run parameterized commands
' on the shared CommandClass_.con connection, copying each row straight into the controls passed
' in, into Form1's fields or into a returned model. Each method catches its own exceptions and
' shows a message box instead of rethrowing, so a caller only sees unchanged or partly filled
' controls, Nothing or 0. ChargerInfoAgent closes the shared connection when it finishes, while
' Importer_frais_ runs its command without calling cc.Connect first.
Imports Accord.Vision.Detection
Imports Accord.Vision.Detection.Cascades
Imports System.Data.SQLite

Partial Module ChargerForm

    ''' <summary>
    ''' Works out what is left to pay on one installment with three queries that must run in this
    ''' order. The fee query yields IdFrais and the currency, the payment query sums what the
    ''' student has paid on that fee and installment, and the installment query yields the amount
    ''' due. The last two steps filter on the IdFrais found by the first. Each result is written to
    ''' a text box as soon as it is known.
    ''' </summary>
    Public Sub Trouver_Tranche_payer(Denom As String, Tranche As String, annee_scolaire As String, ecole As String, cycle As String, idEleve As String, txt_devise As Guna.UI2.WinForms.Guna2TextBox, txtTotal_A_Paye As Guna.UI2.WinForms.Guna2TextBox, txtReste As Guna.UI2.WinForms.Guna2TextBox)
        ' Stays Nothing when no fee row matches, and that value is then bound to @IdFrais in the
        ' two later queries.
        Dim IdFrais As String = Nothing
        Try
            cc.Connect()
            Dim query_frais = "SELECT  f.IdFrais, f.Devise From Frais f 
                                WHERE  f.Denom=@Denom  AND f.Annee_scolaire=@An_sc
                                            AND f.IdEcole=@IdEcole 
                                            AND f.cycle=@cycle 
                                            AND f.is_deleted=0
                                    "
            Using cmd As New System.Data.SQLite.SQLiteCommand(query_frais, CommandClass_.con)
                Dim parprs = cmd.Parameters
                parprs.Clear()
                parprs.AddWithValue("@An_sc", annee_scolaire)
                parprs.AddWithValue("@IdEcole", ecole)
                parprs.AddWithValue("@cycle", cycle)
                parprs.AddWithValue("@Denom", Denom)
                Using read = cmd.ExecuteReader
                    ' If several non-deleted fee rows match, the last row read sets both the
                    ' currency box and IdFrais.
                    Do While read.Read
                        txt_devise.Text = read("Devise").ToString
                        IdFrais = read("IdFrais").ToString
                    Loop
                End Using
            End Using


            ' An aggregate with no GROUP BY returns exactly one row even when nothing matches, and
            ' SUM is then NULL. Only TotalPayer is read; the Devise column is never used.
            Dim Query = "SELECT  SUM(p.montant) as TotalPayer,p.Devise
                                    FROM Paiement p
                                     WHERE  p.cycle=@cycle
                                            AND p.Annee_scolaire=@An_sc                                         
                                            AND p.IdEleve=@IdEleve
                                            AND p.IdEcole=@IdEcole
                                            AND p.Idfrais=@IdFrais
                                            AND p.is_deleted=0  
                                            AND p.Tranche=@Tranche
                                    "
            ' Keeps 0.0 unless the reader returns a row.
            Dim Totalpayer = 0.0

            Using cmd As New System.Data.SQLite.SQLiteCommand(Query, CommandClass_.con)
                Dim parprs = cmd.Parameters
                parprs.Clear()
                parprs.AddWithValue("@An_sc", annee_scolaire)
                parprs.AddWithValue("@IdEcole", ecole)
                parprs.AddWithValue("@cycle", cycle)
                parprs.AddWithValue("@Denom", Denom)
                parprs.AddWithValue("@IdEleve", idEleve)
                parprs.AddWithValue("@IdFrais", IdFrais)
                parprs.AddWithValue("@Tranche", Tranche)

                Using read = cmd.ExecuteReader
                    Do While read.Read
                        ' The loop runs once because of the single aggregate row. Converting a
                        ' NULL sum, when the student has paid nothing on this installment, is left
                        ' to SafeToDouble.
                        Totalpayer = SafeToDouble(read("TotalPayer"))
                    Loop
                End Using

            End Using


            ' The amount due comes from the Tranche table and not from the Frais row, matched on
            ' the same fee, school, cycle, year and installment name.
            Dim TotalFrais = "SELECT Montant FROM Tranche
                                     WHERE IdFrais=@IdFrais
                                           AND IdEcole=@IdEcole
                                           AND cycle=@cycle
                                           AND  Annee_scolaire=@An_sc
                                           AND is_deleted=0
                                           AND Tranche=@Tranche
                                    "

            Using cmd As New System.Data.SQLite.SQLiteCommand(TotalFrais, CommandClass_.con)
                Dim parprs = cmd.Parameters
                parprs.Clear()
                parprs.AddWithValue("@An_sc", annee_scolaire)
                parprs.AddWithValue("@IdEcole", ecole)
                parprs.AddWithValue("@cycle", cycle)
                parprs.AddWithValue("@IdFrais", IdFrais)
                parprs.AddWithValue("@Tranche", Tranche)

                txtTotal_A_Paye.Text = "0"
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        ' Only the last matching tranche row counts. With no row, txtTotal_A_Paye
                        ' is left at 0.
                        txtTotal_A_Paye.Text = SafeToDouble(read("Montant"))
                    Loop
                End Using

            End Using
            ' Reste is the tranche amount read back from the text box minus what was paid. For
            ' example, 150 due and 100 paid gives 50. An overpayment gives a negative value. If
            ' the tranche query found no row, the box holds 0, and that value is used here.
            txtReste.Text = SafeToDouble(txtTotal_A_Paye.Text) - SafeToDouble(Totalpayer)
        Catch ex As Exception
            ' A failure at any step lands here with a generic message. Boxes written by earlier
            ' steps keep their new values. For example, the currency may be updated while Reste
            ' keeps its old value.
            MsgBox("Une erreur est survenue", vbCritical, "Erreur")

        End Try


    End Sub
    ''' <summary>
    ''' Copies one fee row's reference, name, currency and balance into Form1's fee fields and shows
    ''' the balance in the given label. The label is cleared first, so with no matching row it ends
    ''' up empty while Form1's fields keep their earlier values. With several rows, the last row
    ''' read wins.
    ''' </summary>
    Public Sub Importer_frais_(Denom As String, annee_scolaire As String, ecole As String, cycle As String, lab As Label)
        Try
            lab.Text = ""
            Dim query_frais = "SELECT f.* 
                                    FROM Frais f
                                     WHERE f.Denom=@Denom AND f.cycle=@cycle AND f.Annee_scolaire=@An_sc  AND f.IdEcole=@IdEcole AND f.is_deleted=0
                                    "
            ' Runs on CommandClass_.con without calling cc.Connect, so the connection must already
            ' be open or the Catch below reports the error.
            Using cmd As New System.Data.SQLite.SQLiteCommand(query_frais, CommandClass_.con)
                Dim p = cmd.Parameters
                p.Clear()
                p.AddWithValue("@An_sc", annee_scolaire)
                p.AddWithValue("@IdEcole", ecole)
                p.AddWithValue("@cycle", cycle)
                p.AddWithValue("@Denom", Denom)
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        ' These values are assigned as Object to String properties. A NULL column
                        ' cannot convert to String, so it raises an exception and ends in the
                        ' Catch, leaving the fields filled so far.
                        Form1.TxtRef_frais.Text = read("IdFrais")
                        Form1.txtDenom_frais.Text = read("Denom")
                        Form1.coDevise_Frais.Text = read("Devise")
                        Form1.txtSolde_Frais.Text = read("Solde")
                        lab.Text = read("solde")
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, vbInformation, "Erreur")

        End Try


    End Sub
    ''' <summary>
    ''' Gets the page count of a report by rendering it as EMF images, a format that produces one
    ''' stream per page. The callback only counts the streams and hands out throwaway MemoryStreams,
    ''' so the rendered content is discarded. This costs a full render each time it is called.
    ''' </summary>
    Public Function GetNombrePages(ByVal localReport As Microsoft.Reporting.WinForms.LocalReport) As Integer
        Dim warnings As Microsoft.Reporting.WinForms.Warning() = Nothing

        Try
            ' On "rend" le rapport pour en extraire les streams (ce qui donne le nombre de pages)
            Dim pageCount As Integer = 0
            ' The lambda matches the stream-creation callback of LocalReport.Render, which takes
            ' name, extension, encoding, MIME type and a seek flag. pageCount is captured by the
            ' closure and increases once for each requested stream.
            localReport.Render("IMAGE", "<DeviceInfo><OutputFormat>EMF</OutputFormat></DeviceInfo>",
                               Function(name As String, ext As String, enc As System.Text.Encoding, mime As String, willSeek As Boolean) As System.IO.Stream
                                   pageCount += 1
                                   Return New System.IO.MemoryStream()
                               End Function, warnings)

            ' Le nombre de pages est le nombre de streams rendus
            If pageCount > 0 Then
                Return pageCount
            End If
        Catch ex As Exception
            ' On a rendering failure the message is shown and execution falls through to return 0.
            MessageBox.Show("Erreur lors du rendu du rapport : " & ex.Message)
        End Try

        ' Reached both when rendering failed and when no stream was requested, so callers cannot
        ' tell a failure from an empty report.
        Return 0
    End Function
    ''' <summary>
    ''' Fills the combo with eight school-year labels. Starting from Now.Year - 7 and adding 1
    ''' before each entry, the first label is (Y-6)-(Y-5) and the last is (Y+1)-(Y+2), where Y is
    ''' the current year.
    ''' </summary>
    Public Sub load_annee_palmares(c As Guna.UI2.WinForms.Guna2ComboBox)
        Try
            c.Items.Clear()
            Dim G_ = Now.Year - 7
            Dim i = 0
            Do While i < 8
                G_ += 1
                ' In Visual Basic + binds tighter than &, so G_ + 1 is added as a number before
                ' concatenation and gives labels such as "N-N+1" rather than "N-N" followed by
                ' "1".
                c.Items.Add(G_ & "-" & G_ + 1)
                i += 1
            Loop
        Catch ex As Exception
            MsgBox("Une erreur est survenue", vbCritical, "Erreur")

        End Try

    End Sub

    ''' <summary>
    ''' Same scheme as load_annee_palmares with five entries starting from Now.Year - 2. The labels
    ''' run from (Y-1)-Y to (Y+3)-(Y+4), centred near the current year.
    ''' </summary>
    Public Sub load_annee(c As Guna.UI2.WinForms.Guna2ComboBox)
        Try
            c.Items.Clear()
            Dim e = Now.Year - 2
            Dim i = 0
            Do While i < 5
                e += 1
                c.Items.Add(e & "-" & e + 1)
                i += 1
            Loop
        Catch ex As Exception
            MsgBox("Une erreur est survenue", vbCritical, "Erreur")

        End Try

    End Sub
    ''' <summary>
    ''' Lists trace rows for one school and cycle, newest updated_at first. The grid must have four
    ''' columns in the order date, time, name, action, because rows are added by position.
    ''' cc.Connect is outside the Try, so a connection failure reaches the caller instead of the
    ''' message box.
    ''' </summary>
    Public Sub afficher_tracer(IdEcole As String, Cycle As String, dt As DataGridView)
        Call cc.Connect()
        Try
            dt.Rows.Clear()
            ' SELECT * is used, but only the four columns passed to Rows.Add are read.
            Using cmd As New SQLiteCommand("SELECT * FROM trace  where IdEcole=@IdEcole AND  Cycle=@Cycle  order by updated_at desc", CommandClass_.con)
                Dim p = cmd.Parameters
                p.AddWithValue("@IdEcole", IdEcole)
                p.AddWithValue("@Cycle", Cycle)
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Same layout as afficher_tracer but reads the trace_users table with no school or cycle
    ''' filter, so every row is listed, newest first.
    ''' </summary>
    Public Sub afficher_trace_users_beltarix(dt As DataGridView)
        Call cc.Connect()
        Try
            dt.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace_users  order by updated_at desc", CommandClass_.con)
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
    ''' <summary>
    ''' Substring search on the user name: wrapping nom in % makes "ab" match any name that contains
    ''' "ab". An empty nom matches every row. A % or _ typed inside nom also acts as a LIKE
    ''' wildcard. This query has no ORDER BY, so the row order is whatever SQLite returns.
    ''' </summary>
    Public Sub afficher_trace_users_beltarix_byname(nom As String, dt As DataGridView)
        Call cc.Connect()
        Try
            dt.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace_users Where nom LIKE @nom ", CommandClass_.con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@nom", "%" & nom & "%")
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
    ''' <summary>
    ''' Filters by calendar month with strftime on the stored date_ text. The year and month are
    ''' formatted as "yyyy" and zero-padded "MM" so they compare equal to strftime's %Y and %m
    ''' output. For example, a date in March gives "03", which matches strftime's "03", while "3"
    ''' would not. Rows whose date_ strftime cannot parse give NULL and never match.
    ''' </summary>
    Public Sub afficher_trace_users_beltarix_By_Month(targetDate As Date, dt As DataGridView)
        Call cc.Connect()
        Try
            Dim annee As String = targetDate.ToString("yyyy")
            Dim mois As String = targetDate.ToString("MM")

            dt.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace_users WHERE 
                             strftime('%Y', Date_) = @year
                              AND strftime('%m', Date_) = @month ORDER BY updated_at DESC", CommandClass_.con)
                Dim p = cmd.Parameters
                p.Clear()
                p.AddWithValue("@year", annee)
                p.AddWithValue("@month", mois)

                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
    ''' <summary>
    ''' An exact text comparison against the yyyy-MM-dd form of targetDate. Only rows whose date_ is
    ''' stored in exactly that form match, and any time part in targetDate is ignored.
    ''' </summary>
    Public Sub afficher_trace_users_beltarix_By_date(targetDate As Date, dt As DataGridView)
        Call cc.Connect()
        Try
            dt.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace_users WHERE  date_ =@date_  ORDER BY updated_at DESC", CommandClass_.con)
                Dim p = cmd.Parameters
                p.Clear()
                p.AddWithValue("@date_", targetDate.ToString("yyyy-MM-dd"))
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
    ''' <summary>
    ''' Same name substring search as afficher_trace_users_beltarix_byname, but on the trace table,
    ''' limited to one school and cycle and ordered newest first.
    ''' </summary>
    Public Sub afficher_trace_Par_nom(IdEcole As String, Cycle As String, nom As String, dt As DataGridView)
        Call cc.Connect()
        Try
            dt.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace  where IdEcole=@IdEcole AND  Cycle=@Cycle AND nom LIKE @Nom ORDER BY updated_at DESC", CommandClass_.con)
                Dim p = cmd.Parameters
                p.AddWithValue("@IdEcole", IdEcole)
                p.AddWithValue("@Cycle", Cycle)
                p.AddWithValue("@Nom", "%" & nom & "%")
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
    ''' <summary>
    ''' Same yyyy-MM-dd exact match as afficher_trace_users_beltarix_By_date, limited to one school
    ''' and cycle.
    ''' </summary>
    Public Sub afficher_trace_Par_date(IdEcole As String, Cycle As String, Date_ As Date, dt As DataGridView)
        Call cc.Connect()
        Try
            dt.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace  where IdEcole=@IdEcole AND  Cycle=@Cycle AND Date_=@date_ ORDER BY updated_at DESC", CommandClass_.con)
                Dim p = cmd.Parameters
                p.AddWithValue("@IdEcole", IdEcole)
                p.AddWithValue("@Cycle", Cycle)
                p.AddWithValue("@date_", Date_.ToString("yyyy-MM-dd"))
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
    ''' <summary>
    ''' Same month filter as afficher_trace_users_beltarix_By_month, applied to the trace table
    ''' within one school and cycle.
    ''' </summary>
    Public Sub afficher_trace_Par_Mois(IdEcole As String, Cycle As String, targetDate As Date, dt As DataGridView)
        Call cc.Connect()
        Try
            Dim annee As String = targetDate.ToString("yyyy")
            Dim mois As String = targetDate.ToString("MM")

            dt.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT * FROM trace  where IdEcole=@IdEcole AND  Cycle=@Cycle AND  strftime('%Y', Date_) = @year
                              AND strftime('%m', Date_) = @month   ORDER BY updated_at DESC", CommandClass_.con)
                Dim p = cmd.Parameters
                p.AddWithValue("@IdEcole", IdEcole)
                p.AddWithValue("@Cycle", Cycle)
                p.AddWithValue("@year", annee)
                p.AddWithValue("@month", mois)
                Using read = cmd.ExecuteReader
                    Do While read.Read
                        dt.Rows.Add(read.Item("date_"), read.Item("heure"), read.Item("nom"), read.Item("action"))
                    Loop
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub
    ''' <summary>
    ''' Builds an Eleve_info from the student's row joined to the admission, class and school of one
    ''' school year and school. The inner joins mean a student with no matching admission, class or
    ''' school row gives no result. It returns Nothing when no row matches or any error occurs, so
    ''' callers must check for Nothing before use.
    ''' </summary>
    Public Function ChargerInfoEleve(idEleve As String, anneeScolaire As String, idEcole As String) As Eleve_info
        Dim eleve As New Eleve_info

        Try
            Call cc.Connect() ' Connexion
            Dim query = "
            SELECT E.*, A.Annee_scolaire, A.idpromotion, P.Sigle as Classe, A.idadmission, 
                   Ec.Nom_ecole, Ec.Logo
            FROM eleve E
            INNER JOIN admission A ON E.ideleve = A.ideleve
            INNER JOIN promotion P ON A.idpromotion = P.idpromotion
            INNER JOIN ecole Ec ON A.idEcole = Ec.idEcole
            WHERE E.ideleve = @id 
            AND A.Annee_scolaire = @annee 
            AND A.idEcole = @ecole 
            AND A.cycle = @cycle 
            AND E.is_deleted = 0
            AND A.is_deleted = 0
        "

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                Dim p = cmd.Parameters
                p.AddWithValue("@id", idEleve)
                p.AddWithValue("@annee", anneeScolaire)
                p.AddWithValue("@ecole", idEcole)
                ' The cycle is not a parameter of this function. It is read from
                ' Form1.Lab_Cycle.Text, so the result depends on what that label shows at call
                ' time.
                p.AddWithValue("@cycle", Form1.Lab_Cycle.Text)

                Using read = cmd.ExecuteReader
                    ' Only the first joined row is read. If several admissions match, the others
                    ' are ignored.
                    If read.Read Then
                        eleve.IdEleve = read("ideleve").ToString
                        eleve.Nom = read("Nom").ToString
                        eleve.Postnom = read("Postnom").ToString
                        eleve.Prenom = read("Prenom").ToString
                        eleve.Sexe = read("Sexe").ToString
                        eleve.LieuNaissance = read("Lieu_nais").ToString
                        eleve.DateNaissance = read("Date_nais").ToString
                        eleve.Nationalite = read("Nationalite").ToString
                        eleve.Pere = read("Pere").ToString
                        eleve.Mere = read("Mere").ToString
                        eleve.IdParent = read("idparent").ToString
                        eleve.Adresse = read("Adresse").ToString
                        eleve.Email = read("Email").ToString
                        eleve.Contact1 = read("Contact1").ToString
                        eleve.Contact2 = read("Contact2").ToString
                        eleve.AnneeScolaire = read("Annee_scolaire").ToString
                        eleve.IdPromotion = read("idpromotion").ToString
                        eleve.idadmission = read("idadmission").ToString
                        eleve.Classe = read("Classe").ToString
                        eleve.Nom_ecole = read("Nom_ecole").ToString

                        ' Photo
                        If Not IsDBNull(read("Photo")) Then
                            eleve.Photo = CType(read("Photo"), Byte())
                        End If

                        ' Dossier
                        If Not IsDBNull(read("Dossier")) Then
                            eleve.Dossier = CType(read("Dossier"), Byte())
                        End If

                        ' QRCode
                        If Not IsDBNull(read("Qrcode")) Then
                            eleve.Qrcode = CType(read("Qrcode"), Byte())
                        End If

                        ' Logo depuis école
                        If Not IsDBNull(read("Logo")) Then
                            eleve.Logo = CType(read("Logo"), Byte())
                        End If
                    Else
                        ' Returning inside the Using blocks still disposes the reader and the
                        ' command.
                        Return Nothing
                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur lors du chargement de l'élève : " & ex.Message, vbCritical, "Erreur")
            Return Nothing
        End Try

        Return eleve
    End Function
    ''' <summary>
    ''' Loads an agent with its school's name, town and address, then attaches its fingerprint
    ''' templates keyed by finger mask. Both steps share the connection, and the Finally closes it
    ''' on every exit, including the early Return Nothing paths. Any exception makes the whole call
    ''' return Nothing, even when the first step already succeeded.
    ''' </summary>
    Public Function ChargerInfoAgent(idAgent As String, idEcole As String) As AgentModel
        Dim agent As New AgentModel()

        Try
            cc.Connect()

            ' 1. Charger les informations de base de l'agent
            Dim queryAgent = "
            SELECT a.idagent, a.Nom, a.Postnom, a.Prenom, a.Sexe, a.Contact, a.Email, 
                   a.Fonction, a.Grade, a.IdEcole, a.Photo, a.Codecarte, a.Date_ , e.adresse, e.Ville, e.Nom_Ecole
            FROM agent a , ecole e 
            WHERE a.idagent = @id 
              AND a.IdEcole = @ecole 
              AND a.IdEcole = e.IdEcole  
              AND a.is_deleted = 0"

            Using cmd As New SQLiteCommand(queryAgent, CommandClass_.con)
                cmd.Parameters.AddWithValue("@id", idAgent)
                cmd.Parameters.AddWithValue("@ecole", idEcole)

                Using read = cmd.ExecuteReader
                    If read.Read Then
                        agent.IdAgent = read("idagent").ToString
                        agent.Nom = read("Nom").ToString
                        agent.Postnom = read("Postnom").ToString
                        agent.Prenom = read("Prenom").ToString
                        agent.Sexe = read("Sexe").ToString
                        agent.Contact = read("Contact").ToString
                        agent.Email = read("Email").ToString
                        agent.Fonction = read("Fonction").ToString
                        agent.Grade = read("Grade").ToString
                        agent.IdEcole = read("IdEcole").ToString
                        agent.Nom_Ecole = read("Nom_Ecole").ToString
                        agent.ville = read("Ville").ToString
                        agent.Adresse = read("Adresse").ToString
                        agent.Codecarte = read("Codecarte").ToString
                        agent.DateReg = read("Date_").ToString

                        If Not IsDBNull(read("Photo")) Then
                            agent.Photo = CType(read("Photo"), Byte())
                        End If
                    Else
                        ' No agent row means the fingerprint query never runs.
                        Return Nothing
                    End If
                End Using
            End Using

            ' 2. Charger les empreintes biométriques associées à l'agent
            Dim queryFinger = "
            SELECT FingerMask, FTemp 
            FROM fp_agent 
            WHERE IdAgent = @id 
              AND is_deleted = 0"

            Using cmdFinger As New SQLiteCommand(queryFinger, CommandClass_.con)
                cmdFinger.Parameters.AddWithValue("@id", idAgent)

                Using readFinger = cmdFinger.ExecuteReader
                    While readFinger.Read()
                        ' Convert.ToInt32 throws on a NULL FingerMask. That exception ends in the
                        ' Catch and discards the whole agent, not just this row.
                        Dim fingerMask As Integer = Convert.ToInt32(readFinger("FingerMask"))
                        ' Rows with a NULL template are skipped, so a mask whose only rows are
                        ' NULL does not appear in Empreintes.
                        If Not IsDBNull(readFinger("FTemp")) Then
                            Dim template() As Byte = CType(readFinger("FTemp"), Byte())

                            ' Unicité par FingerMask
                            If Not agent.Empreintes.ContainsKey(fingerMask) Then
                                agent.Empreintes.Add(fingerMask, template)
                            Else
                                ' Remplacer le modèle existant
                                agent.Empreintes(fingerMask) = template
                            End If
                        End If
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur lors du chargement de l'agent : " & ex.Message, vbCritical, "Erreur Biométrie/Data")
            Return Nothing
        Finally
            ' Runs after the Return statements as well, so the shared connection is closed after
            ' every call. Callers that use CommandClass_.con next depend on it being opened again.
            If CommandClass_.con.State = ConnectionState.Open Then CommandClass_.con.Close()
        End Try

        ' Reached only after both queries finish without error. Empreintes may be empty if the
        ' agent has no non-deleted template rows.
        Return agent
    End Function

End Module
