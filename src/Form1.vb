' Runs a main window that fills many lists and combo boxes from a SQLite store, and edits one
' record of the Eleve table through a registration panel. The registration panel covers identity
' fields, a QR image rebuilt as the name fields change, a photo taken from a file or from camera
' frames, an attached PDF and fingerprint enrollment through the DPFP controls. Queries run on the
' static CommandClass_.con, which cc.Connect opens and ChargerEleve closes in its Finally. Most
' lookups are filtered by the text of lab_IdEcole, Lab_annee and Lab_Cycle, so those labels must
' be filled before ExecuterRemplissageVisuel or a save runs. The form draws its own title bar:
' dragging Panel2 moves it, and btnmax toggles between the screen's working area and the saved
' bounds.
Imports System.Data.SQLite
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO
Imports AForge.Video
Imports DPFP
Imports DPFP.Gui
Imports NHunspell

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared helper whose Connect opens the static CommandClass_.con that the queries in this form
    ''' use; it also builds IDs and QR images and resets controls.
    ''' </summary>
    Public cc As New CommandClass_
    Dim GB As New BulletinGenerator

    ''' <summary>
    ''' Gate for Video_NewFrame: camera frames reach the photo box only while this holds "EnCours",
    ''' and it starts at "Arret".
    ''' </summary>
    Dim etatCamera As String = "Arret"

    Friend WithEvents lblMessage As New Label
    ''' <summary>
    ''' Both Hunspell files are resolved against the executable's folder, not the working directory,
    ''' and Acces_Dictionnaires shows both paths if loading fails.
    ''' </summary>
    Dim dictAff As String = Path.Combine(Application.StartupPath, "Dictionaries\fr_FR.aff")
    Dim dictDic As String = Path.Combine(Application.StartupPath, "Dictionaries\fr_FR.dic")
    Dim hunspell As Hunspell
    Dim WithEvents checkTimer As New Timer With {
        .Interval = 700
    }
    ''' <summary>
    ''' Matches runs of letters, combining marks, apostrophes and hyphens, so "aujourd'hui" or
    ''' "peut-être" each count as a single word.
    ''' </summary>
    Dim wordPattern As String = "[\p{L}\p{M}'-]+"
    Dim contextMenu_ As New ContextMenuStrip()
    ''' <summary>
    ''' Set by ChargerEleve to the loaded row's idparent, or to an empty string when the row has
    ''' none.
    ''' </summary>
    Public id_parent_temp As String = ""

    Dim EleveEncours As New Eleve_info
    Dim agentEnCours As New AgentModel

    Dim EcoleEncours As New EcoleModel
    ''' <summary>
    ''' isMaximized records which way btnmax toggles next, and previousBounds holds the window
    ''' bounds to restore.
    ''' </summary>
    Dim isMaximized As Boolean = False
    Dim previousBounds As Rectangle
    Dim newpoint As New System.Drawing.Point
    Public currentForm As Form = Nothing

    ''' <summary>
    ''' Holds the Dossier bytes of the last record ChargerEleve loaded; each load disposes the
    ''' previous stream before replacing it.
    ''' </summary>
    Public pdfTempStream As MemoryStream = Nothing
    Public frmListe As FrmShowListeEleve
    ''' <summary>
    ''' Photo or logo bytes that serializeByte_User / serializeByte_Ecole fill for the saves.
    ''' </summary>
    Public imgs_user As Byte()
    Private Const WM_SETREDRAW As Integer = 11

    Private myToolTip As New ToolTip()
    Private WithEvents resetTimer As New Timer()

    Private myToolTip1 As New ToolTip()
    Private WithEvents resetTimer1 As New Timer()

#Region "Form Load"
    Private menuReduced As Boolean = False
    Public Rest As Double = 0
    ''' <summary>
    ''' Form1_Load sets fadingOut to True just before it starts Timer3.
    ''' </summary>
    Private fadingOut As Boolean = False
    Private fadingIn As Boolean = False

    Private syncEnCours As Boolean = False

    Dim photo_byte_ As Byte() = Nothing

    Private Shared Function SetProcessDPIAware() As Boolean

    End Function


    ''' <summary>
    ''' Fills the form's selectors and grids through ChargerForm. The class lists, the fee types and
    ''' the statistics are keyed by the school ID label, and several also use the year and cycle
    ''' labels, so those labels must hold values first. The section, option and course lists are
    ''' loaded without a school filter.
    ''' </summary>
    Sub ExecuterRemplissageVisuel()
        ChargerForm.chargerpromotion(lab_IdEcole.Text, coPromotion_E_ins)
        ChargerForm.chargerpromotion(lab_IdEcole.Text, coPromotionE_Ad)
        ChargerForm.chargerpromotion(lab_IdEcole.Text, coPromotionCotation)

        ChargerForm.chargerpromotion(lab_IdEcole.Text, coclassparam)
        ChargerForm.chargerpromotion(lab_IdEcole.Text, copromotion_cote)

        ChargerForm.chargerpromotion(lab_IdEcole.Text, copromotion_Delibe)
        ChargerForm.chargerpromotion(lab_IdEcole.Text, copromotion_procl)
        ChargerForm.chargerpromotion(lab_IdEcole.Text, CoPromotion_Procl_Primaire)

        ChargerForm.chargerpromotion(lab_IdEcole.Text, copromotion_p)
        ChargerForm.chargerpromotion(lab_IdEcole.Text, CoPromotion_Disc)
        ChargerForm.chargerpromotion(lab_IdEcole.Text, CoPromotion_Ad_Reor)


        ChargerForm.charger_Option_Section("Section", "Section", ListBox_Section_prog)
        ChargerForm.charger_Option_Section("Option_", "Option_", ListBox_Option_prog)
        ChargerForm.charger_Option_Section("Cours_Global", "Cours", ListBox_cours_prog)
        ChargerForm.charger_Option_Section("Cours_Global", "Cours", ListBox1)

        ChargerForm.charger_Option_Section_param("Section", "Section", CoSection_progr)
        ChargerForm.charger_Option_Section_param("option_", "option_", coOption_)
        ChargerForm.charger_Option_Section_param("Section", "Section", coSection)

        ChargerForm.afficher_User_listview(lab_IdEcole.Text, Lab_Cycle.Text, ListView1)

        ChargerForm.StatistiqueEleve(lab_IdEcole.Text, Lab_annee.Text)
        ChargerForm.StatistiqueTotaux(lab_IdEcole.Text, Lab_annee.Text)
        ChargerForm.StatistiqueTotauxGraph(lab_IdEcole.Text, Lab_annee.Text)
        ChargerForm.StatistiqueElevePrincipal(lab_IdEcole.Text, Lab_annee.Text, Lab_Cycle.Text)
        ChargerForm.StatistiqueTotauxGraphHistTransparent(lab_IdEcole.Text, Lab_annee.Text)

        ChargerForm.Lister_Type_Frais(ListBox3, CoType_frais, CoTypefrais_F, Lab_annee.Text, lab_IdEcole.Text, Lab_Cycle.Text)
        ChargerForm.Autocomplete_Eleve_Finance(txtrehercherE_F)
        ChargerForm.Afficher_les_Ecoles(txtRechercehe_ecole_User_conf)
        ChargerForm.Autocomplete_Eleve_Finance(txtrehercherE_F)
        ChargerForm.Autocomplete_Eleve_Finance(txtRchercher_E_Ad_Reor)
        ChargerForm.Autocomplete_Eleve_Finance(txtRecherche_carte_eleve)
        ChargerForm.load_annee_palmares(coannee_scolaire)
        ChargerForm.afficher_User(lab_IdEcole.Text, Lab_Cycle.Text, dtgv_User)
        ChargerForm.afficher_Userconfig(dtgv_User_conf)
        ChargerForm.afficher_User_beltarix(dtgv_user_beltarix)
        ChargerForm.afficher_User_beltarix_listview(ListView2)
        ChargerForm.afficher_Ecole_configure(dtgv_Ecole_)
        ChargerForm.afficher_trace_users_beltarix(dtgv_users_beltarix)
        ChargerForm.charger_classe_dans_listbox("Promotion", "Sigle", ListBox4)
        AfficherStatistiquesSexe()

        ' Repaints the child panel once every list has been filled.
        PanelchildreenForm.Refresh()
    End Sub

    ''' <summary>
    ''' Empties a table with DELETE, which removes the rows but keeps the table. Each "]" in the
    ''' name is doubled so the name stays inside the brackets, for example "a]b" becomes "[a]]b]".
    ''' Any error is only shown in a message box.
    ''' </summary>
    Public Sub delete_Tab(Table As String)
        Dim StrSQL As New SQLiteCommand
        Try
            CC.Connect()
            StrSQL.Connection = CommandClass_.con
            ' Requête de suppression de la table dans la base de données
            StrSQL.CommandText = "delete from [" & Table.Replace("]", "]]") & "]"
            ' Exécution de la requête
            StrSQL.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' After minimizing, also hides frmListe, but only when it exists and has not been disposed, so
    ''' the list window does not stay on screen alone.
    ''' </summary>
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        Try
            ' Réduire la fenêtre
            Me.WindowState = FormWindowState.Minimized

            ' Vérifier si la fenêtre est minimisée
            If Me.WindowState = FormWindowState.Minimized Then
                ' Masquer l'autre fenêtre
                If frmListe IsNot Nothing AndAlso Not frmListe.IsDisposed Then
                    frmListe.Hide()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Instead of setting WindowState, fills the working area of the screen the form is on, so the
    ''' taskbar stays visible; the next click puts back the bounds saved on the way in.
    ''' </summary>
    Private Sub btnmax_Click(sender As Object, e As EventArgs) Handles btnmax.Click
        If Not isMaximized Then
            previousBounds = Me.Bounds
            Me.Bounds = Screen.FromControl(Me).WorkingArea
            isMaximized = True

        Else

            Me.Bounds = previousBounds
            isMaximized = False
        End If
    End Sub

    ''' <summary>
    ''' Moves the window while any of the three mouse buttons is held. The offset captured in
    ''' Panel2_MouseDown keeps the grabbed point under the cursor: with the cursor at (500,300) and
    ''' the form at (400,250) on mouse down, x=100 and y=50, and a move to (520,310) puts the form
    ''' at (420,260).
    ''' </summary>
    Private Sub Panel2_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel2.MouseMove
        If e.Button = MouseButtons.Left Then
            newpoint = Control.MousePosition
            newpoint.Y -= y
            newpoint.X -= x
            Me.Location = newpoint
        ElseIf e.Button = MouseButtons.Right Then
            newpoint = Control.MousePosition
            newpoint.Y -= y
            newpoint.X -= x
            Me.Location = newpoint
        ElseIf e.Button = MouseButtons.Middle Then
            newpoint = Control.MousePosition
            newpoint.Y -= y
            newpoint.X -= x
            Me.Location = newpoint
        End If
    End Sub

    ''' <summary>
    ''' After the designer setup, switches to DPI scaling and fixes the size at 1284x770, which is
    ''' also the minimum size. SetProcessDPIAware is only called when the OS major version is 6 or
    ''' higher.
    ''' </summary>
    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        Me.AutoScaleMode = AutoScaleMode.Dpi
        Me.Size = New Drawing.Size(1284, 770)
        Me.MinimumSize = Me.Size
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Font = New Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular)
        If Environment.OSVersion.Version.Major >= 6 Then SetProcessDPIAware()
    End Sub

    ''' <summary>
    ''' Runs in this order: collapse the sidebar, show FrmChoix_Ecole in the child panel, open the
    ''' connection, then start the fade timer and Timer1.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToggleSidebar()
        Openchildreform(New FrmChoix_Ecole)

        cc.Connect()
        Dim con = cc.GetSQLiteConnection()

        ' Makes sure each table that SynchronisationManager lists on this connection has its
        ' synced column before any other work uses the store.
        For Each table In SynchronisationManager.ObtenirListeTables(con)
            SynchronisationManager.AjouterColonneSynced(con, table)
        Next


        fadingOut = True
        Timer3.Interval = 50  ' Rapidité de l'animation ajustable (ms)
        Timer3.Start()

        Timer1.Start()
    End Sub

#Region "Fonction d'Ajout d'Element"


    ''' <summary>
    ''' Loads the French Hunspell dictionaries and sets up txtMessage with the spelling context
    ''' menu. If loading throws, the method returns after the error box, so txtMessage keeps its old
    ''' font and gets no context menu or Opening handler.
    ''' </summary>
    Public Sub Acces_Dictionnaires()
        Try
            hunspell = New Hunspell(dictAff, dictDic)
        Catch ex As Exception
            MessageBox.Show("Impossible de charger les dictionnaires. Vérifie le chemin: " & dictAff & " / " & dictDic & vbCrLf & ex.Message,
                        "Erreur",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
            Return
        End Try

        txtMessage.Font = New System.Drawing.Font("Segoe UI", 11) ' mets la police un peu plus grande
        txtMessage.WordWrap = True
        txtMessage.ScrollBars = RichTextBoxScrollBars.Vertical
        txtMessage.ContextMenuStrip = contextMenu_

        AddHandler contextMenu_.Opening, AddressOf ContextMenu_Opening
    End Sub

#End Region

    ''' <summary>
    ''' Returns a task that completes after ms milliseconds, for use with Await to pause without
    ''' blocking the UI thread.
    ''' </summary>
    Private Function PointDeTempsAsync(ByVal ms As Integer) As Task
        Return Task.Delay(ms)
    End Function


    Public Sub dessinerListe_cotation()

    End Sub

#Region "Effetuer certaines verification de Text avant d'enregistrer un element"


    ''' <summary>
    ''' Each of the three name boxes rebuilds the QR from "Id : &lt;id&gt;", a line break, then nom,
    ''' postnom and prenom separated by spaces; for example ID E0001 and "Kabila Mwamba Jean" give
    ''' "Id : E0001" and "Kabila Mwamba Jean" on two lines. Nothing happens when the edited box is
    ''' empty, so the previous QR stays.
    ''' </summary>
    Private Sub txtpostnom_TextChanged(sender As Object, e As EventArgs) Handles txtpostnom_E_Ins.TextChanged
        If txtpostnom_E_Ins.Text <> "" Then
            cc.GenererQRCode("Id : " + txtid_E_Ins.Text + vbCrLf + txtnom_E_Ins.Text + " " + txtpostnom_E_Ins.Text + " " + txtprenom_E_Ins.Text, Pic_QR_E)
        End If
    End Sub
#End Region

#Region "Ajout des elements d'un eleve"

    ''' <summary>
    ''' Clears the form and unchecks T_Inscription, enables the identity panel and asks create_ID
    ''' for a new ID, passing "E", "eleve", 5 and the school ID. Until a name is typed, the QR holds
    ''' only that ID.
    ''' </summary>
    Private Sub Guna2ImageButton1_Click(sender As Object, e As EventArgs) Handles btnnew_E.Click
        cc.annuler(Me)

        cc.Annuler_checked(T_Inscription)

        cc.Enabled_true(Panel_identité_E_Ins)
        txtid_E_Ins.Text = cc.create_ID("E", "eleve", 5, lab_IdEcole.Text)
        cc.GenererQRCode(txtid_E_Ins.Text, Pic_QR_E)
        photo.Image = My.Resources.image__2_
        BtnEnregistrer_ins.Enabled = True
        BtnEnregistrer_ins.Text = "Enregistrer"
        btnAdd_Finger_E.Checked = False
    End Sub

    Private Sub txtnom_E_Ins_TextChanged(sender As Object, e As EventArgs) Handles txtnom_E_Ins.TextChanged
        If txtnom_E_Ins.Text <> "" Then
            cc.GenererQRCode("Id : " + txtid_E_Ins.Text + vbCrLf + txtnom_E_Ins.Text + " " + txtpostnom_E_Ins.Text + " " + txtprenom_E_Ins.Text, Pic_QR_E)
        End If

    End Sub

    Private Sub txtprenom_E_Ins_TextChanged(sender As Object, e As EventArgs) Handles txtprenom_E_Ins.TextChanged
        If txtprenom_E_Ins.Text <> "" Then
            cc.GenererQRCode("Id : " + txtid_E_Ins.Text + vbCrLf + txtnom_E_Ins.Text + " " + txtpostnom_E_Ins.Text + " " + txtprenom_E_Ins.Text, Pic_QR_E)
        End If

    End Sub

    ''' <summary>
    ''' The fingerprint button is usable only while an ID is present; clearing the ID also unchecks
    ''' it, so enrollment never runs without an ID.
    ''' </summary>
    Private Sub txtid_E_Ins_TextChanged(sender As Object, e As EventArgs) Handles txtid_E_Ins.TextChanged
        If txtid_E_Ins.Text = "" Then
            btnAdd_Finger_E.Checked = False
            btnAdd_Finger_E.Enabled = False
        Else
            btnAdd_Finger_E.Enabled = True
        End If

    End Sub

#End Region

#Region "Recherche d'un elements specifique"
    ''' <summary>
    ''' Copies the image into a new Bitmap and saves it as JPEG at the given quality, 70 by default,
    ''' into memory, then returns the bytes. Any exception makes it return Nothing, so callers must
    ''' check for that.
    ''' </summary>
    Private Function CompressImageToBytes(sourceImage As Image, Optional qualite As Long = 70) As Byte()
        Try
            Using bmpCompressed As New Bitmap(sourceImage)

                ' 🔹 Obtenir l'encodeur JPEG
                Dim encodeurJPEG As ImageCodecInfo = ObtenirEncodeur(ImageFormat.Jpeg)

                ' 🔹 Paramètres de compression (qualité JPEG)
                Dim paramètresEncodage As New EncoderParameters(1)
                paramètresEncodage.Param(0) = New EncoderParameter(Imaging.Encoder.Quality, qualite)

                ' 🔹 Sauvegarder l'image compressée en mémoire (Stream)
                Using memoryStream As New MemoryStream()
                    bmpCompressed.Save(memoryStream, encodeurJPEG, paramètresEncodage)
                    Return memoryStream.ToArray()
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Scans the installed GDI+ encoders for the one whose FormatID equals the format's Guid, and
    ''' returns Nothing when none matches.
    ''' </summary>
    Private Function ObtenirEncodeur(format As System.Drawing.Imaging.ImageFormat) As System.Drawing.Imaging.ImageCodecInfo
        Dim codecs As System.Drawing.Imaging.ImageCodecInfo() = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
        For Each codec As System.Drawing.Imaging.ImageCodecInfo In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Only stores the chosen PDF's path in txtDossier_E_Ins; cancelling leaves the previous path
    ''' in place.
    ''' </summary>
    Private Sub Guna2ImageButton2_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton2.Click
        Try
            OpenFileDialog2.Title = "Choisir un ficher PDF"
            OpenFileDialog2.Filter = "PDF | *.pdf"
            If OpenFileDialog2.ShowDialog = DialogResult.OK Then

                txtDossier_E_Ins.Text = OpenFileDialog2.FileName

            Else

            End If


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Fills the registration panel from one row of Eleve whose is_deleted is 0. The LEFT JOIN
    ''' keeps rows that have no fp_Eleve entry, and only the first joined row is read. The finger
    ''' mask is reset to 0 first, so a record without a fingerprint never shows the previous one.
    ''' When no row matches, the other fields keep their earlier values.
    ''' </summary>
    Public Sub ChargerEleve(ByVal IdEleve As String)
        Try


            ' Initialisation avant connexion
            cc.Connect()
            EnrollmentControl1.EnrolledFingerMask = 0

            Dim strsql = "
        SELECT e.*, f.FingerMask 
        FROM Eleve e 
        LEFT JOIN fp_Eleve f ON e.IdEleve = f.IdEleve 
        WHERE e.IdEleve = @IdEleve AND e.is_deleted = 0"


            Using cmd As New SQLiteCommand(strsql, CommandClass_.con)
                cmd.Parameters.AddWithValue("@IdEleve", IdEleve)

                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    If dr.Read() Then
                        ' --- Champs de base ---
                        txtid_E_Ins.Text = dr("IdEleve").ToString()
                        txtnom_E_Ins.Text = dr("Nom").ToString()
                        txtpostnom_E_Ins.Text = dr("Postnom").ToString()
                        txtprenom_E_Ins.Text = dr("Prenom").ToString()
                        cosexe_E_Ins.Text = dr("Sexe").ToString()
                        txtLieuNaiss_E_Ins.Text = dr("Lieu_nais").ToString()
                        ' --- DateTimePicker avec parsing ---

                        If Not IsDBNull(dr("Date_nais")) Then
                            Dim strDate = dr("Date_nais").ToString()
                            Dim parsedDate As DateTime

                            ' Formats are tried in order and the first match wins. The registration
                            ' saves dd/MM/yyyy, so that comes first: "03/04/2010" reads as 3 April.
                            Dim formats = {"dd/MM/yyyy", "M/d/yyyy", "MM/dd/yyyy", "M/dd/yyyy", "MM/d/yyyy", "yyyy-MM-dd", "MM-dd-yyyy", "yyyy/MM/dd"}

                            ' 1. Essayer le parsing format exact
                            If DateTime.TryParseExact(strDate, formats, CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                                date_naiss_El_Ins.Value = parsedDate

                                ' 2. Essayer le parsing en-US
                            ElseIf DateTime.TryParse(strDate, New CultureInfo("en-US"), DateTimeStyles.None, parsedDate) Then
                                date_naiss_El_Ins.Value = parsedDate

                                ' 3. Dernière tentative de parsing auto
                            ElseIf DateTime.TryParse(strDate, parsedDate) Then
                                date_naiss_El_Ins.Value = parsedDate

                            Else
                                ' En cas d'échec de tout, valeur par défaut
                                date_naiss_El_Ins.Value = New DateTime(2000, 1, 1)
                            End If
                        End If



                        ' --- Autres textes ---
                        txtnationalité_E_Ins.Text = dr("Nationalite").ToString()
                        txtAdresse_E_Ins.Text = dr("Adresse").ToString()
                        txtE_mail_E_iNs.Text = dr("Email").ToString()
                        txttelephone1_E_Ins.Text = dr("Contact1").ToString()
                        txttelephone2_E_Ins.Text = dr("Contact2").ToString()

                        ' --- Promotion --- (the list shows the classes' sigles)
                        Using cmdP As New SQLiteCommand("SELECT Sigle FROM promotion WHERE idpromotion = @id", CommandClass_.con)
                            cmdP.Parameters.AddWithValue("@id", dr("IdPromotion").ToString())
                            coPromotion_E_ins.Text = Convert.ToString(cmdP.ExecuteScalar())
                        End Using

                        ' --- Parents ---
                        Dim idp As String = dr("idparent").ToString()
                        id_parent_temp = idp
                        If Not String.IsNullOrEmpty(idp) Then
                            ChargerInfosParentDepuisTable(idp)
                        Else
                            ' fallback si aucun ID parent
                            txtNomPere_E_ins.Text = dr("Pere").ToString()
                            txtNomMere_E_Ins.Text = dr("Mere").ToString()
                        End If

                        ' --- Photo ---
                        If Not IsDBNull(dr("Photo")) Then
                            Dim photoBytes = TryCast(dr("Photo"), Byte())
                            If photoBytes IsNot Nothing AndAlso photoBytes.Length > 0 Then
                                Using ms As New MemoryStream(photoBytes)
                                    Using img As Image = Image.FromStream(ms)
                                        photo.Image = New Bitmap(img)
                                    End Using
                                End Using
                            Else
                                photo.Image = My.Resources.image__2_
                            End If
                        Else
                            photo.Image = My.Resources.image__2_
                        End If

                        ' --- Qrcode ---
                        If Not IsDBNull(dr("Qrcode")) Then
                            Dim qrbyte = TryCast(dr("Qrcode"), Byte())
                            If qrbyte IsNot Nothing AndAlso qrbyte.Length > 0 Then
                                Using ms As New MemoryStream(qrbyte)
                                    Using img As Image = Image.FromStream(ms)
                                        Pic_QR_E.Image = New Bitmap(img)
                                    End Using
                                End Using
                            Else
                                Pic_QR_E.Image = Nothing
                            End If
                        Else
                            Pic_QR_E.Image = Nothing
                        End If


                        ' --- Fichier PDF ---
                        If Not IsDBNull(dr("Dossier")) Then
                            Dim pdfbyte = TryCast(dr("Dossier"), Byte())
                            If pdfbyte IsNot Nothing AndAlso pdfbyte.Length > 0 Then
                                If pdfTempStream IsNot Nothing Then
                                    pdfTempStream.Dispose()
                                End If

                                pdfTempStream = New MemoryStream(pdfbyte)

                                ' Copie temporaire du dossier PDF
                                Dim tempPdfPath As String = Path.Combine(Path.GetTempPath(), "tempDossier.pdf")
                                File.WriteAllBytes(tempPdfPath, pdfbyte)

                                ' Affichage du chemin dans la TextBox
                                txtDossier_E_Ins.Text = tempPdfPath
                            Else
                                txtDossier_E_Ins.Text = String.Empty
                            End If
                        Else
                            txtDossier_E_Ins.Text = String.Empty
                        End If


                        ' --- Empreinte Digitale ---
                        Panel_emprint.Enabled = True
                        If Not IsDBNull(dr("FingerMask")) Then
                            EnrollmentControl1.EnrolledFingerMask = Convert.ToInt32(dr("FingerMask"))
                        End If

                    End If
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)

        Finally
            ' Runs on success and on error alike, so later callers must call Connect again before
            ' they use CommandClass_.con.
            If CommandClass_.con.State = ConnectionState.Open Then
                CommandClass_.con.Close()
            End If
        End Try
    End Sub

    ' --- Fonction utilitaire pour chercher et remplir les infos parent ---
    Private Sub ChargerInfosParentDepuisTable(ByVal idp As String)
        Try
            Dim sql = "SELECT pere, mere, adresse, contact FROM parent WHERE idparent = @idp"
            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idp", idp)
                Using dr = cmd.ExecuteReader()
                    If dr.Read() Then
                        txtNomPere_E_ins.Text = dr("pere").ToString()
                        txtNomMere_E_Ins.Text = dr("mere").ToString()
                        txtAdresse_E_Ins.Text = dr("adresse").ToString()
                    End If
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Serializes the enrolled template into bytes and saves it through a new CommandClass_ with
    ''' the current ID, finger mask, school and user. Answering Yes leaves the save button as it is,
    ''' so another finger can be enrolled first; any other answer enables it. The toggle is
    ''' unchecked in both cases.
    ''' </summary>
    Private Sub EnrollmentControl1_OnEnroll(Control As Object, FingerMask As Integer, Template As Template, ByRef EventHandlerStatus As EventHandlerStatus) Handles EnrollmentControl1.OnEnroll
        Try

            Dim modele_empreinte As Byte() = Nothing
            Template.Serialize(modele_empreinte)
            Dim cc_ As New CommandClass_
            cc_.Enrollement_Eleve(txtid_E_Ins.Text, modele_empreinte, FingerMask, lab_IdEcole.Text, Lab_idUtilisateur.Text)
            Dim res As String = MsgBox("Voulez-ajouter une autre empreinte digitale", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Avertissement")
            If res = vbYes Then

            Else
                BtnEnregistrer_ins.Enabled = True
            End If
            btnAdd_Finger_E.Checked = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Detaches the two verification handlers and the enrollment handler, then attaches the one
    ''' named by mode: "enroll", "verify1" or "verify2". Any other string leaves all three detached.
    ''' </summary>
    Private Sub SetActiveControl(mode As String)
        Try

            ' 1. Désactivation sécurisée de tous les gestionnaires
            RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
            RemoveHandler EnrollmentControl1.OnEnroll, AddressOf EnrollmentControl1_OnEnroll


            ' 2. Activation ciblée
            Select Case mode

                Case "enroll"
                    AddHandler EnrollmentControl1.OnEnroll, AddressOf EnrollmentControl1_OnEnroll

                Case "verify1"
                    AddHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete


                Case "verify2"
                    AddHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete


            End Select

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try

    End Sub


    ''' <summary>
    ''' Opens the fingerprint panel and marks the toggle; the verification controls are switched off
    ''' so they do not compete with enrollment for the reader.
    ''' </summary>
    Private Sub Guna2GradientButton2_Click(sender As Object, e As EventArgs) Handles btnAdd_Finger_E.Click
        Try

            Panel_emprint.Enabled = True
            btnAdd_Finger_E.Checked = True


            ' Every verification control, including the one on FrmVerificarion_fp_User_beltarix,
            ' is switched off while a fingerprint is enrolled.
            VerificationControl1.Active = False : VerificationControl2.Active = False : VerificationControl3.Active = False
            VerificationControl4.Active = False : VerificationControl5.Active = False : FrmVerificarion_fp_User_beltarix.VerificationControl1.Active = False


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try


    End Sub

    ''' <summary>
    ''' Offset from the window's top-left corner to the cursor, captured on mouse down and
    ''' subtracted on each drag move.
    ''' </summary>
    Dim x, y As Integer
    Private Sub Panel2_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel2.MouseDown
        x = Control.MousePosition.X - Me.Location.X
        y = Control.MousePosition.Y - Me.Location.Y

    End Sub

    ''' <summary>
    ''' AForge raises NewFrame on its capture thread and the frame is not kept after the handler
    ''' returns, so it is cloned here. BeginInvoke hands the clone to the UI thread, and the old
    ''' image is disposed only after it has been replaced, to free its GDI memory.
    ''' </summary>
    Private Sub Video_NewFrame(sender As Object, eventArgs As NewFrameEventArgs)

        If etatCamera = "EnCours" Then
            Dim frame As Bitmap = CType(eventArgs.Frame.Clone(), Bitmap)
            photo.BeginInvoke(New MethodInvoker(Sub()
                                                    Dim oldImage As Image = photo.Image
                                                    photo.Image = frame
                                                    If oldImage IsNot Nothing Then oldImage.Dispose()
                                                End Sub))
        End If

    End Sub

    ''' <summary>
    ''' Resets the panel to its idle state: the fields are cleared and disabled except the ID box,
    ''' the finger mask goes back to 0 so no stale fingers show, and saving is disabled until the
    ''' next new record or load.
    ''' </summary>
    Private Sub btnFermer_Click(sender As Object, e As EventArgs) Handles btnFermer.Click
        cc.annuler(Me)

        EnrollmentControl1.EnrolledFingerMask = 0
        cc.Annuler_checked(T_Inscription)

        cc.Enabled_false(Panel_identité_E_Ins)
        txtid_E_Ins.Enabled = True
        photo.Image = My.Resources.image__2_
        Pic_QR_E.Image = Nothing
        BtnEnregistrer_ins.Text = "Enregistrer"
        btnAdd_Finger_E.Checked = False
        BtnEnregistrer_ins.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the search window modally and passes this form to it.
    ''' </summary>
    Private Sub Guna2ImageButton3_Click(sender As Object, e As EventArgs)
        ' Créer une instance du formulaire de recherche
        Dim SearchForm As New FrmRechercher_Eleve(Me)
        SearchForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' A loaded picture is zoomed to fit and check_photo_ is ticked; cancelling the dialog unticks
    ''' it. A file that cannot be read leaves the current image and the tick unchanged.
    ''' </summary>
    Private Sub photo_Click(sender As Object, e As EventArgs) Handles photo.Click
        Try
            OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog1.Title = "Choisir une image"

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                Try
                    photo.Image = Image.FromFile(OpenFileDialog1.FileName)
                    photo.SizeMode = PictureBoxSizeMode.Zoom
                    check_photo_.Checked = True
                Catch ex As Exception
                    MessageBox.Show("Impossible de charger l'image : " & ex.Message)
                End Try
            Else
                check_photo_.Checked = False
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
