Imports System.Reflection
Imports Newtonsoft.Json.Linq

''' <summary>
''' Sync with the school server (the stand-in started by tests/run.sh). The other machine
''' that shares the server is played by the program's own client (ApiHelper), as that machine's
''' sync would push and pull.
''' </summary>
Public Class SyncTests
    ''' <summary>
    ''' The program's sync log. Tests count the lines holding a given phrase before and after an
    ''' action, so only a line written by that action makes the count grow.
    ''' </summary>
    Private Shared ReadOnly Journal As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX", "sync_log.txt")

    Private Shared Function EnCours() As Boolean
        ' Reads SyncManager's private shared flag through reflection, so a test can tell whether a
        ' sync is running; GetValue(Nothing) because the field is static.
        Return CBool(GetType(SyncManager).GetField("syncEnCours", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
    End Function

    ''' <summary>Waits for any running sync to end, starts one and waits for its end.</summary>
    Private Shared Sub Synchroniser(declencher As Action)
        ' First wait until no sync runs, so the end of an earlier sync is not taken for the end of
        ' this one.
        Attendre(Function() Not EnCours(), 180)
        Sur(declencher)
        ' Waits up to 30 seconds for the flag to rise before waiting for it to fall; without this
        ' step the last wait could pass at once, before the triggered sync had even started.
        Attendre(Function() EnCours(), 30)
        Attendre(Function() Not EnCours(), 180)
    End Sub

    Private Shared Function Heure(d As Date) As String
        ' Text for updated_at in both local rows and server pushes; HH is the 24-hour clock, and
        ' the value stops at whole seconds.
        Return d.ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    Private Shared Function Eleve(id As String, nom As String, maj As Date) As Dictionary(Of String, Object)
        ' A pupil row in the shape the API takes, always in school ECB001 and not deleted; callers
        ' add keys such as Photo or Surnom before sending.
        Return New Dictionary(Of String, Object) From {{"ideleve", id}, {"Nom", nom}, {"Prenom", "Test"}, {"IdEcole", "ECB001"}, {"updated_at", Heure(maj)}, {"is_deleted", 0}}
    End Function

    ''' <summary>A pupil saved on this machine, not yet sent.</summary>
    Private Shared Sub EleveLocal(id As String, nom As String, maj As Date)
        ' synced = 0 marks the row as waiting to be sent; INSERT OR REPLACE lets a test write a
        ' local version over a pupil already pushed to the server, as with ELB905 and ELB906.
        Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Prenom, IdEcole, updated_at, is_deleted, synced) VALUES (@p0, @p1, 'Test', 'ECB001', @p2, 0, 0)", id, nom, Heure(maj))
    End Sub

    ''' <summary>The other machine's push.</summary>
    Private Shared Sub Envoyer(table As String, ParamArray lignes() As Dictionary(Of String, Object))
        ' The test fails at once if the push is refused, so later checks never run against server
        ' data that is not there.
        Assert.True(New ApiHelper().SendBatchToAPI(table, lignes.ToList()))
    End Sub

    ''' <summary>A row as the other machine pulls it from the server, or Nothing.</summary>
    Private Shared Function AuServeur(table As String, cle As String, valeur As String) As JObject
        ' A cursor at 1970-01-01 00:00:00 asks for every row changed since then, which is the
        ' whole table.
        Dim reponse = JObject.Parse(New ApiHelper().GetRawJson(table, "1970-01-01 00:00:00"))
        ' Picks the first row whose key column, as text, equals the value; FirstOrDefault gives
        ' Nothing when no row matches, which the Assert.Null checks rely on.
        Return reponse("data").Children(Of JObject)().FirstOrDefault(Function(r) CStr(r(cle)) = valeur)
    End Function

    Private Shared Function NomLocal(id As String) As String
        Dim t = Sql("SELECT Nom FROM eleve WHERE ideleve = @p0", id)
        ' Nothing when the pupil is not stored, so a test can assert that a row has not arrived
        ' yet.
        Return If(t.Rows.Count = 0, Nothing, CStr(t.Rows(0)(0)))
    End Function

    ''' <summary>The address of a port of this machine that nothing listens on.</summary>
    Private Shared Function AdresseLibre() As String
        ' Port 0 lets the system choose a free port; once the listener stops, the port is free
        ' again, so nothing answers at the returned address unless Relais listens there.
        Dim port As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim adresse = $"http://127.0.0.1:{CType(port.LocalEndpoint, Net.IPEndPoint).Port}/"
        port.Stop()
        Return adresse
    End Function

    Private Shared Function Attente() As Form
        ' The visible sync wait window, if one is open; Nothing when none shows.
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) TypeOf x Is FrmSyncWait AndAlso x.Visible)
    End Function

    <Fact>
    Public Sub Le_demarrage_amene_ce_qu_une_autre_machine_a_enregistre()
        Programme.Demarrer()
        Dim photo As Byte() = {1, 2, 3, 250}
        Envoyer("ecole", New Dictionary(Of String, Object) From {{"idecole", "ECB900"}, {"Nom_Ecole", "Lycée du Nord B"}, {"updated_at", Heure(Date.UtcNow)}, {"is_deleted", 0}})
        Dim pupille = Eleve("ELB900", "Kabila", Date.UtcNow)
        ' The photo travels as base64 in the JSON; the check on the stored blob shows that the
        ' same four bytes come back.
        pupille("Photo") = Convert.ToBase64String(photo)
        Envoyer("eleve", pupille)
        Sur(Sub() F.Openchildreform(New FrmChoix_Ecole()))
        Attendre(Function() TypeOf F.currentForm Is FrmChoix_Ecole AndAlso F.currentForm.Visible)
        Dim nettoyages = Function() File.ReadAllLines(Journal).Count(Function(l) l.Contains("Nettoyage du serveur lancé"))
        ' Counted before the startup runs, so the wait near the end needs a cleanup line written
        ' by this sync.
        Dim avant = nettoyages()

        ' As at the program's start (Form1_Load): Timer3 fades the window out, then runs the sync.
        Attendre(Function() Not EnCours(), 180)
        Sur(Sub()
                ' Sets the private fadingOut flag and starts Timer3, as startup does, so the
                ' timer's path from fade-out to sync runs as it does at launch.
                GetType(Form1).GetField("fadingOut", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(F, True)
                F.Timer3.Start()
            End Sub)
        ' Waits first for the wait window to appear; checking only EnCours could pass before the
        ' timer had started the sync.
        Attendre(Function() Attente() IsNot Nothing, 30)
        Attendre(Function() Not EnCours() AndAlso Attente() Is Nothing, 180)

        Assert.Equal("Lycée du Nord B", Sql("SELECT Nom_Ecole FROM ecole WHERE idecole = 'ECB900'").Rows(0)(0))
        Assert.Equal(photo, CType(Sql("SELECT Photo FROM eleve WHERE ideleve = 'ELB900'").Rows(0)(0), Byte()))
        ' Read through Sur, on the thread that owns the combo box.
        Assert.Contains("Lycée du Nord B", Sur(Function() CType(F.currentForm, FrmChoix_Ecole).coEcole.AutoCompleteCustomSource.Cast(Of String).ToList()))
        Attendre(Function() nettoyages() > avant)
        ' The window must be back at full opacity with Timer3 stopped, so the fade-out has been
        ' undone.
        Attendre(Function() F.Opacity = 1 AndAlso Not F.Timer3.Enabled)
    End Sub

    <Fact>
    Public Sub Serveur_arrete_le_programme_le_dit_continue_et_envoie_l_eleve_ensuite()
        Programme.Demarrer()
        ' Both settings are saved here so that the Finally block restores the real server for what
        ' follows.
        Dim url = Global.RENNEREX.My.Settings.UrlInternet, base = Global.RENNEREX.My.Settings.BaseURL
        ' Both URLs point at a port where nothing listens, so every request fails to connect.
        Dim arrete = AdresseLibre()
        Attendre(Function() Not EnCours(), 180)
        Try
            Global.RENNEREX.My.Settings("UrlInternet") = arrete
            Global.RENNEREX.My.Settings("BaseURL") = arrete & "barreau/"
            EleveLocal("ELB901", "Tshisekedi", Date.UtcNow)
            SyncManager.SyncManuelle_instantane()
            ' Clears the recorded messages, so DernierMessage returns only what the button click
            ' shows.
            ViderMessages()
            Sur(Sub() F.BtnSync_manager.PerformClick())
            Assert.Contains("pas d’internet", DernierMessage())
            Assert.False(EnCours())
            ' 0L because SQLite gives integers back as Long; a plain 0 would be an Integer and the
            ' check would fail on its type.
            Assert.Equal(0L, Sql("SELECT synced FROM eleve WHERE ideleve = 'ELB901'").Rows(0)(0))
        Finally
            Global.RENNEREX.My.Settings("UrlInternet") = url
            Global.RENNEREX.My.Settings("BaseURL") = base
        End Try
        ' The next saves send the pupil that waited; two saves close together run one sync.
        Dim debuts = Function() File.ReadAllLines(Journal).Count(Function(l) l.Contains("DÉMARRAGE SYNCHRONISATION"))
        Attendre(Function() Not EnCours(), 180)
        Dim avant = debuts()
        ' Two triggers 300 ms apart must add exactly one start line to the log: the second one
        ' does not begin a sync of its own.
        Synchroniser(Sub()
                         SyncManager.SyncManuelle_instantane()
                         Threading.Thread.Sleep(300)
                         SyncManager.SyncManuelle_instantane()
                     End Sub)
        Assert.Equal(avant + 1, debuts())
        Assert.Equal("Tshisekedi", CStr(AuServeur("eleve", "ideleve", "ELB901")("Nom")))
        ' The pupil that waited is now on the server and is marked as sent here.
        Assert.Equal(1L, Sql("SELECT synced FROM eleve WHERE ideleve = 'ELB901'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub La_connexion_admin_lance_la_synchronisation_toutes_les_trois_minutes()
        ' An admin login, confirmed with a fingerprint, must arm a three-minute sync timer whose
        ' tick sends the local pupil and shows no message.
        Programme.Demarrer()
        Dim empreinte = Text.Encoding.UTF8.GetBytes("DPFP-STAND-IN-TEMPLATE:adminb-index")
        Sql("INSERT OR REPLACE INTO users (iduser, Prenom, Nom, Login_, Password_, Etat, fp_User, updated_at, is_deleted) VALUES ('USB900', 'Admin', 'Sync', 'adminb', 'pwb', 'actif', @p0, datetime('now'), 0)", empreinte)
        EleveLocal("ELB902", "Lumumba", Date.UtcNow)
        Sur(Sub() F.Openchildreform(Global.RENNEREX.My.MyProject.Forms.FrmConnexion_Admin))
        Attendre(Function() TypeOf F.currentForm Is FrmConnexion_Admin AndAlso F.currentForm.Visible)
        Sur(Sub()
                Dim admin = CType(F.currentForm, FrmConnexion_Admin)
                admin.txtLogin.Text = "adminb"
                admin.txtPassword.Text = "pwb"
                admin.btnConnecter.PerformClick()
            End Sub)
        Attendre(Function() TypeOf F.currentForm Is FrmVerificarion_fp_User_beltarix AndAlso F.currentForm.Visible)
        Sur(Sub() CType(F.currentForm, FrmVerificarion_fp_User_beltarix).VerificationControl1.PlaceFinger("adminb-index"))
        ' syncTimer is a private shared field of SyncManager and is read through reflection.
        Dim minuterie = CType(GetType(SyncManager).GetField("syncTimer", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Timer)
        Attendre(Function() minuterie.Enabled)
        ' 3 * 60 * 1000 = 180000 ms, which is three minutes.
        Assert.Equal(3 * 60 * 1000, minuterie.Interval)

        ViderMessages()
        ' OnTick is a protected member of Timer; calling it through reflection raises Tick now
        ' instead of after three minutes.
        Synchroniser(Sub() minuterie.GetType().GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(minuterie, {EventArgs.Empty}))
        Assert.NotNull(AuServeur("eleve", "ideleve", "ELB902"))
        ' An empty last message: the timed sync ends without showing anything.
        Assert.Equal("", DernierMessage())
    End Sub

    <Fact>
    Public Sub Une_synchronisation_suit_le_curseur_et_garde_la_derniere_ecriture()
        Programme.Demarrer()
        Synchroniser(Sub() SyncManager.SyncManuelle_instantane())
        ' The end of the first sync; the pushed rows below are dated from it.
        Dim fin = Date.UtcNow
        ' Written on the server during the sync that just ended, after its pupils were pulled.
        Envoyer("eleve", Eleve("ELB903", "Pendant", fin.AddSeconds(-2)), Eleve("ELB904", "Avant", fin.AddDays(-1)),
                Eleve("ELB905", "Serveur ancien", fin.AddHours(-1)), Eleve("ELB906", "Serveur récent", fin))
        ' ELB905 is newer here than on the server by an hour, and ELB906 is older by an hour;
        ' after the sync the newer version must hold on both sides.
        EleveLocal("ELB905", "Local récent", fin)
        EleveLocal("ELB906", "Local ancien", fin.AddHours(-1))

        Synchroniser(Sub() SyncManager.SyncManuelle_instantane())
        Assert.Equal("Pendant", NomLocal("ELB903"))
        ' ELB904 is dated a day before the cursor, so this incremental sync leaves it behind until
        ' the full sync.
        Assert.Null(NomLocal("ELB904"))
        Assert.Equal("Local récent", NomLocal("ELB905"))
        Assert.Equal("Local récent", CStr(AuServeur("eleve", "ideleve", "ELB905")("Nom")))
        Assert.Equal("Serveur récent", NomLocal("ELB906"))
        Assert.Equal("Serveur récent", CStr(AuServeur("eleve", "ideleve", "ELB906")("Nom")))

        ' A pull that fails keeps the cursor back, so its rows come with a later sync: here the
        ' server cannot read its pupils, then sends one with a column this machine lacks yet.
        Envoyer("eleve", Eleve("ELB909", "Panne", Date.UtcNow))
        Dim fichier = Path.Combine(CommunicationTests.Serveur, "eleve.json")
        Dim contenu = File.ReadAllText(fichier)
        ' A lone "[" cannot be read as JSON by the server; the Finally block puts the content back
        ' so later syncs and tests see it.
        File.WriteAllText(fichier, "[")
        Try
            Synchroniser(Sub() SyncManager.SyncManuelle_instantane())
        Finally
            File.WriteAllText(fichier, contenu)
        End Try
        ' The failed pull stored nothing, and the cursor stays back for ELB909.
        Assert.Null(NomLocal("ELB909"))
        Dim nouveau = Eleve("ELB910", "Colonne", Date.UtcNow)
        nouveau("Surnom") = "Kadogo"
        Envoyer("eleve", nouveau)
        Synchroniser(Sub() SyncManager.SyncManuelle_instantane())
        ' Surnom is not yet a column here, so this pull fails as well and ELB910 is not stored.
        Assert.Null(NomLocal("ELB910"))
        Sql("ALTER TABLE eleve ADD COLUMN Surnom TEXT")
        ' With the column added, the next sync brings both rows that earlier pulls missed.
        Synchroniser(Sub() SyncManager.SyncManuelle_instantane())
        Assert.Equal("Panne", NomLocal("ELB909"))
        Assert.Equal("Colonne", NomLocal("ELB910"))

        ' The full sync (inscription tab) clears the cursor and brings the older row too.
        OuvrirSession("Sécondaire", "ECB001", "Lycée Sync", "USB001", "synchro")
        ViderMessages()
        Synchroniser(Sub()
                         ' Selects the administration menu, then its inscription tab, before
                         ' clicking that tab's full-sync button.
                         F.Menu_.SelectedTab = F.T_Administration
                         F.Menu_S.SelectedTab = F.T_Inscription
                         F.Guna2ImageButton8.PerformClick()
                     End Sub)
        Assert.Equal("Avant", NomLocal("ELB904"))
        ' Waited for rather than asserted, since the success message can come after the flag
        ' falls.
        Attendre(Function() DernierMessage().Contains("Synchronisation terminée avec succès"))
    End Sub

    ''' <summary>An admin with no right, as another machine left it on the server, pulled here.</summary>
    Private Shared Sub AdminDuServeur(id As String, login As String)
        ' The admin and its previlege_user row with both rights at 0 are pushed; the admin session
        ' and sync that follow pull them here.
        Envoyer("users", New Dictionary(Of String, Object) From {{"iduser", id}, {"Prenom", "Paul"}, {"Nom", login}, {"Login_", login}, {"Password_", "pw"}, {"Etat", "actif"}, {"updated_at", Heure(Date.UtcNow)}, {"is_deleted", 0}})
        Envoyer("previlege_user", New Dictionary(Of String, Object) From {{"iduser", id}, {"Recensement", 0}, {"Reglage", 0}, {"updated_at", Heure(Date.UtcNow)}, {"is_deleted", 0}})
        AdminTests.OuvrirSessionAdmin()
        Synchroniser(Sub() SyncManager.SyncManuelle_instantane())
    End Sub

    ''' <summary>Gives the admin these two rights in the access tab and saves (a sync starts).</summary>
    Private Shared Sub Donner(id As String, login As String, recensement As Boolean, reglage As Boolean)
        AdminTests.ChoisirAdminAcces(id, login)
        Sur(Sub()
                F.check_Recensement.Checked = recensement
                F.check_Reglage.Checked = reglage
            End Sub)
        ' Checking the two boxes and clicking validate saves the rights, and that save starts a
        ' sync.
        Appuyer(Function() F.btnValider_Acces_beltarix)
    End Sub

    Private Shared Function Droits(id As String) As String
        Dim r = Sql("SELECT Recensement, Reglage FROM previlege_user WHERE iduser = @p0", id).Rows(0)
        Dim s = AuServeur("previlege_user", "iduser", id)
        ' Returns "local / server"; for example, rights given as True then False read "True False
        ' / True False". Local integers go through CBool, and server JSON through Value(Of
        ' Boolean).
        Return $"{CBool(r(0))} {CBool(r(1))} / {s("Recensement").Value(Of Boolean)()} {s("Reglage").Value(Of Boolean)()}"
    End Function

    <Fact>
    Public Sub Les_droits_donnes_a_un_admin_venu_du_serveur_y_arrivent_et_restent()
        AdminDuServeur("ADB910", "admin910")
        Donner("ADB910", "admin910", True, False)
        ' The access tab's refresh: a full sync, which pulls every row again.
        Synchroniser(Sub()
                         ' PerformClick does nothing on a button that cannot be selected, so the
                         ' button is shown first.
                         Montrer(F.Guna2ImageButton12)
                         F.Guna2ImageButton12.PerformClick()
                     End Sub)
        ' The rights hold both here and on the server after every row is pulled again.
        Assert.Equal("True False / True False", Droits("ADB910"))
    End Sub

    ''' <summary>
    ''' Stands between the program and the school server while BaseURL points at it: passes every
    ''' request on, but holds the pushes of the table named until Relacher is set.
    ''' </summary>
    Private NotInheritable Class Relais
        Implements IDisposable
        ''' <summary>
        ''' Retenue is set when the held push arrives; Relacher lets it go on.
        ''' </summary>
        Public ReadOnly Retenue As New Threading.ManualResetEventSlim(False)
        Public ReadOnly Relacher As New Threading.ManualResetEventSlim(False)
        Private ReadOnly ecoute As New Net.HttpListener()
        ''' <summary>
        ''' BaseURL and UrlInternet are read before the constructor changes BaseURL, so Dispose
        ''' restores the original and requests go on to the real server.
        ''' </summary>
        Private ReadOnly base As String = Global.RENNEREX.My.Settings.BaseURL
        Private ReadOnly serveur As String = Global.RENNEREX.My.Settings.UrlInternet.TrimEnd("/"c)

        Public Sub New(table As String)
            Dim adresse = AdresseLibre()
            ecoute.Prefixes.Add(adresse)
            ecoute.Start()
            ' The program now sends its API calls to the relay, under the same "barreau/" path.
            Global.RENNEREX.My.Settings("BaseURL") = adresse & "barreau/"
            Task.Run(Sub()
                         While ecoute.IsListening
                             Dim ctx = ecoute.GetContext()
                             ' Each request runs on its own task, so a held push does not block
                             ' other requests, such as the pulls.
                             Task.Run(Sub() Passer(ctx, table))
                         End While
                     End Sub)
        End Sub

        Private Sub Passer(ctx As Net.HttpListenerContext, table As String)
            ' Only a POST whose URL ends in "table=" plus the table name is held; Retenue is set
            ' before the wait, so the test knows that push is in flight.
            If ctx.Request.HttpMethod = "POST" AndAlso ctx.Request.RawUrl.EndsWith("table=" & table) Then
                Retenue.Set()
                Relacher.Wait()
            End If
            ' The raw path and query are appended to UrlInternet with its trailing slash trimmed,
            ' so the joined address has no double slash.
            Using client As New Net.Http.HttpClient(), demande As New Net.Http.HttpRequestMessage(New Net.Http.HttpMethod(ctx.Request.HttpMethod), serveur & ctx.Request.RawUrl)
                ' Only the API key header and the body are passed on; the status and body of the
                ' reply are copied back.
                demande.Headers.Add("X-API-KEY", ctx.Request.Headers("X-API-KEY"))
                If ctx.Request.HasEntityBody Then demande.Content = New Net.Http.StreamContent(ctx.Request.InputStream)
                Dim reponse = client.SendAsync(demande).Result
                Dim corps = reponse.Content.ReadAsByteArrayAsync().Result
                ctx.Response.StatusCode = CInt(reponse.StatusCode)
                ctx.Response.OutputStream.Write(corps, 0, corps.Length)
                ctx.Response.Close()
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Relacher is set first, so a held request is not left waiting forever.
            Relacher.Set()
            Global.RENNEREX.My.Settings("BaseURL") = base
            ecoute.Close()
        End Sub
    End Class

    <Fact>
    Public Sub Un_enregistrement_fait_pendant_la_synchronisation_du_precedent_reste_et_part_ensuite()
        AdminDuServeur("ADB911", "admin911")
        Using relais As New Relais("previlege_user")
            ' The first save starts a sync that the relay holds while it pushes previlege_user.
            Donner("ADB911", "admin911", True, False)
            ' The first save's sync has read the row and is sending it: the second save comes now.
            Assert.True(relais.Retenue.Wait(TimeSpan.FromSeconds(90)))
            ' Over one second passes, so the two saves do not fall in the same second.
            Threading.Thread.Sleep(1100)
            Donner("ADB911", "admin911", False, True)
            relais.Relacher.Set()
            Attendre(Function() Not EnCours(), 180)
        End Using
        ' The held sync carried only the first save to the server; the second stays here with its
        ' own values.
        Assert.Equal("False True / True False", Droits("ADB911"))
        Synchroniser(Sub() SyncManager.SyncManuelle_instantane())
        ' The next sync carries the second save to the server.
        Assert.Equal("False True / False True", Droits("ADB911"))
    End Sub

    <Fact>
    Public Sub La_notification_arrive_au_serveur()
        Programme.Demarrer()
        ' The label is made on the UI thread, where the notification call writes its result.
        Dim etiquette = Sur(Function() New Label())
        Sur(Sub() VonageMultiChannelVB.PushNotificationDirect("ECB001", "ELB900", "", "Réunion B", "Les parents sont invités.", etiquette))
        Assert.Equal("notification envoyé avec succès !", etiquette.Text)
        Assert.Equal("Les parents sont invités.", CStr(AuServeur("notification", "titre", "Réunion B")("message")))
    End Sub

    <Fact>
    Public Sub Une_cle_API_refusee_n_envoie_ni_ne_recoit_rien()
        Programme.Demarrer()
        Dim cle = ApiHelper.ApiKey
        Dim etiquette = Sur(Function() New Label())
        Try
            ApiHelper.ApiKey = "cle-refusee"
            Assert.False(New ApiHelper().SendBatchToAPI("eleve", {Eleve("ELB907", "Refusé", Date.UtcNow)}.ToList()))
            Assert.Contains("401", Assert.ThrowsAny(Of Exception)(Function() New ApiHelper().GetRawJson("eleve", "1970-01-01 00:00:00")).Message)
            Sur(Sub() VonageMultiChannelVB.PushNotificationDirect("ECB001", "", "", "Refus B", "-", etiquette))
            Assert.Equal("notification non envoyé avec succès !", etiquette.Text)
        Finally
            ' The good key is restored, so the checks below can read the server and confirm that
            ' nothing arrived.
            ApiHelper.ApiKey = cle
        End Try
        Assert.Null(AuServeur("eleve", "ideleve", "ELB907"))
        Assert.Null(AuServeur("notification", "titre", "Refus B"))
    End Sub

    <Fact>
    Public Sub Quitter_synchronise_puis_ferme()
        Programme.Demarrer()
        EleveLocal("ELB908", "Mobutu", Date.UtcNow)
        Dim fermeture As Boolean, attenteVue As Boolean
        ' The test refuses the program's exit, so that the other tests keep their program.
        Dim refuser As FormClosingEventHandler = Sub(s, e)
                                                      ' Only exits through Application.Exit are cancelled;
                                                      ' any other close of the window goes through.
                                                      If e.CloseReason <> CloseReason.ApplicationExitCall Then Return
                                                      fermeture = True
                                                      e.Cancel = True
                                                  End Sub
        Attendre(Function() Not EnCours(), 180)
        Sur(Sub() AddHandler F.FormClosing, refuser)
        Try
            ' Set to Yes for the close click, and back to OK in the Finally block.
            Programme.Reponse = DialogResult.Yes
            Sur(Sub() F.BtnCloseForm.PerformClick())
            Attendre(Function()
                         ' Remembers whether the wait window showed at any poll, since it may
                         ' already be gone when closing is reached.
                         attenteVue = attenteVue OrElse Attente() IsNot Nothing
                         Return fermeture
                     End Function, 180)
        Finally
            Programme.Reponse = DialogResult.OK
            Sur(Sub() RemoveHandler F.FormClosing, refuser)
        End Try
        Assert.True(attenteVue)
        ' By the time of closing, the wait window no longer shows, and the pupil is on the server.
        Assert.Null(Sur(Function() Attente()))
        Assert.Equal("Mobutu", CStr(AuServeur("eleve", "ideleve", "ELB908")("Nom")))
    End Sub
End Class
